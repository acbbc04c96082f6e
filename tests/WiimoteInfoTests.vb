''' <summary>
''' The main window and its controller panel: live state, outputs, save and load.
''' </summary>
Public Class WiimoteInfoTests
    Inherits UiTest

    ''' <summary>
    ''' Calibrates every stick axis to rest at 2048.
    ''' </summary>
    Private Shared Sub AtRest()
        ' AnalogC(4) to (7) hold the rest positions that Wiimote.Report stores for LX, LY, RX and
        ' RY; 2048 matches what a report gives for a stick left out.
        For axis As Integer = 4 To 7
            GV.AnalogC(axis) = 2048
        Next
    End Sub

    ''' <summary>
    ''' Hands the controller's state to the panel as its WiimoteChanged event does.
    ''' </summary>
    Private Shared Sub Report(ByVal panel As WiimoteInfo, ByVal wm As Wiimote)
        ' The call runs on the test thread, and Pump then runs what UpdateState posts with
        ' BeginInvoke before the asserts read the controls.
        panel.UpdateState(New WiimoteChangedEventArgs(wm.WiimoteState))
        Pump()
    End Sub

    <Fact>
    Public Sub StartShowsTheConnectedControllersReports()
        ' Each line is one report; MainForm_Shown connects, and the background reader raises
        ' WiimoteChanged for "A B" and then "X ZL".
        Console.SetIn(New IO.StringReader("A B" & vbLf & "X ZL" & vbLf))
        Dim main As New MainForm
        main.Show()
        Dim panel As WiimoteInfo = main.Controls.OfType(Of WiimoteInfo)().Single()
        ' Pump waits until index 6 is checked. Only 6 and 13 stay checked, since each report
        ' releases every button it does not name.
        Pump(Function() panel.clbButtons.GetItemChecked(6))
        Assert.Equal({6, 13}, panel.clbButtons.CheckedIndices.Cast(Of Integer)())
    End Sub

    <Fact>
    Public Sub AReportChecksItsButtonsMovesTheSticksAndColoursTheBattery()
        Dim wm As New Wiimote
        Dim panel As WiimoteInfo = ShowPanel(wm)
        ' With LEDs(5) False, the cells take their reading's colours instead of all blue.
        GV.LEDs(5) = False
        AtRest()
        ' LX rest is 2000, so 2100 sits 100 above rest; the 48 below is 2048 - 2000, moving it
        ' onto the 2048 scale.
        GV.AnalogC(4) = 2000
        With wm.WiimoteState.ButtonState
            ._Home = True
            ._ZR = True
            ._LeftAXV = 2100
            ._LeftAYV = 2800
            ._RightAXV = 1000
            ._BatteryCell = 11
        End With
        ' The state goes straight to the panel without Connect, so Wiimote.Report and its
        ' calibration step do not run.
        Report(panel, wm)

        ' Home and ZR, the only buttons pressed, are at indices 2 and 14 of the list.
        Assert.Equal({2, 14}, panel.clbButtons.CheckedIndices.Cast(Of Integer)())
        Dim left As PictureBox = Find(Of PictureBox)(panel, "AnalogLeftBox")
        Dim right As PictureBox = Find(Of PictureBox)(panel, "AnalogRightBox")
        ' (2100 + 48) / 33 = 65.09 -> 65; 2800 / 33 = 84.8 -> 85; 1000 / 33 -> 30, + 2; 2048 / 33 -> 62.
        Assert.Equal(left.Left + 65 - 32, Find(Of PictureBox)(panel, "AnlX").Left)
        Assert.Equal(left.Top - 85 + 96, Find(Of PictureBox)(panel, "AnlY").Top)
        ' RX scales to 30, plus 2 gives 32, which the 32 offset cancels, leaving the line at the
        ' box's left edge.
        Assert.Equal(right.Left + 32 - 32, Find(Of PictureBox)(panel, "AnrX").Left)
        Assert.Equal(right.Top - 62 + 96, Find(Of PictureBox)(panel, "AnrY").Top)
        Dim yellow As Color = Color.FromArgb(&HFF, &HFF, &H0)
        ' A reading of 11 turns three cells yellow and leaves the fourth black.
        Assert.Equal({yellow, yellow, yellow, Color.Black}, {1, 2, 3, 4}.Select(Function(n) Find(Of PictureBox)(panel, "BattCell_" & n).BackColor))
    End Sub

    <Fact>
    Public Sub TheSticksStayInTheirBoxesAndTheBatteryRulesHold()
        Dim wm As New Wiimote
        Dim panel As WiimoteInfo = ShowPanel(wm)
        AtRest()
        With wm.WiimoteState.ButtonState
            ._LeftAXV = 0
            ._LeftAYV = 0
            ._RightAXV = 4095
            ._RightAYV = 4095
            ._BatteryCell = 9
        End With
        GV.LEDs(5) = False
        Report(panel, wm)
        Dim left As PictureBox = Find(Of PictureBox)(panel, "AnalogLeftBox")
        Dim right As PictureBox = Find(Of PictureBox)(panel, "AnalogRightBox")
        ' Readings of 0 and 4095 keep the lines inside the boxes: offsets 0 and 64 on the left, 63
        ' and 0 on the right.
        Assert.Equal(left.Left, Find(Of PictureBox)(panel, "AnlX").Left)
        Assert.Equal(left.Top + 64, Find(Of PictureBox)(panel, "AnlY").Top)
        Assert.Equal(right.Left + 63, Find(Of PictureBox)(panel, "AnrX").Left)
        Assert.Equal(right.Top, Find(Of PictureBox)(panel, "AnrY").Top)
        Dim cells = {1, 2, 3, 4}.Select(Function(n) Find(Of PictureBox)(panel, "BattCell_" & n))
        ' A reading of 9 lights only the first cell, red.
        Assert.Equal({Color.FromArgb(&HFF, &H0, &H0), Color.Black, Color.Black, Color.Black}, cells.Select(Function(c) c.BackColor))

        ' A reading outside 8..12 leaves the colours; LEDs(5) shows all four blue whatever it is.
        wm.WiimoteState.ButtonState._BatteryCell = 5
        Report(panel, wm)
        ' The red from the reading of 9 is still there after the reading of 5.
        Assert.Equal(Color.FromArgb(&HFF, &H0, &H0), cells.First().BackColor)
        GV.LEDs(5) = True
        wm.WiimoteState.ButtonState._BatteryCell = 12
        Report(panel, wm)
        ' Even at 12, all four cells are blue while LEDs(5) is set. It is cleared afterwards
        ' because GV is shared by the tests, which run one at a time.
        Assert.All(cells, Sub(c) Assert.Equal(Color.FromArgb(&H0, &H80, &HFF), c.BackColor))
        GV.LEDs(5) = False
    End Sub

    <Fact>
    Public Sub AnInsertedExtensionShowsItsType()
        Dim panel As WiimoteInfo = ShowPanel(New Wiimote)
        ' The box ticks only after the pump, and its text is the enum name.
        panel.UpdateExtension(New WiimoteExtensionChangedEventArgs(ExtensionType.Nunchuk, True))
        Pump(Function() panel.chkExtension.Checked)
        Assert.Equal("Nunchuk", panel.chkExtension.Text)
    End Sub

    <Fact>
    Public Sub EachLedBoxSendsAllFourStates()
        Dim panel As WiimoteInfo = ShowPanel(New Wiimote)
        ' Only what is sent after the panel is shown is captured.
        Dim sent As IO.StringWriter = CaptureOutput()
        ' Each box change sends all four LED states: LED1 prints 1 0 0 0, then LED3 prints 1 0 1
        ' 0, and GV.LEDs and GV.LastLeds keep the last set.
        panel.chkLED1.Checked = True
        panel.chkLED3.Checked = True
        Assert.Equal({"LEDs 1 0 0 0", "LEDs 1 0 1 0"}, sent.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
        Assert.Equal({True, False, True, False}, GV.LEDs.Take(4))
        Assert.Equal({True, False, True, False}, GV.LastLeds)
    End Sub

    <Fact>
    Public Sub TheRumbleBoxSwitchesRumble()
        Dim panel As WiimoteInfo = ShowPanel(New Wiimote)
        Dim sent As IO.StringWriter = CaptureOutput()
        ' Rumble is sent and also recorded in both LEDs(4) and RumbleFlag.
        panel.chkRumble.Checked = True
        Assert.Equal("Rumble on", sent.ToString().Trim())
        Assert.True(GV.LEDs(4))
        Assert.True(GV.RumbleFlag)
    End Sub

    <Fact>
    Public Sub AClickOnAStickBoxTakesTheNextReportAsTheRestPosition()
        Dim wm As New Wiimote
        Dim panel As WiimoteInfo = ShowPanel(wm)
        ' No MainForm forwards the controller's events here, so the handler is added by hand.
        AddHandler wm.WiimoteChanged, Sub(sender, e) panel.UpdateState(e)
        GV.AnalogCalibrated = True
        ' The click clears AnalogCalibrated, so Wiimote.Report takes its next reading as the rest
        ' position.
        Click(panel, "AnalogRightBox")
        Assert.False(GV.AnalogCalibrated)

        ' This one report is taken as rest, so LX 2600 and RY 1500 both display as centred.
        Console.SetIn(New IO.StringReader("LX=2600 RY=1500" & vbLf))
        wm.Connect()
        Dim left As PictureBox = Find(Of PictureBox)(panel, "AnalogLeftBox")
        Dim lineX As PictureBox = Find(Of PictureBox)(panel, "AnlX")
        ' At rest every axis reads 2048 / 33 -> 62, 30 pixels into the box.
        Pump(Function() lineX.Left = left.Left + 30)
        Assert.Equal(left.Left + 30, lineX.Left)
        ' RY 1500 against its rest of 1500 also sits at the centre, 34 pixels below the box top.
        Assert.Equal(Find(Of PictureBox)(panel, "AnalogRightBox").Top + 34, Find(Of PictureBox)(panel, "AnrY").Top)
    End Sub

    <Fact>
    Public Sub SaveConfigWritesWhatTheNextStartLoads()
        Dim panel As WiimoteInfo = ShowPanel(New Wiimote)
        panel.chkLED2.Checked = True
        panel.chkRumble.Checked = True
        GV.KeysV(5) = 75
        GV.KeysL(18) = 37
        GV.AnalogButtons(7) = 40
        GV.MouseCV = 14
        GV.AnalogDZ(3) = 100
        GV.TurboRate = 12
        GV.LedMode = 2
        GV.LedPatternSpeed = 150
        GV.Clock_12_HR = True
        ' Button4 saves the config, and the file written has 1025 bytes.
        Find(Of Button)(panel, "Button4").PerformClick()
        Assert.Equal(1025, IO.File.ReadAllBytes(ConfigFile).Length)

        ' These values are cleared so the asserts show that the second panel's Load reads them
        ' back from the file.
        GV.KeysV(5) = 0
        GV.KeysL(18) = 0
        GV.AnalogButtons(7) = 0
        GV.MouseCV = 0
        GV.LEDs(1) = False
        GV.LEDs(4) = False
        GV.Clock_12_HR = False
        Dim loaded As WiimoteInfo = ShowPanel(New Wiimote)
        Assert.Equal({75, 37, 40, 14, 100, 12, 2, 150}, {GV.KeysV(5), GV.KeysL(18), GV.AnalogButtons(7), GV.MouseCV, GV.AnalogDZ(3), GV.TurboRate, GV.LedMode, GV.LedPatternSpeed})
        Assert.True(GV.Clock_12_HR)
        ' LED2 and Rumble come back ticked on the new panel, and GV.LEDs matches, with LEDs(4) for
        ' rumble.
        Assert.Equal({False, True, False, False, True}, {loaded.chkLED1, loaded.chkLED2, loaded.chkLED3, loaded.chkLED4, loaded.chkRumble}.Select(Function(box) box.Checked))
        Assert.Equal({False, True, False, False, True}, GV.LEDs.Take(5))
    End Sub

    <Theory>
    <InlineData(0, 2)>
    <InlineData(61, 60)>
    Public Sub LoadKeepsTheTurboRateWithin2To60(ByVal stored As Byte, ByVal expected As Integer)
        ' A 1025-byte file, all zero except byte 85, which Load reads as the turbo rate: 0 loads
        ' as 2 and 61 as 60.
        Dim data(1024) As Byte
        data(85) = stored
        IO.File.WriteAllBytes(ConfigFile, data)
        ShowPanel(New Wiimote)
        Assert.Equal(expected, GV.TurboRate)
    End Sub
End Class
