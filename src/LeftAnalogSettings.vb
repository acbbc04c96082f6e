''' <summary>
''' Keys for a stick's four directions and its dead zones, written to WiimoteLib.GV at once as
''' Edit_k does. This class serves the left stick; RightAnalogSettings sets Stick to 1.
''' </summary>
Public Class LeftAnalogSettings
    ''' <summary>
    ''' 0 for the left stick, 1 for the right. Up, Left, Down and Right take PressKey selectors
    ''' 50 to 53 for the left stick and 54 to 57 for the right; the X and Y dead zones are
    ''' AnalogDZ(0) and (1), or (2) and (3).
    ''' </summary>
    Protected Stick As Integer = 0

    Private Sub ShowPressKey(ByVal direction As Integer)
        WiimoteLib.GV.KeysV(19) = 50 + 4 * Stick + direction
        Dim PK = New PressKey
        PK.Show()
    End Sub

    Private Sub UpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpButton.Click
        ShowPressKey(0)
    End Sub

    Private Sub LeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftButton.Click
        ShowPressKey(1)
    End Sub

    Private Sub DownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownButton.Click
        ShowPressKey(2)
    End Sub

    Private Sub RightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightButton.Click
        ShowPressKey(3)
    End Sub

    Private Sub DeadZoneX_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadZoneX.Scroll
        WiimoteLib.GV.AnalogDZ(2 * Stick) = DeadZoneX.Value
        LabelX.Text = DeadZoneX.Value.ToString()
    End Sub

    Private Sub DeadZoneY_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadZoneY.Scroll
        WiimoteLib.GV.AnalogDZ(2 * Stick + 1) = DeadZoneY.Value
        LabelY.Text = DeadZoneY.Value.ToString()
    End Sub

    Private Sub LeftAnalogSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dead zones are saved as bytes, so they fit the bars' 0..255 range.
        DeadZoneX.Value = WiimoteLib.GV.AnalogDZ(2 * Stick)
        LabelX.Text = DeadZoneX.Value.ToString()
        DeadZoneY.Value = WiimoteLib.GV.AnalogDZ(2 * Stick + 1)
        LabelY.Text = DeadZoneY.Value.ToString()
    End Sub
End Class
