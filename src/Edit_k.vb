' Lets the user pick one of 17 controller slots to remap, set a turbo rate, and save the current
' mappings to a binary file beside the executable. All state lives in shared arrays and fields on
' WiimoteLib.GV rather than in this form. Each slot button stores its slot number in KeysV(19) and
' then opens a new PressKey form. The save routine packs the GV values into fixed byte offsets,
' and the trackbar shows the turbo rate with an offset of 2.
Imports System.IO
Imports System.Reflection

Public Class Edit_k
    ''' <summary>
    ''' Slot numbers 0 to 16 go into KeysV(19), an element the save routine never writes out (it
    ''' copies only indices 0 to 18). Each click opens a separate PressKey window, so several can be
    ''' open at once.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WiimoteLib.GV.KeysV(19) = 0
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        WiimoteLib.GV.KeysV(19) = 1
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        WiimoteLib.GV.KeysV(19) = 2
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        WiimoteLib.GV.KeysV(19) = 3
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        WiimoteLib.GV.KeysV(19) = 4
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        WiimoteLib.GV.KeysV(19) = 5
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        WiimoteLib.GV.KeysV(19) = 6
        Dim PK = New PressKey
        PK.Show()
    End Sub
    ''' <summary>
    ''' From here on, the slot numbers follow the order of these handlers and not the button
    ''' numbers, so Button11 maps to 7 and Button8 maps to 10.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        WiimoteLib.GV.KeysV(19) = 7
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        WiimoteLib.GV.KeysV(19) = 8
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        WiimoteLib.GV.KeysV(19) = 9
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        WiimoteLib.GV.KeysV(19) = 10
        Dim PK = New PressKey
        PK.Show()
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        WiimoteLib.GV.KeysV(19) = 11
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        WiimoteLib.GV.KeysV(19) = 12
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        WiimoteLib.GV.KeysV(19) = 13
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        WiimoteLib.GV.KeysV(19) = 14
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        WiimoteLib.GV.KeysV(19) = 15
        Dim PK = New PressKey
        PK.Show()

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        WiimoteLib.GV.KeysV(19) = 16
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub SaveButtonSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButtonSettings.Click
        ' VB array bounds are inclusive, so this buffer holds 1025 bytes. Any offset that is not
        ' assigned below stays zero in the file.
        Dim configByte(1024) As Byte
        Dim ExePath As String
        Dim ApPath As String
        ExePath = System.Reflection.Assembly.GetExecutingAssembly().Location
        ApPath = My.Computer.FileSystem.GetParentPath(ExePath)
        ' Bytes 0 to 18 hold KeysV and bytes 19 to 37 hold KeysL. For example, IX = 5 writes
        ' KeysV(5) to byte 5 and KeysL(5) to byte 24.
        For IX = 0 To 18
            configByte(IX) = WiimoteLib.GV.KeysV(IX)
            configByte(IX + 19) = WiimoteLib.GV.KeysL(IX)
        Next
        ' Bytes 38 to 49 are left as zero. The eight analog button values go in bytes 50 to 57.
        configByte(50) = WiimoteLib.GV.AnalogButtons(0)
        configByte(51) = WiimoteLib.GV.AnalogButtons(1)
        configByte(52) = WiimoteLib.GV.AnalogButtons(2)
        configByte(53) = WiimoteLib.GV.AnalogButtons(3)
        configByte(54) = WiimoteLib.GV.AnalogButtons(4)
        configByte(55) = WiimoteLib.GV.AnalogButtons(5)
        configByte(56) = WiimoteLib.GV.AnalogButtons(6)
        configByte(57) = WiimoteLib.GV.AnalogButtons(7)
        ' The three mouse values go in bytes 60 to 62, and bytes 58 and 59 stay zero.
        configByte(60) = WiimoteLib.GV.MouseLV
        configByte(61) = WiimoteLib.GV.MouseCV
        configByte(62) = WiimoteLib.GV.MouseRV
        ' The four dead-zone values go in bytes 70 to 73.
        configByte(70) = WiimoteLib.GV.AnalogDZ(0)
        configByte(71) = WiimoteLib.GV.AnalogDZ(1)
        configByte(72) = WiimoteLib.GV.AnalogDZ(2)
        configByte(73) = WiimoteLib.GV.AnalogDZ(3)
        ' WriteAllBytes creates the file if it is missing or replaces its contents, so the whole
        ' 1025-byte image is written each time.
        If System.IO.File.Exists(ApPath & "\WiiUProConfig.BIN") = True Then
            System.IO.File.WriteAllBytes(ApPath & "\WiiUProConfig.BIN", configByte)
        Else
            System.IO.File.WriteAllBytes(ApPath & "\WiiUProConfig.BIN", configByte)
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The trackbar position is offset by 2, so position 0 means a turbo rate of 2, and the
        ' label always shows the stored rate.
        Label2.Text = (TrackBar1.Value + 2).ToString()
        WiimoteLib.GV.TurboRate = (TrackBar1.Value + 2)
    End Sub

    Private Sub Edit_k_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rate is clamped to the range 2 to 60 before it goes to the trackbar. A stored rate
        ' of 75, for example, becomes 60 and sets the trackbar to position 58.
        If WiimoteLib.GV.TurboRate > 60 Then
            WiimoteLib.GV.TurboRate = 60
        End If
        If WiimoteLib.GV.TurboRate < 2 Then
            WiimoteLib.GV.TurboRate = 2
        End If
        ' This reverses the +2 offset used in the scroll handler, so a rate of 2 sets the trackbar
        ' to position 0.
        TrackBar1.Value = WiimoteLib.GV.TurboRate - 2
        Label2.Text = (TrackBar1.Value + 2).ToString()
    End Sub
End Class
