''' <summary>
''' One test for each thing the meter does, then the rules those rest on. Each test runs Main_frm
''' as the program does: the HIDDLLInterface module, and the stand-in board of stubs/mcHID,
''' plugged while the board file that VSWR_BOARD names exists.
''' </summary>
Public Class Main_frmTests
    Implements IDisposable

    ''' <summary>
    ''' Declared here as well so the Exit test can ask the DLL for a device handle directly, without
    ''' going through the HIDDLLInterface module.
    ''' </summary>
    Private Declare Function hidGetHandle Lib "mcHID.dll" (ByVal pVendorID As Integer, ByVal pProductID As Integer) As Integer

    ''' <summary>
    ''' Each test gets its own board file under the temp folder, since xUnit builds a new instance
    ''' per test, so a level written in one test never leaks into another.
    ''' </summary>
    Private ReadOnly Board As String = Path.Combine(Path.GetTempPath(), "vswr-board-" & Guid.NewGuid().ToString("N") & ".txt")
    Private Form As Main_frm

    Public Sub New()
        ' Set before any Main_frm is created, so the board reads this instance's file from the
        ' start.
        Environment.SetEnvironmentVariable("VSWR_BOARD", Board)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The Exit test has already closed and disposed the form, so it is closed only while it is
        ' still open.
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        ' File.Delete does nothing when the file is absent, as in the tests that never plug the
        ' board or that delete the file themselves.
        File.Delete(Board)
    End Sub

    ' Shows the form with the board plugged at level mV, or unplugged when level is Nothing.
    Private Sub Start(ByVal level As String)
        ' The file is written before the form is created, so the board is already plugged when the
        ' form connects.
        If level IsNot Nothing Then File.WriteAllText(Board, level)
        Form = New Main_frm()
        Form.Show()
        ' The form shows the level in volts, so "250" waits for 250 / 1000 formatted as "0.250".
        If level IsNot Nothing Then WaitText("DetectedVolt", Format(CInt(level) / 1000, "0.000"))
    End Sub

    Private Function Ctl(ByVal name As String) As Control
        ' Finds the control at any depth of nesting; if no control has that name, the (0) throws,
        ' so a renamed control fails the test at once.
        Return Form.Controls.Find(name, True)(0)
    End Function

    Private Function Status() As String
        Return CType(Ctl("MainFormStatusBar"), StatusStrip).Items("DeviceConnectionStatus").Text
    End Function

    Private Function Polling() As Boolean
        ' Timer1 is not public, so it is read by reflection as a non-public instance property; its
        ' Enabled flag is what the tests call polling.
        Return CType(Form.GetType().GetProperty("Timer1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Form), Timer).Enabled
    End Function

    Private Sub Check(ByVal name As String, ByVal value As Boolean)
        CType(Ctl(name), CheckBox).Checked = value
    End Sub

    Private Sub Click(ByVal name As String)
        CType(Ctl(name), Button).PerformClick()
    End Sub

    ' Pumps the form's messages until done() holds or five seconds pass.
    Private Sub Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 5)
        ' The check runs before each pass, so a condition that already holds costs no wait;
        ' Pump(Function() False, n) simply keeps messages flowing for n seconds.
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            ' DoEvents dispatches queued messages on this thread, including the HID events that
            ' the message filter hands to the form and the timer ticks.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub WaitText(ByVal name As String, ByVal expected As String)
        Pump(Function() Ctl(name).Text = expected)
        ' Asserting after the wait turns a timeout into a failure that shows the text actually
        ' seen.
        Assert.Equal(expected, Ctl(name).Text)
    End Sub

    Private Sub WaitLog(ByVal expected As String)
        Pump(Function() Ctl("EventLog").Text.Contains(expected))
        Assert.Contains(expected, Ctl("EventLog").Text)
    End Sub

    <Fact>
    Public Sub StartShowsWindowWithNoDevice()
        Start(Nothing)
        ' Gives the form time to try the connection before the no-device state is checked.
        Pump(Function() False, 0.6)

        Assert.Equal("VSWR METER", Form.Text)
        Assert.Equal(Color.White.ToArgb, Form.Icon.ToBitmap().GetPixel(8, 8).ToArgb)
        Assert.NotNull(CType(Ctl("PictureBox1"), PictureBox).Image)
        Assert.IsType(Of MyVerticalProgessBar)(Ctl("MyVerticalProgessBar1"))
        Assert.Equal("No device connected", Status())
    End Sub

    <Fact>
    Public Sub PluggedBoardConnects()
        File.WriteAllText(Board, "250")
        Form = New Main_frm()
        Form.Show()
        ' Status texts differ only in wording and padding: "No device connected" at start, "
        ' connected " once connected, and " No device connected " after an unplug.
        Pump(Function() Status() = " connected ")

        Assert.Equal(" connected ", Status())
        Assert.Equal("Attempting USB adapter board connection................Device Connected", Ctl("EventLog").Text)
        Assert.False(Ctl("Min_Value").Enabled)
        Assert.False(Ctl("Max_value").Enabled)
        Assert.True(Polling())
    End Sub

    <Fact>
    Public Sub LiveLevelShowsVoltsAndFillsBarFromBottom()
        Start("250")
        Dim bar As MyVerticalProgessBar = CType(Ctl("MyVerticalProgessBar1"), MyVerticalProgessBar)
        Assert.Equal(250, bar.Value)

        Using picture As New Bitmap(bar.Width, bar.Height)
            bar.DrawToBitmap(picture, New Rectangle(0, 0, bar.Width, bar.Height))
            ' Three pixels above the bottom edge lies clear of the one-pixel border drawn in
            ' OnPaint; green there and not at mid-height means the fill rises from the bottom and
            ' stays below half.
            Assert.Equal(Color.Green.ToArgb, picture.GetPixel(bar.Width \ 2, bar.Height - 3).ToArgb)
            Assert.NotEqual(Color.Green.ToArgb, picture.GetPixel(bar.Width \ 2, bar.Height \ 2).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub VrefSetsTheBoardsReference()
        Start("250")
        Ctl("ref_voltage").Text = "2000"
        ' Button3 sends the reference typed in ref_voltage, and only then does Calculate (Button1)
        ' use it.
        Click("Button3")
        Assert.True(Ctl("Button1").Enabled)

        Click("Button1")
        WaitText("PdBm", "18.08")

        ' Text that is not a whole number sends nothing, so the reference stays 2000 mV.
        Ctl("ref_voltage").Text = "2.5"
        Click("Button3")
        Click("Button1")
        ' Waits a full second for a change that must not come, then checks the old result still
        ' stands.
        Pump(Function() Ctl("PdBm").Text <> "18.08", 1)
        Assert.Equal("18.08", Ctl("PdBm").Text)
    End Sub

    <Fact>
    Public Sub CalculateShowsSignalLevel()
        Start("250")
        Click("Button1")
        Assert.Equal("calculating....", Ctl("Label1").Text)
        ' Polling stops while a calculation runs and starts again once the result is shown.
        Assert.False(Polling())

        WaitText("PdBm", "12.06")
        Assert.Equal("Result", Ctl("DetectedVolt").Text)
        Assert.Equal("", Ctl("Label1").Text)
        Assert.True(Polling())
    End Sub

    <Fact>
    Public Sub GainBlocksSwitchTheGain()
        Start("25")
        ' Each box checked while the one before it is: it alone stays checked, and its own frame
        ' goes out last, so the level follows its gain.
        Dim boxes() As String = {"CheckBox3", "CheckBox4", "CheckBox5", "CheckBox6"}
        ' Starting from 25 mV, each level is about 3.16 times the previous one: 0.025 × 3.16 ≈
        ' 0.079, then 0.250, 0.791 and 2.500.
        Dim levels() As String = {"0.079", "0.250", "0.791", "2.500"}
        For i As Integer = 0 To 3
            Check(boxes(i), True)
            For Each other As String In boxes
                Assert.Equal(other = boxes(i), CType(Ctl(other), CheckBox).Checked)
            Next
            WaitText("DetectedVolt", levels(i))
        Next

        Check("CheckBox6", False)
        ' With no box checked, the raw 25 mV shows again.
        WaitText("DetectedVolt", "0.025")
    End Sub

    <Fact>
    Public Sub WiperShowsAndSetsItsGain()
        Start("250")
        CType(Ctl("Wipper_value"), NumericUpDown).Value = 75
        ' At 75 the wiper shows 10.55 and the level rises from 0.250 to 0.842; at 255 it shows
        ' 00.00 and the level is left as it was.
        Assert.Equal("10.55", Ctl("Label2").Text)
        WaitText("DetectedVolt", "0.842")

        CType(Ctl("Wipper_value"), NumericUpDown).Value = 255
        Assert.Equal("00.00", Ctl("Label2").Text)
        WaitText("DetectedVolt", "0.250")
    End Sub

    <Fact>
    Public Sub SlottedLinePairsGiveVswr()
        Start("250")
        Check("CheckBox1", True)
        Assert.True(Ctl("Min_Value").Enabled)
        Assert.True(Ctl("Max_value").Enabled)

        Click("Button1")
        WaitText("v_min", "12.06")
        ' Rewriting the file changes the level that the next Calculate reads.
        File.WriteAllText(Board, "500")
        Click("Button1")
        WaitText("v_max", "06.02")
        Assert.Equal("004.0", Ctl("Label5").Text)
        Assert.Contains(" difference6.03", Ctl("EventLog").Text)

        ' A third Calculate starts a new pair.
        File.WriteAllText(Board, "1000")
        Click("Button1")
        WaitText("v_min", "00.00")
        Assert.Equal("06.02", Ctl("v_max").Text)

        ' Max by hand ends the pair too, so the next Calculate is a minimum again.
        Click("Max_value")
        File.WriteAllText(Board, "250")
        Click("Button1")
        WaitText("v_min", "12.06")
        Assert.Equal("00.00", Ctl("v_max").Text)

        Check("CheckBox1", False)
        Assert.False(Ctl("Min_Value").Enabled)
        Assert.False(Ctl("Max_value").Enabled)
    End Sub

    <Fact>
    Public Sub MinAndMaxByHand()
        Start("250")
        Check("CheckBox1", True)
        Check("CheckBox4", True)
        CType(Ctl("Wipper_value"), NumericUpDown).Value = 75
        Click("Min_Value")
        ' The checked gain box and the wiper both add to the minimum: 20 + 10.55 gives 30.55, and
        ' with the wiper at 255, 20 + 00.00 gives 20.00.
        Assert.Equal("30.55", Ctl("v_min").Text)

        CType(Ctl("Wipper_value"), NumericUpDown).Value = 255
        Click("Max_value")
        Assert.Equal("20.00", Ctl("v_max").Text)
        Assert.Equal("11.346", Ctl("Label5").Text)
    End Sub

    <Fact>
    Public Sub UnpluggedBoardStopsPollingAndReconnects()
        Start("250")
        ' A gain box restarts polling through Timer; that must not outlast the unplug.
        Check("CheckBox3", True)
        WaitText("DetectedVolt", "0.791")

        File.Delete(Board)
        WaitLog("USB adapter unplugged...")
        WaitLog("Device Removed")
        Assert.Equal(" No device connected ", Status())
        ' The wait runs past further ticks, so a timer restarted by the gain box would show up
        ' here as polling.
        Pump(Function() False, 1.5)
        Assert.False(Polling())

        ' Writing the file again plugs the board back in, and the form has to reconnect by itself.
        File.WriteAllText(Board, "250")
        Pump(Function() Status() = " connected ")
        Assert.EndsWith("Device Connected", Ctl("EventLog").Text)
        Assert.True(Polling())
    End Sub

    <Fact>
    Public Sub ExitClosesAndDisconnects()
        Start("250")
        Dim file As ToolStripMenuItem = CType(CType(Ctl("MenuStrip"), MenuStrip).Items("FileToolStripMenuItem"), ToolStripMenuItem)
        file.DropDownItems("ExitToolStripMenuItem").PerformClick()

        Assert.True(Form.IsDisposed)
        ' Once the form has disconnected, the DLL returns handle 0 for these vendor and product
        ' IDs.
        Assert.Equal(0, hidGetHandle(&H1235, 2))
    End Sub

End Class
