' -----------------------------------------------------------------
' Interface to the HID DLL, mcHID.dll. The DLL posts WM_HID_EVENT to
' the form's window, with the event in wParam and the device handle
' in lParam, and the message filter hands each event on to the form.
' -----------------------------------------------------------------
Module HIDDLLInterface

#Region " HID DLL Declarations "
    Public Declare Function hidConnect Lib "mcHID.dll" (ByVal pHostWin As Integer) As Boolean
    Public Declare Function hidDisconnect Lib "mcHID.dll" () As Boolean
    Public Declare Function hidGetHandle Lib "mcHID.dll" (ByVal pVendorID As Integer, ByVal pProductID As Integer) As Integer
    Public Declare Function hidGetVendorID Lib "mcHID.dll" (ByVal pHandle As Integer) As Integer
    Public Declare Function hidGetProductID Lib "mcHID.dll" (ByVal pHandle As Integer) As Integer
    Public Declare Sub hidSetReadNotify Lib "mcHID.dll" (ByVal pHandle As Integer, ByVal pValue As Boolean)
    ' pData is the first byte of a 65-byte report: report id 0, then 64 bytes.
    Public Declare Function hidRead Lib "mcHID.dll" (ByVal pHandle As Integer, ByRef pData As Byte) As Boolean
    Public Declare Function hidWriteEx Lib "mcHID.dll" (ByVal pVendorID As Integer, ByVal pProductID As Integer, ByRef pData As Byte) As Boolean
#End Region

#Region " HID Event Constants "
    Private Const WM_APP As Integer = &H8000
    Private Const WM_HID_EVENT As Integer = WM_APP + 200
    Private Const NOTIFY_PLUGGED As Integer = 1
    Private Const NOTIFY_UNPLUGGED As Integer = 2
    Private Const NOTIFY_CHANGED As Integer = 3
    Private Const NOTIFY_READ As Integer = 4
#End Region

    Private HostForm As Main_frm
    Private ReadOnly EventFilter As New HIDEventFilter

    ' -----------------------------------------------------------------
    ' Connects to the DLL, which then notifies targetForm.
    ' -----------------------------------------------------------------
    Public Function ConnectToHID(ByVal targetForm As Main_frm) As Boolean
        HostForm = targetForm
        Application.AddMessageFilter(EventFilter)
        Return hidConnect(targetForm.Handle.ToInt32)
    End Function

    ' -----------------------------------------------------------------
    ' Stops the notifications and disconnects from the DLL.
    ' -----------------------------------------------------------------
    Public Function DisconnectFromHID() As Boolean
        Application.RemoveMessageFilter(EventFilter)
        Return hidDisconnect()
    End Function

    ' -----------------------------------------------------------------
    ' Hands each WM_HID_EVENT on to the form and swallows it; every
    ' other message passes.
    ' -----------------------------------------------------------------
    Private Class HIDEventFilter
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> WM_HID_EVENT Then Return False

            Select Case m.WParam.ToInt32
                Case NOTIFY_PLUGGED
                    HostForm.OnPlugged(m.LParam.ToInt32)
                Case NOTIFY_UNPLUGGED
                    HostForm.OnUnplugged(m.LParam.ToInt32)
                Case NOTIFY_CHANGED
                    HostForm.OnChanged()
                Case NOTIFY_READ
                    HostForm.OnRead(m.LParam.ToInt32)
            End Select
            Return True
        End Function
    End Class

End Module
