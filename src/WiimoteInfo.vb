' Shows a controller's live state in a WinForms user control and loads and saves its settings.
' Callers hand change-event arguments to UpdateState and UpdateExtension. These queue the work
' onto the UI thread, where UpdateWiimoteChanged ticks the button list, moves the stick markers
' and colours the battery cells. Checkbox handlers send LED and rumble commands to the held
' Wiimote and mirror them into GV values. Load reads WiiUProConfig.BIN beside the executable into
' GV and the checkboxes, and Button4 writes the same byte offsets back. A Wiimote must be supplied
' through the second constructor or the Wiimote property before the control loads, because Load
' and the handlers use it directly.
Imports WiimoteLib

Public Class WiimoteInfo
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Leaves mWiimote as Nothing, so the Wiimote property has to be set before the control's Load
    ''' event runs.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' BeginInvoke returns at once without waiting, and the update runs later on the thread that
    ''' owns the control, so this may be called from a device thread; the control's window handle
    ''' must already exist.
    ''' </summary>
    Public Sub UpdateState(ByVal args As WiimoteLib.WiimoteChangedEventArgs)
        Me.BeginInvoke(New UpdateWiimoteStateDelegate(AddressOf UpdateWiimoteChanged), args)
    End Sub

    ''' <summary>
    ''' Same hand-off to the UI thread as UpdateState, for extension events.
    ''' </summary>
    Public Sub UpdateExtension(ByVal args As WiimoteLib.WiimoteExtensionChangedEventArgs)
        Me.BeginInvoke(New UpdateExtensionChangedDelegate(AddressOf UpdateExtensionChanged), args)
    End Sub

    ''' <summary>
    ''' Shared by all four LED boxes: any single change resends the full set of four states, then
    ''' copies them into indexes 0 to 3 of both GV.LEDs and GV.LastLeds.
    ''' </summary>
    Private Sub chkLED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLED1.CheckedChanged, chkLED2.CheckedChanged, chkLED3.CheckedChanged, chkLED4.CheckedChanged
        mWiimote.SetLEDs(chkLED1.Checked, chkLED2.Checked, chkLED3.Checked, chkLED4.Checked)


        GV.LEDs(0) = chkLED1.Checked
        GV.LEDs(1) = chkLED2.Checked
        GV.LEDs(2) = chkLED3.Checked
        GV.LEDs(3) = chkLED4.Checked


        GV.LastLeds(0) = chkLED1.Checked
        GV.LastLeds(1) = chkLED2.Checked
        GV.LastLeds(2) = chkLED3.Checked
        GV.LastLeds(3) = chkLED4.Checked
    End Sub

    ''' <summary>
    ''' GV.LEDs(4) is the slot that Load and Button4 keep at config byte 84, so rumble state is
    ''' saved with the LEDs.
    ''' </summary>
    Private Sub chkRumble_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRumble.CheckedChanged
        mWiimote.SetRumble(chkRumble.Checked)
        GV.LEDs(4) = chkRumble.Checked
        GV.RumbleFlag = chkRumble.Checked

    End Sub


    Private b As Bitmap = New Bitmap(256, 192, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
    Private g As Graphics
    ''' <summary>
    ''' Device that receives LED and rumble commands; assigned only by the second constructor or the
    ''' Wiimote property.
    ''' </summary>
    Private mWiimote As WiimoteLib.Wiimote

    Private Delegate Sub UpdateWiimoteStateDelegate(ByVal args As WiimoteLib.WiimoteChangedEventArgs)
    ''' <summary>
    ''' Runs on the UI thread via UpdateState. The 19 list items are ticked by fixed index, so the
    ''' list's item order must match this sequence.
    ''' </summary>
    Private Sub UpdateWiimoteChanged(ByVal args As WiimoteLib.WiimoteChangedEventArgs)
        Dim ws As WiimoteLib.WiimoteState = args.WiimoteState

        clbButtons.SetItemChecked(0, ws.ButtonState._Start)
        clbButtons.SetItemChecked(1, ws.ButtonState._Select)
        clbButtons.SetItemChecked(2, ws.ButtonState._Home)
        clbButtons.SetItemChecked(3, ws.ButtonState._Y)
        clbButtons.SetItemChecked(4, ws.ButtonState._B)
        clbButtons.SetItemChecked(5, ws.ButtonState._A)
        clbButtons.SetItemChecked(6, ws.ButtonState._X)
        clbButtons.SetItemChecked(7, ws.ButtonState._DU)
        clbButtons.SetItemChecked(8, ws.ButtonState._DL)
        clbButtons.SetItemChecked(9, ws.ButtonState._DD)
        clbButtons.SetItemChecked(10, ws.ButtonState._DR)
        clbButtons.SetItemChecked(11, ws.ButtonState._L)
        clbButtons.SetItemChecked(12, ws.ButtonState._R)
        clbButtons.SetItemChecked(13, ws.ButtonState._ZL)
        clbButtons.SetItemChecked(14, ws.ButtonState._ZR)
        clbButtons.SetItemChecked(15, ws.ButtonState._LH)
        clbButtons.SetItemChecked(16, ws.ButtonState._RH)
        clbButtons.SetItemChecked(17, ws.ButtonState._USB)
        clbButtons.SetItemChecked(18, ws.ButtonState._Charge)

        ' Each axis reading is shifted by 2048 minus that axis's GV.AnalogC value, so a reading
        ' equal to its AnalogC value becomes 2048. Example: raw 2100 with AnalogC(4) = 2100 gives
        ' 2048, and 2048 / 33 = 62.06, stored as 62.
        Dim CorrectedLX As Integer = (2048 - GV.AnalogC(4))
        Dim CorrectedLY As Integer = (2048 - GV.AnalogC(5))
        Dim CorrectedRX As Integer = (2048 - GV.AnalogC(6))
        Dim CorrectedRY As Integer = (2048 - GV.AnalogC(7))

        ' The / is floating division and the Integer assignment rounds the result; after clamping,
        ' 32 to 96 covers shifted readings of about 1056 to 3168.
        Dim ALX As Integer = (ws.ButtonState._LeftAXV + CorrectedLX) / 33
        Dim ALY As Integer = (ws.ButtonState._LeftAYV + CorrectedLY) / 33
        Dim ARX As Integer = (ws.ButtonState._RightAXV + CorrectedRX) / 33
        Dim ARY As Integer = (ws.ButtonState._RightAYV + CorrectedRY) / 33
        ' The right X value is moved two pixels further before clamping, so a centred 62 draws at
        ' 64.
        ARX = ARX + 2
        ' Clamped to 32..95 horizontally and 32..96 vertically, keeping each marker within a span
        ' of about 64 pixels from its box's origin.
        If ALX < 32 Then
            ALX = 32
        End If

        If ALY < 32 Then
            ALY = 32
        End If

        If ALX > 95 Then
            ALX = 95
        End If

        If ALY > 96 Then
            ALY = 96
        End If

        If ARX < 32 Then
            ARX = 32
        End If

        If ARY < 32 Then
            ARY = 32
        End If

        If ARX > 95 Then
            ARX = 95
        End If

        If ARY > 96 Then
            ARY = 96
        End If

        ' X markers move right as X grows, offset X - 32 from the box's left edge. Y markers are
        ' inverted, offset 96 - Y, so Y = 96 sits at the box top, Y = 32 sits 64 pixels down, and
        ' a centred 62 gives 34.
        AnlX.Left = AnalogLeftBox.Location.X + ALX - 32
        AnlY.Top = AnalogLeftBox.Location.Y - ALY + 96
        AnrX.Left = AnalogRightBox.Location.X + ARX - 32
        AnrY.Top = AnalogRightBox.Location.Y - ARY + 96

        ' When GV.LEDs(5) is set, all four cells turn blue and the reported battery level is
        ' ignored.
        If GV.LEDs(5) Then
            BattCell_1.BackColor = Color.FromArgb(&H0, &H80, &HFF)
            BattCell_2.BackColor = Color.FromArgb(&H0, &H80, &HFF)
            BattCell_3.BackColor = Color.FromArgb(&H0, &H80, &HFF)
            BattCell_4.BackColor = Color.FromArgb(&H0, &H80, &HFF)
        Else
            ' Level 12 lights four green cells, 11 lights three yellow, 10 lights two orange, 9
            ' lights one red and 8 lights none. Any other value leaves the cells as they were last
            ' drawn.
            If ws.ButtonState._BatteryCell = 12 Then
                BattCell_1.BackColor = Color.FromArgb(&H0, &HFF, &H0)
                BattCell_2.BackColor = Color.FromArgb(&H0, &HFF, &H0)
                BattCell_3.BackColor = Color.FromArgb(&H0, &HFF, &H0)
                BattCell_4.BackColor = Color.FromArgb(&H0, &HFF, &H0)

            End If


            If ws.ButtonState._BatteryCell = 11 Then
                BattCell_1.BackColor = Color.FromArgb(&HFF, &HFF, &H0)
                BattCell_2.BackColor = Color.FromArgb(&HFF, &HFF, &H0)
                BattCell_3.BackColor = Color.FromArgb(&HFF, &HFF, &H0)
                BattCell_4.BackColor = Color.Black
            End If
            If ws.ButtonState._BatteryCell = 10 Then
                BattCell_1.BackColor = Color.FromArgb(&HFF, &H80, &H0)
                BattCell_2.BackColor = Color.FromArgb(&HFF, &H80, &H0)
                BattCell_3.BackColor = Color.Black
                BattCell_4.BackColor = Color.Black
            End If
            If ws.ButtonState._BatteryCell = 9 Then
                BattCell_1.BackColor = Color.FromArgb(&HFF, &H0, &H0)
                BattCell_2.BackColor = Color.Black
                BattCell_3.BackColor = Color.Black
                BattCell_4.BackColor = Color.Black
            End If
            If ws.ButtonState._BatteryCell = 8 Then
                BattCell_1.BackColor = Color.Black
                BattCell_2.BackColor = Color.Black
                BattCell_3.BackColor = Color.Black
                BattCell_4.BackColor = Color.Black
            End If
        End If

    End Sub


    'Not used with Pro Controller. 
    Private Sub UpdateIR(ByVal irSensor As WiimoteLib.IRSensor, ByVal lblNorm As Label, ByVal lblRaw As Label, ByVal chkFound As CheckBox, ByVal color As Color)
        ' While the point is found, a circle Size + 1 pixels across is drawn at the raw position
        ' divided by 4 and truncated with Fix (raw 1023, 767 gives 255, 191). When the point is
        ' lost, only the checkbox changes and the labels keep their old text.
        chkFound.Checked = irSensor.Found

        If irSensor.Found Then
            lblNorm.Text = irSensor.Position.ToString & ", " & irSensor.Size
            lblRaw.Text = irSensor.RawPosition.ToString
            g.DrawEllipse(New Pen(color), Fix(irSensor.RawPosition.X / 4), Fix(irSensor.RawPosition.Y / 4), irSensor.Size + 1, irSensor.Size + 1)
        End If
    End Sub

    Private Delegate Sub UpdateExtensionChangedDelegate(ByVal args As WiimoteLib.WiimoteExtensionChangedEventArgs)
    ''' <summary>
    ''' Runs on the UI thread via UpdateExtension: the checkbox shows the extension type's name and
    ''' is ticked only while one is inserted.
    ''' </summary>
    Private Sub UpdateExtensionChanged(ByVal args As WiimoteLib.WiimoteExtensionChangedEventArgs)
        chkExtension.Text = args.ExtensionType.ToString
        chkExtension.Checked = args.Inserted
    End Sub

    Public WriteOnly Property Wiimote() As WiimoteLib.Wiimote
        Set(ByVal value As WiimoteLib.Wiimote)
            mWiimote = value
        End Set
    End Property
    ''' <summary>
    ''' Calls the designer constructor first so the child controls exist, then stores the device for
    ''' Load and the handlers.
    ''' </summary>
    Public Sub New(ByVal wm As WiimoteLib.Wiimote)
        MyClass.New()
        mWiimote = wm
    End Sub


    ''' <summary>
    ''' Defaults are set first and then overwritten from the config file when it exists.
    ''' </summary>
    Private Sub WiimoteInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GV.LedMode = 0
        GV.LedFlip = 0
        GV.LedClockMode = 0
        GV.LedPatternMode = 0
        GV.LedPatternSpeed = 20
        GV.RumblePattern = 0

        GV.AnalogDZ(0) = 48
        GV.AnalogDZ(1) = 48
        GV.AnalogDZ(2) = 48
        GV.AnalogDZ(3) = 48

        GV.TurboRate = 2

        ' The config path is the folder of the executing assembly plus WiiUProConfig.BIN, the same
        ' path Button4 writes.
        Dim dir As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        Dim appdir As String = My.Computer.FileSystem.GetParentPath(dir)
        ' Upper bound 1024 gives 1025 zero bytes. When no file is read, the unconditional reads
        ' after the If see zeros, so AnalogB 0 to 3, 6 and 7 become 0 and all four LED boxes are
        ' cleared.
        Dim ConfigData(1024) As Byte
        Dim ConfigFileStream As System.IO.FileStream = Nothing

        If System.IO.File.Exists(appdir + "\" + "WiiUProConfig.BIN") = True Then
            Try
                ' ReadAllBytes replaces the array with one sized to the file, so the fixed offsets
                ' below expect a file as long as the one Button4 writes.
                ConfigData = System.IO.File.ReadAllBytes(appdir + "\" + "WiiUProConfig.BIN")
                GV.TurboRate = ConfigData(85)
                ' A byte of 255 means on, matching how Button4 stores True.
                If ConfigData(80) = 255 Then
                    GV.LEDs(0) = True
                Else : GV.LEDs(0) = False
                End If

                If ConfigData(81) = 255 Then
                    GV.LEDs(1) = True
                Else : GV.LEDs(1) = False
                End If

                ' Byte 1000 equal to 6 marks a file that also carries bytes 90 to 96, and Button4
                ' always writes 6 there. Otherwise the mode values keep their defaults and
                ' Clock_12_HR is left unchanged.
                If ConfigData(1000) = 6 Then
                    GV.LedMode = ConfigData(90)
                    GV.LedFlip = ConfigData(91)
                    GV.LedClockMode = ConfigData(92)
                    GV.LedPatternMode = ConfigData(93)
                    GV.LedPatternSpeed = ConfigData(94)
                    GV.RumblePattern = ConfigData(95)
                    GV.Clock_12_HR = ConfigData(96)
                End If

                ' Unlike bytes 80 and 81, these convert the byte straight to Boolean, so any
                ' non-zero byte counts as True.
                GV.LEDs(2) = ConfigData(82)
                GV.LEDs(3) = ConfigData(83)
                GV.LEDs(4) = ConfigData(84)
                GV.AnalogButtons(0) = ConfigData(50)
                GV.AnalogButtons(1) = ConfigData(51)
                GV.AnalogButtons(2) = ConfigData(52)
                GV.AnalogButtons(3) = ConfigData(53)
                GV.AnalogButtons(4) = ConfigData(54)
                GV.AnalogButtons(5) = ConfigData(55)
                GV.AnalogButtons(6) = ConfigData(56)
                GV.AnalogButtons(7) = ConfigData(57)
                GV.MouseLV = ConfigData(60)
                GV.MouseCV = ConfigData(61)
                GV.MouseRV = ConfigData(62)
                GV.AnalogDZ(0) = ConfigData(70)
                GV.AnalogDZ(1) = ConfigData(71)
                GV.AnalogDZ(2) = ConfigData(72)
                GV.AnalogDZ(3) = ConfigData(73)

                Dim i As Int32 = 0

                ' Bytes 0 to 18 fill KeysV and bytes 19 to 37 fill KeysL: 19 entries each, the
                ' same count as the button list items.
                For i = 0 To 18 Step 1
                    GV.KeysV(i) = ConfigData(i)
                    GV.KeysL(i) = ConfigData(i + 19)
                Next

            Catch ex As ArgumentException

            End Try
        End If

        mWiimote.WiimoteState.ButtonState._LeftAXV = 2048
        mWiimote.WiimoteState.ButtonState._LeftAYV = 2048
        mWiimote.WiimoteState.ButtonState._RightAXV = 2048
        mWiimote.WiimoteState.ButtonState._RightAYV = 2048

        GV.AnalogB(0) = ConfigData(100)
        GV.AnalogB(1) = ConfigData(101)
        GV.AnalogB(2) = ConfigData(102)
        GV.AnalogB(3) = ConfigData(103)

        ' Indexes 4 and 5 are always reset to 0 on load, although Button4 still saves them at
        ' bytes 104 and 105.
        GV.AnalogB(4) = 0
        GV.AnalogB(5) = 0


        GV.AnalogB(6) = ConfigData(106)
        GV.AnalogB(7) = ConfigData(107)


        ' Setting a box fires chkLED_CheckedChanged only when its value actually changes; that
        ' handler sends the LEDs to the device and rewrites GV.LEDs and GV.LastLeds.
        If ConfigData(80) = 255 Then
            chkLED1.Checked = True
            GV.LEDs(0) = True
        Else
            chkLED1.Checked = False
            GV.LEDs(0) = False
        End If

        If ConfigData(81) = 255 Then
            chkLED2.Checked = True
            GV.LEDs(1) = True
        Else
            chkLED2.Checked = False
            GV.LEDs(1) = False
        End If

        If ConfigData(82) = 255 Then
            chkLED3.Checked = True
            GV.LEDs(2) = True
        Else
            chkLED3.Checked = False
            GV.LEDs(2) = False
        End If

        If ConfigData(83) = 255 Then
            chkLED4.Checked = True
            GV.LEDs(3) = True
        Else
            chkLED4.Checked = False
            GV.LEDs(3) = False
        End If

        ' Likewise fires chkRumble_CheckedChanged if the value changes, so a non-zero byte 84
        ' starts rumble when the control loads.
        chkRumble.Checked = GV.LEDs(4)

        ' A stored 0 becomes 2 and anything above 60 becomes 60.
        If GV.TurboRate <= 0 Then GV.TurboRate = 2

        If GV.TurboRate > 60 Then GV.TurboRate = 60
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click opens another modeless window; earlier ones stay open.
        Dim newChildForm As New WiimoteTest.Edit_k
        newChildForm.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim newChildForm As New WiimoteTest.LeftAnalogSettings
        newChildForm.Show()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim newChildForm As New WiimoteTest.RightAnalogSettings
        newChildForm.Show()
    End Sub


    Private Sub AnalogLeftBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalogLeftBox.Click
        ' Both stick boxes clear the same single GV.AnalogCalibrated flag.
        GV.AnalogCalibrated = False
    End Sub
    Private Sub AnalogRightBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalogRightBox.Click
        GV.AnalogCalibrated = False
    End Sub

    Private Sub ConfigureMouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureMouse.Click
        Dim newChildForm As New WiimoteTest.MouseSettings
        newChildForm.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim dir As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        Dim appdir As String = My.Computer.FileSystem.GetParentPath(dir)

        ' Starts from 1025 zero bytes, so every offset not set below is saved as 0 and the whole
        ' file is rewritten.
        Dim ConfigData(1024) As Byte

        Dim i As Int32 = 0

        For i = 0 To 18 Step 1
            ConfigData(i) = GV.KeysV(i)
            ConfigData(i + 19) = GV.KeysL(i)
        Next


        ' Marker that Load checks before trusting bytes 90 to 96.
        ConfigData(1000) = 6

        ' CByte throws OverflowException for any value outside 0 to 255, so these settings must
        ' stay in that range before saving.
        ConfigData(100) = CByte(GV.AnalogB(0))
        ConfigData(101) = CByte(GV.AnalogB(1))
        ConfigData(102) = CByte(GV.AnalogB(2))
        ConfigData(103) = CByte(GV.AnalogB(3))

        ConfigData(104) = CByte(GV.AnalogB(4))
        ConfigData(105) = CByte(GV.AnalogB(5))

        ConfigData(106) = CByte(GV.AnalogB(6))
        ConfigData(107) = CByte(GV.AnalogB(7))
        ConfigData(90) = GV.LedMode
        ConfigData(91) = GV.LedFlip
        ConfigData(92) = GV.LedClockMode
        ConfigData(93) = GV.LedPatternMode
        ConfigData(94) = GV.LedPatternSpeed
        ConfigData(95) = GV.RumblePattern
        ConfigData(96) = GV.Clock_12_HR
        ConfigData(50) = CByte(GV.AnalogButtons(0))
        ConfigData(51) = CByte(GV.AnalogButtons(1))
        ConfigData(52) = CByte(GV.AnalogButtons(2))
        ConfigData(53) = CByte(GV.AnalogButtons(3))
        ConfigData(54) = CByte(GV.AnalogButtons(4))
        ConfigData(55) = CByte(GV.AnalogButtons(5))
        ConfigData(56) = CByte(GV.AnalogButtons(6))
        ConfigData(57) = CByte(GV.AnalogButtons(7))
        ConfigData(60) = CByte(GV.MouseLV)
        ConfigData(61) = CByte(GV.MouseCV)
        ConfigData(62) = CByte(GV.MouseRV)
        ConfigData(70) = CByte(GV.AnalogDZ(0))
        ConfigData(71) = CByte(GV.AnalogDZ(1))
        ConfigData(72) = CByte(GV.AnalogDZ(2))
        ConfigData(73) = CByte(GV.AnalogDZ(3))
        ' The implicit Boolean to Byte conversion stores True as 255 and False as 0, which Load's
        ' 255 tests and non-zero tests both read back correctly.
        ConfigData(80) = GV.LEDs(0)
        ConfigData(81) = GV.LEDs(1)
        ConfigData(82) = GV.LEDs(2)
        ConfigData(83) = GV.LEDs(3)
        ConfigData(84) = GV.LEDs(4)
        ConfigData(85) = GV.TurboRate

        ' WriteAllBytes creates the file if needed and otherwise overwrites its entire contents.
        If System.IO.File.Exists(appdir + "\" + "WiiUProConfig.BIN") = True Then
            System.IO.File.WriteAllBytes(appdir + "\" + "WiiUProConfig.BIN", ConfigData)
        Else
            System.IO.File.WriteAllBytes(appdir + "\" + "WiiUProConfig.BIN", ConfigData)
        End If


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim newChildForm As New WiimoteTest.LED_Patterns
        newChildForm.Show()
    End Sub

End Class
