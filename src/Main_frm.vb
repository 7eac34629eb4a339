Public Class Main_frm
    Dim rcv(50) As Byte
    Dim index As Integer = 0
    Dim myStr(64) As Byte
    Dim adc_value As Long
    Dim vmax As Double = 0
    Dim temp1 As Double
    Dim temp2 As Double
    Dim x As Double
    Dim a As Double = 0
    Dim b As Double = 0
    Dim wipper As Integer = 75
    Dim temp_w As Integer = 0
    Dim prev_wipper As Integer = &HFF
    Dim previous_level As Double = 0
    Dim level_temp As Integer = 0
    Dim gain As Char = "e"
    Dim gain_block As Integer = 0
    Dim gain_min As Double = 0
    Dim gain_on As Integer = 0
    Dim wipper_gain As Double = 0
    Dim Frame_ok As Integer
    Dim ref1 As Integer = 0


#Region " Device Connection Constants "
    Private connected As Byte = 0                   ' Don't change
    Private Const DevConnected As Byte = 31         ' Don't change
    Private Const VendorID As Integer = &H1235      ' Your device's Vendor ID
    Private Const ProductID As Integer = 2  ' Your device's Product ID
#End Region


#Region " Buffer Size Constants "
    ' -----------------------------------------------------------------
    ' These constants are defined here to be used through out the
    ' app.  Again the size can be changed if the device requires it.
    ' -----------------------------------------------------------------

    Private Const BufferInSize As Integer = 64      ' If the USB device uses Interrupt In to send data to the PC
    ' then change this value to the largest size you will send.
    ' Only write this many bytes at one time to the device.
    ' WARNING This must be the same length as defined in microcontroller code.

    Private Const BufferOutSize As Integer = 64     ' If the USB device uses Intrrupt Out to send data to the PC
    ' then change this value to the largest size you will send.

#End Region


