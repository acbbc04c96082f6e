''' <summary>
''' The settings windows, opened from the panel as the user opens them.
''' </summary>
Public Class SettingsWindowTests
    Inherits UiTest

    ''' <summary>
    ''' Opens a window through one of the panel's buttons, after the panel's Load has set GV.
    ''' </summary>
    Private Shared Function OpenFromPanel(Of T As Form)(ByVal button As String, ByVal setUp As Action) As T
        ' setUp runs after ShowPanel, so the values it puts in GV are not overwritten by the
        ' panel's Load before the button opens its window.
        Dim panel As WiimoteInfo = ShowPanel(New Wiimote)
        setUp()
        Find(Of Button)(panel, button).PerformClick()
        ' Opened pumps messages first, then takes the newest open form of type T.
        Return Opened(Of T)()
    End Function

    <Fact>
    Public Sub EditKeysMapsAButtonToAKeyAndSetsTheTurboRate()
        ' TurboRate is 70 before the window opens, yet the window shows and stores 60.
        Dim keys As Edit_k = OpenFromPanel(Of Edit_k)("Button1", Sub() GV.TurboRate = 70)
        Assert.Equal(60, GV.TurboRate)
        Assert.Equal("60", Find(Of Label)(keys, "Label2").Text)

        Find(Of Button)(keys, "Button6").PerformClick()
        ' Button6 puts selector 5 in KeysV(19), the slot ShowPressKey also writes, and TypeKey
        ' answers in the PressKey window that opens.
        Assert.Equal(5, GV.KeysV(19))
        TypeKey(Windows.Forms.Keys.K)
        Assert.Equal(75, GV.KeysV(5))
        Assert.Equal(37, GV.KeysL(5))

        ' A bar value of 10 stores a rate of 12, so the slider value is not stored as it is.
        Slide(keys, "TrackBar1", 10)
        Assert.Equal(12, GV.TurboRate)
    End Sub

    <Fact>
    Public Sub PressKeyWritesOnlyTheSlotItsSelectorNames()
        GV.KeysV(19) = 3
        Dim window As New PressKey
        window.Show()
        ' A click on Label3 stores 255 in both slots of the selector and hides the window, which
        ' the test shows again with Show.
        Click(window, "Label3")
        Assert.Equal({255, 255}, {GV.KeysV(3), GV.KeysL(3)})
        Assert.False(window.Visible)

        window.Show()
        TypeKey(Windows.Forms.Keys.Tab)
        Assert.Equal({9, 15}, {GV.KeysV(3), GV.KeysL(3)})

        ' 53 is 50 + 3, the left stick's Right direction in ShowPressKey, so the codes land in
        ' AnalogButtons(3) and AnalogButtons(3 + 8).
        GV.KeysV(19) = 53
        window.Show()
        TypeKey(Windows.Forms.Keys.J)
        Assert.Equal({74, 36}, {GV.AnalogButtons(3), GV.AnalogButtons(11)})

        ' 30 is past the ends of KeysV and KeysL and below 50, and the test expects none of the
        ' three arrays to change; before holds a copy of all of them.
        GV.KeysV(19) = 30
        Dim before = GV.KeysV.Concat(GV.KeysL).Concat(GV.AnalogButtons).ToArray()
        window.Show()
        Click(window, "PictureBox1")
        TypeKey(Windows.Forms.Keys.K)
        Assert.Equal(before, GV.KeysV.Concat(GV.KeysL).Concat(GV.AnalogButtons))
    End Sub

    <Fact>
    Public Sub MouseSettingsShowAndSetTheClickButtons()
        Dim mouse As MouseSettings = OpenFromPanel(Of MouseSettings)("ConfigureMouse", Sub() GV.MouseLV = 3)
        Assert.Equal("Home", Find(Of ComboBox)(mouse, "LeftClickButton").Text)
        Find(Of ComboBox)(mouse, "MiddleClickButton").SelectedItem = "ZL"
        Assert.Equal(14, GV.MouseCV)
    End Sub

    <Fact>
    Public Sub LedPatternsShowAndSetTheEffects()
        Dim effects As LED_Patterns = OpenFromPanel(Of LED_Patterns)("Button5",
            Sub()
                GV.LedMode = 1
                GV.LedClockMode = 4
                GV.LedPatternMode = 3
                GV.Clock_12_HR = True
            End Sub)
        ' The texts of the ticked boxes are sorted, so the order of the controls does not matter.
        Dim checkedBoxes = Function() effects.Controls.OfType(Of CheckBox)().Where(Function(box) box.Checked).Select(Function(box) box.Text).OrderBy(Function(text) text)
        Assert.Equal({"12 Hour Format", "Clock Mode", "Count Down", "Hour"}, checkedBoxes())

        ' Pattern Mode takes Clock Mode's place: LedMode becomes 2, and the other ticks stay.
        Click(effects, "PatternMode")
        Assert.Equal(2, GV.LedMode)
        Assert.Equal({"12 Hour Format", "Count Down", "Hour", "Pattern Mode"}, checkedBoxes())

        Slide(effects, "TrackBar1", 120)
        Assert.Equal(120, GV.LedPatternSpeed)
    End Sub

    <Fact>
    Public Sub LeftAnalogSetsTheLeftSticksKeysAndDeadZones()
        Dim stick As LeftAnalogSettings = OpenFromPanel(Of LeftAnalogSettings)("Button2", Sub() GV.AnalogDZ(0) = 30)
        Assert.Equal("Left Analog", stick.Text)
        Assert.Equal("30", Find(Of Label)(stick, "LabelX").Text)

        ' Down is direction 2, selector 52, so the key goes to AnalogButtons(2) and (10).
        Find(Of Button)(stick, "DownButton").PerformClick()
        TypeKey(Windows.Forms.Keys.K)
        Assert.Equal({75, 37}, {GV.AnalogButtons(2), GV.AnalogButtons(10)})

        Slide(stick, "DeadZoneY", 100)
        Assert.Equal(100, GV.AnalogDZ(1))
    End Sub

    <Fact>
    Public Sub RightAnalogSetsTheRightSticksKeysAndDeadZones()
        ' With Stick = 1, Load reads AnalogDZ(2), and Right is selector 50 + 4 + 3 = 57, which
        ' fills AnalogButtons(7) and (15).
        Dim stick As RightAnalogSettings = OpenFromPanel(Of RightAnalogSettings)("Button3", Sub() GV.AnalogDZ(2) = 48)
        Assert.Equal("Right Analog", stick.Text)

        Find(Of Button)(stick, "RightButton").PerformClick()
        TypeKey(Windows.Forms.Keys.K)
        Assert.Equal({75, 37}, {GV.AnalogButtons(7), GV.AnalogButtons(15)})

        Slide(stick, "DeadZoneX", 200)
        Assert.Equal(200, GV.AnalogDZ(2))
    End Sub
End Class
