' Lets the user choose which controller button acts as the left, middle and right mouse click,
' keeping each choice as a list index on GV. On load the stored indices are shown by name; on save
' every mapping (keys, analog buttons, mouse buttons and dead zones) is packed into a fixed-layout
' byte file beside the executable.
Imports WiimoteLib

Public Class MouseSettings

    Private Sub LeftClickButton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftClickButton.SelectedIndexChanged
        GV.MouseLV = LeftClickButton.SelectedIndex
    End Sub

    Private Sub MiddleClickButton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiddleClickButton.SelectedIndexChanged
        GV.MouseCV = MiddleClickButton.SelectedIndex
    End Sub

    Private Sub RightClickButton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightClickButton.SelectedIndexChanged
        GV.MouseRV = RightClickButton.SelectedIndex
    End Sub

    ''' <summary>
    ''' Positions match list indices, so a stored 10 shows as "A" and 0 as "None"; a stored value
    ''' outside 0 to 17 throws on load.
    ''' </summary>
    Private ButtonNames() As String = {"None", "Start", "Select", "Home", "D-Up", "D-Left", "D-Down", "D-Right", "Y", "B", "A", "X", "L", "R", "ZL", "ZR", "LH", "RH"}

    Private Sub MouseSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeftClickButton.Text = ButtonNames(GV.MouseLV)
        MiddleClickButton.Text = ButtonNames(GV.MouseCV)
        RightClickButton.Text = ButtonNames(GV.MouseRV)
    End Sub

    Private Sub SaveMouseSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMouseSettings.Click
        Dim sCurrent As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        Dim sParent As String = My.Computer.FileSystem.GetParentPath(sCurrent)
        ' An upper bound of 1024 gives 1025 bytes; offsets never written, such as 38 to 49, stay
        ' zero.
        Dim DataStore(1024) As Byte, i As Integer

        ' Nineteen entries per pass: KeysV fills offsets 0 to 18 and KeysL fills 19 to 37.
        For i = 0 To 18
            DataStore(i) = GV.KeysV(i)
            DataStore(i + 19) = GV.KeysL(i)
        Next

        'Write Analog Buttons
        DataStore(50) = GV.AnalogButtons(0)
        DataStore(51) = GV.AnalogButtons(1)
        DataStore(52) = GV.AnalogButtons(2)
        DataStore(53) = GV.AnalogButtons(3)
        DataStore(54) = GV.AnalogButtons(4)
        DataStore(55) = GV.AnalogButtons(5)
        DataStore(56) = GV.AnalogButtons(6)
        DataStore(57) = GV.AnalogButtons(7)
        'Write Mouse Button Settings
        DataStore(60) = GV.MouseLV
        DataStore(61) = GV.MouseCV
        DataStore(62) = GV.MouseRV
        'Write Analog DeadZone Data
        DataStore(70) = GV.AnalogDZ(0)
        DataStore(71) = GV.AnalogDZ(1)
        DataStore(72) = GV.AnalogDZ(2)
        DataStore(73) = GV.AnalogDZ(3)
        'Check to give us a file to use
        If System.IO.File.Exists(sParent & "\WiiUProConfig.BIN") = True Then
            ' WriteAllBytes creates the file if it is absent and otherwise replaces its whole
            ' contents.
            System.IO.File.WriteAllBytes(sParent & "\WiiUProConfig.BIN", DataStore)
        Else
            System.IO.File.WriteAllBytes(sParent & "\WiiUProConfig.BIN", DataStore)
        End If

    End Sub

End Class