#Region " Buffers Declarations "

    ''' <summary>
    ''' VB arrays are declared by upper bound, so these hold 65 bytes, index 0..64.
    ''' </summary>
    Private BufferIn(BufferInSize) As Byte                              ' Data buffer for in reports
    Private BufferOut(BufferOutSize) As Byte                            ' Data buffer out reports

#End Region

    Private Sub Main_frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This is the place to do any form initializing.      

        ' At form load, try and connect to the PC's first HID device.
        ' The device can have any vendor and product ID values.

        ConnectToHID(Me)

        ToolsToolStripMenuItem.Enabled = False      ' Disable Tools menu since they are based on the presence of the device

        ' Polling stays off until OnPlugged sees the board and starts Timer1.
        Timer1.Stop()
    End Sub

#Region " Device Connection "

    ' -----------------------------------------------------------------
    ' Called from the WM_DEVICECHANGE event when a device is plugged in.
    ' pHandle is the newly connected device.
    ' ----------------------------------------------------------------- 
    Public Sub OnPlugged(ByVal pHandle As Integer)

        If hidGetVendorID(pHandle) = VendorID And hidGetProductID(pHandle) = ProductID Then
            EventLog.AppendText("Attempting USB adapter board connection................")
            EventLog.AppendText("Device Connected")
            DeviceConnectionStatus.Text = " connected "
            connected = 1

            ' Min and Max stay disabled until Sloted Line is checked.
            Min_Value.Enabled = False
            Max_value.Enabled = False

            Timer1.Start()
        End If
    End Sub

    ' -----------------------------------------------------------------
    ' Called from the WM_DEVICECHANGE event when a device is unplugged.
    ' pHandle is the interface being disconnected.
    ' ----------------------------------------------------------------- 
    Public Sub OnUnplugged(ByVal pHandle As Integer)

        If hidGetVendorID(pHandle) = VendorID And hidGetProductID(pHandle) = ProductID Then
            hidSetReadNotify(hidGetHandle(VendorID, ProductID), False)
            EventLog.AppendText(vbCrLf & "USB adapter unplugged...")
            EventLog.AppendText(vbCrLf & "Device Removed")
            DeviceConnectionStatus.Text = " No device connected "

            ' Stopping the poll here keeps Timer1 from writing to a removed board every 1200 ms.
            Timer1.Stop()
        End If

    End Sub

    ' -----------------------------------------------------------------
    ' This is an option.
    ' Called from the WM_DEVICECHANGE event when the a device has been
    ' plugged or unplugged.  Also called when the app is closing.
    ' This could be called instead of the On Plugged and Unplugged.
    ' ----------------------------------------------------------------- 
    Public Sub OnChanged()
        hidSetReadNotify(hidGetHandle(VendorID, ProductID), True)

    End Sub

    ' -----------------------------------------------------------------
    ' Called from the WM_DEVICECHANGE event when the device sends data.
    ' ----------------------------------------------------------------- 
    Public Sub OnRead(ByVal pHandle As Integer)

        ' ---------------------------------------------------------------------------------
        ' This reads the data from the device and copies it to BufferIn.
        ' ---------------------------------------------------------------------------------
        If hidRead(pHandle, BufferIn(0)) Then
            checkframetype()
        End If

    End Sub

#End Region

    Private Sub checkframetype()

        Dim indx As Integer = 1
        Dim x As Double = 0
        Dim y As Double = 0

        '// check Frame is standard measure frame and display in progrss bar 
        If (Convert.ToChar(BufferIn(indx)) = "~") And (Convert.ToChar(BufferIn(indx + 1)) = "v") And (Convert.ToChar(BufferIn(indx + 6)) = "!") Then

            ' Four ASCII digits, most significant first. Example: "1234" gives 1234 and shows
            ' 1.234. The digits are not checked, so a non-digit byte gives a wrong or negative
            ' value.
            adc_value = BufferIn(indx + 2) - 48
            adc_value = (adc_value * 10) + (BufferIn(indx + 3) - 48)
            adc_value = (adc_value * 10) + (BufferIn(indx + 4) - 48)
            adc_value = (adc_value * 10) + (BufferIn(indx + 5) - 48)


            ' The designer sets this bar's Maximum to 5000, so readings are expected within
            ' 0..5000.
            MyVerticalProgessBar1.Value = adc_value

            DetectedVolt.Text = Format(adc_value / 1000, "0.000")
        End If

        '//check frame is gain change 
        If (Convert.ToChar(BufferIn(indx)) = "~") And (Convert.ToChar(BufferIn(indx + 1)) = "w") And (Convert.ToChar(BufferIn(indx + 6)) = "!") Then

            ' One digit selects the gain block, and three digits give the wiper position.
            gain_block = BufferIn(indx + 2) - 48
            wipper = BufferIn(indx + 3) - 48
            wipper = (wipper * 10) + (BufferIn(indx + 4) - 48)
            wipper = (wipper * 10) + (BufferIn(indx + 5) - 48)

            Label1.Text = ""
            DetectedVolt.Text = "Result"

            ' 256 - (255 - wipper) is wipper + 1, so y = 10*gain_block + 20*log10(256/(wipper+1)).
            ' Example: gain_block 2, wipper 127 gives 20 + 6.02 = 26.02 dB; wipper 255 adds 0 dB
            ' and wipper 0 adds 48.16 dB.
            y = (10 * gain_block + ((20 * Math.Log(256 / (256 - (255 - wipper)), 10))))
            PdBm.Text = Format(y, "00.00")


            Timer1.Start()
            ' With Sloted Line checked, gain frames come in pairs. The first is kept as the
            ' minimum, and the second gives the ratio and resets the count so the next frame
            ' starts a new pair.
            If CheckBox1.Checked = True Then
                level_temp = level_temp + 1
                If level_temp < 2 Then
                    previous_level = y
                    v_min.Text = Format(previous_level, "00.00")
                End If

                If level_temp > 1 Then
                    v_max.Text = Format(y, "00.00")

                    x = previous_level - y
                    EventLog.AppendText(" difference")
                    EventLog.AppendText(x)


                    ' Ratio = 10^((min - max)/10). Example: 30 and 24 give 10^0.6 = 3.98.
                    x = x / 10
                    x = 10 ^ x
                    level_temp = 0
                    Label5.Text = Format(x, "000.0")
                End If
            End If
        End If


        ' Only this field is reset. Slotted-line state in level_temp carries over between frames.
        index = 0

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub Main_frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Insert code here to close the device and remove the notification

        DisconnectFromHID()         ' Disconnect from the device

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Byte 0 stays 0 and is not part of the frame. 0x7E ('~') and 0x21 ('!') are the same
        ' delimiters that checkframetype looks for.
        BufferOut(0) = 0
        BufferOut(1) = &H7E
        BufferOut(2) = &H70
        BufferOut(3) = &H21
        hidWriteEx(VendorID, ProductID, BufferOut(0))
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim r As Integer = 0
        Dim ref_digits(4) As Integer
        Dim n As Integer

        If Not Int16.TryParse(ref_voltage.Text, n) Then Exit Sub

        ' Digits are stored least significant first, and positions with no digit stay 0. Example:
        ' "25" is sent as '0','0','2','5'. Only four digits are sent. Text that is not a whole
        ' number within Int16 range sends nothing.
        Do While (n <> 0)

            ref_digits(r) = n Mod 10
            n \= 10
            r += 1

        Loop

        BufferOut(0) = 0
        BufferOut(1) = &H7E
        BufferOut(2) = &H72
        ' AscW of an Integer digit sends its ASCII character. For example, 7 is sent as '7'.
        BufferOut(3) = AscW(ref_digits(3))
        BufferOut(4) = AscW(ref_digits(2))
        BufferOut(5) = AscW(ref_digits(1))
        BufferOut(6) = AscW(ref_digits(0))
        BufferOut(7) = &H21
        hidWriteEx(VendorID, ProductID, BufferOut(0))

        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label1.Text = "calculating...."

        BufferOut(0) = 0
        BufferOut(1) = &H7E
        BufferOut(2) = &H73
        BufferOut(3) = &H21
        hidWriteEx(VendorID, ProductID, BufferOut(0))
        Timer1.Stop()

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Timer1.Stop()
        ' Unchecking the other boxes runs their handlers, and each sends the gain-off frame and
        ' sets gain_on to 0. Only a box that was checked raises the event. This box's own frame
        ' and gain_on are set afterwards, so they win.
        If CheckBox3.Checked = True Then
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H61
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 10
        End If

        If (CheckBox3.Checked = False) Then

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H65
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 0
        End If
        ' Polling does not resume at once. Timer restarts Timer1 on its next tick, about one
        ' second later.
        Timer.Start()
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Timer1.Stop()
        If CheckBox4.Checked = True Then
            CheckBox3.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H62
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 20
        End If

        If (CheckBox4.Checked = False) Then

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H65
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 0
        End If
        Timer.Start()
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Timer1.Stop()
        If CheckBox5.Checked = True Then
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox6.Checked = False

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H63
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 30
        End If

        If (CheckBox5.Checked = False) Then

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H65
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 0
        End If
        Timer.Start()
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Timer1.Stop()
        If CheckBox6.Checked = True Then
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox3.Checked = False

            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H64
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 40
        End If

        If (CheckBox6.Checked = False) Then
            BufferOut(0) = 0
            BufferOut(1) = &H7E
            BufferOut(2) = &H67
            BufferOut(3) = &H65
            BufferOut(4) = &H21
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            gain_on = 0
        End If
        Timer.Start()
    End Sub

    Private Sub check_frame()
        ' Only myStr(0) is tested for '~'.
        If Convert.ToChar(myStr(0)) = "~" Then
            Frame_ok = 1
        Else
            Frame_ok = 0
        End If

    End Sub

    Private Sub Wipper_value_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wipper_value.ValueChanged
        Dim r As Integer
        Dim wipper As Decimal
        Dim n As Integer
        Dim wipper_digits(2) As Integer
        Timer1.Stop()
        wipper = Wipper_value.Value
        ' Same curve as the gain frame. Example: 75 gives 20*log10(256/76) = 10.55 dB, and 255
        ' gives 0 dB.
        wipper_gain = (256 / (256 - (255 - wipper)))
        wipper_gain = 20 * (Math.Log10(wipper_gain))

        Label2.Text = Format(wipper_gain, "00.00")

        r = 0
        n = System.Convert.ToInt16(wipper)

        ' The NumericUpDown allows 0..255, so at most three digits are sent, most significant
        ' first. Example: 75 is sent as '0','7','5'.
        Do While (n <> 0)

            wipper_digits(r) = n Mod 10
            n \= 10
            r += 1

        Loop

        BufferOut(0) = 0
        BufferOut(1) = &H7E
        BufferOut(2) = &H6D
        BufferOut(3) = AscW(wipper_digits(2))
        BufferOut(4) = AscW(wipper_digits(1))
        BufferOut(5) = AscW(wipper_digits(0))
        BufferOut(6) = &H21
        hidWriteEx(VendorID, ProductID, BufferOut(0))

        Timer1.Start()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            Min_Value.Enabled = False
            Max_value.Enabled = False
        End If

        If CheckBox1.Checked = True Then
            Min_Value.Enabled = True
            Max_value.Enabled = True

        End If
    End Sub

    Private Sub Min_Value_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_Value.Click

        ' The minimum level is the switched gain step plus the wiper gain in dB.
        gain_min = gain_on + wipper_gain
        v_min.Text = Format(gain_min, "00.00")
    End Sub

    Private Sub Max_value_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Max_value.Click
        v_max.Text = Format(gain_on + wipper_gain, "00.00")
        Dim d As Double
        ' Ratio = 10^((min - max)/10). Example: min 26 dB and max 20 dB give 10^0.6 = 3.98. Min
        ' must be pressed first, or gain_min is 0 or a stale value.
        d = gain_min - (gain_on + wipper_gain)
        d = d / 10

        d = 10 ^ d

        level_temp = 0
        Label5.Text = Format(d, "00.000")

    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Timer.Stop()
        Timer1.Start()
    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub

    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.Enter

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub MyVerticalProgessBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyVerticalProgessBar1.Click

    End Sub

End Class
