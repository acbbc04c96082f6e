''' <summary>
''' Keeps a settings form and a set of LED and rumble values on WiimoteLib.GV in step, in both
''' directions. When the form loads, it reads each stored value and sets the matching control. After
''' that, each user action writes straight back to the stored value. Three groups of check boxes act
''' as exclusive choices: the mode (Standard, Clock, Pattern), the clock style (CheckBox3 to
''' CheckBox8) and the pattern (CheckBox10, CheckBox11, CheckBox2, CheckBox9). Each group's click
''' handlers and the matching Select Case in the load handler must use the same number-to-box
''' mapping, so a change to one must be made in the other.
''' </summary>
Public Class LED_Patterns

    ''' <summary>
    ''' Stores mode 0 and makes Standard the only checked box of the three mode boxes. Setting
    ''' Checked on the clicked box is needed: with AutoCheck, a click has already toggled it, so
    ''' clicking a box that was checked would otherwise leave every mode box clear.
    ''' </summary>
    Private Sub StandardMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandardMode.Click
        WiimoteLib.GV.LedMode = 0
        StandardMode.Checked = True
        ClockMode.Checked = False
        PatternMode.Checked = False
        ' Of the three mode handlers, only this one sets RevertLEDs; choosing Clock or Pattern
        ' leaves it as it was.
        WiimoteLib.GV.RevertLEDs = 1
    End Sub

    ''' <summary>
    ''' Stores mode 1, matching Case 1 of the LedMode Select in the load handler.
    ''' </summary>
    Private Sub ClockMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockMode.Click
        WiimoteLib.GV.LedMode = 1
        StandardMode.Checked = False
        ClockMode.Checked = True
        PatternMode.Checked = False
    End Sub

    ''' <summary>
    ''' Stores mode 2, matching Case 2 of the LedMode Select in the load handler.
    ''' </summary>
    Private Sub PatternMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PatternMode.Click
        WiimoteLib.GV.LedMode = 2
        StandardMode.Checked = False
        ClockMode.Checked = False
        PatternMode.Checked = True
    End Sub

    Private Sub FlipPatterns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlipPatterns.CheckedChanged
        ' The CheckState enum converts to its number: Unchecked gives 0 and Checked gives 1. The
        ' load handler casts the value back to Boolean, where any nonzero value reads as checked.
        WiimoteLib.GV.LedFlip = FlipPatterns.CheckState
    End Sub

    ''' <summary>
    ''' The clock-style boxes map in order: CheckBox3 to CheckBox8 give LedClockMode 0 to 5, so
    ''' CheckBox6 gives 3. Each handler clears the other five boxes.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        WiimoteLib.GV.LedClockMode = 0
        CheckBox3.Checked = True
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
    End Sub

    Private Sub CheckBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
        WiimoteLib.GV.LedClockMode = 1
        CheckBox3.Checked = False
        CheckBox4.Checked = True
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
    End Sub

    ''' <summary>
    ''' Stores clock style 2 and leaves CheckBox5 as the only checked clock box.
    ''' </summary>
    Private Sub CheckBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.Click
        WiimoteLib.GV.LedClockMode = 2
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = True
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
    End Sub
    Private Sub CheckBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.Click
        WiimoteLib.GV.LedClockMode = 3
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = True
        CheckBox7.Checked = False
        CheckBox8.Checked = False
    End Sub

    Private Sub CheckBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.Click
        WiimoteLib.GV.LedClockMode = 4
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = True
        CheckBox8.Checked = False
    End Sub
    ''' <summary>
    ''' Stores clock style 5, the highest value the load handler maps back to a box.
    ''' </summary>
    Private Sub CheckBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.Click
        WiimoteLib.GV.LedClockMode = 5
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = True
    End Sub

    ''' <summary>
    ''' The pattern boxes are not in name order: CheckBox10 gives 0, CheckBox11 gives 1, CheckBox2
    ''' gives 2 and CheckBox9 gives 3.
    ''' </summary>
    Private Sub CheckBox10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox10.Click
        WiimoteLib.GV.LedPatternMode = 0
        CheckBox10.Checked = True
        CheckBox11.Checked = False
        CheckBox2.Checked = False
        CheckBox9.Checked = False
    End Sub

    Private Sub CheckBox11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.Click
        WiimoteLib.GV.LedPatternMode = 1
        CheckBox10.Checked = False
        CheckBox11.Checked = True
        CheckBox2.Checked = False
        CheckBox9.Checked = False
    End Sub

    Private Sub CheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        WiimoteLib.GV.LedPatternMode = 2
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox2.Checked = True
        CheckBox9.Checked = False
    End Sub

    ''' <summary>
    ''' Stores pattern 3, matching Case 3 of the LedPatternMode Select in the load handler.
    ''' </summary>
    Private Sub CheckBox9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.Click
        WiimoteLib.GV.LedPatternMode = 3
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox2.Checked = False
        CheckBox9.Checked = True
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Scroll fires only for user moves, so the label is refreshed here. For example, dragging
        ' to 7 stores 7 and shows "7".
        WiimoteLib.GV.LedPatternSpeed = TrackBar1.Value
        Label2.Text = WiimoteLib.GV.LedPatternSpeed.ToString()
    End Sub

    ''' <summary>
    ''' Copies each stored value into its control. Setting Checked in code does not raise Click, so
    ''' the mode and group handlers do not run here. Setting FlipPatterns and CheckBox1, however,
    ''' does raise CheckedChanged, which writes the same value back.
    ''' </summary>
    Private Sub LED_Patterns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TrackBar throws if the stored value lies outside its Minimum and Maximum, so the two
        ' stored values must stay within each bar's range.
        TrackBar1.Value = WiimoteLib.GV.LedPatternSpeed
        Label2.Text = WiimoteLib.GV.LedPatternSpeed.ToString()
        ' Scroll does not fire for this assignment, so Label4 is set by the next line.
        TrackBar2.Value = WiimoteLib.GV.RumblePattern
        Label4.Text = WiimoteLib.GV.RumblePattern.ToString()
        FlipPatterns.Checked = CType(WiimoteLib.GV.LedFlip, Boolean)
        CheckBox1.Checked = CType(WiimoteLib.GV.Clock_12_HR, Boolean)
        ' With no Case Else, a value outside 0 to 2 leaves the boxes as the designer set them.
        Select Case WiimoteLib.GV.LedMode
            Case 0
                StandardMode.Checked = True
                ClockMode.Checked = False
                PatternMode.Checked = False
            Case 1
                StandardMode.Checked = False
                ClockMode.Checked = True
                PatternMode.Checked = False
            Case 2
                StandardMode.Checked = False
                ClockMode.Checked = False
                PatternMode.Checked = True
        End Select
        ' Values outside 0 to 5 match no case and leave the clock boxes unchanged.
        Select Case WiimoteLib.GV.LedClockMode
            Case 0
                CheckBox3.Checked = True
                CheckBox4.Checked = False
                CheckBox5.Checked = False
                CheckBox6.Checked = False
                CheckBox7.Checked = False
                CheckBox8.Checked = False
            Case 1
                CheckBox3.Checked = False
                CheckBox4.Checked = True
                CheckBox5.Checked = False
                CheckBox6.Checked = False
                CheckBox7.Checked = False
                CheckBox8.Checked = False
            Case 2
                CheckBox3.Checked = False
                CheckBox4.Checked = False
                CheckBox5.Checked = True
                CheckBox6.Checked = False
                CheckBox7.Checked = False
                CheckBox8.Checked = False
            Case 3
                CheckBox3.Checked = False
                CheckBox4.Checked = False
                CheckBox5.Checked = False
                CheckBox6.Checked = True
                CheckBox7.Checked = False
                CheckBox8.Checked = False
            Case 4
                CheckBox3.Checked = False
                CheckBox4.Checked = False
                CheckBox5.Checked = False
                CheckBox6.Checked = False
                CheckBox7.Checked = True
                CheckBox8.Checked = False
            Case 5
                CheckBox3.Checked = False
                CheckBox4.Checked = False
                CheckBox5.Checked = False
                CheckBox6.Checked = False
                CheckBox7.Checked = False
                CheckBox8.Checked = True
        End Select
        ' Values outside 0 to 3 match no case and leave the pattern boxes unchanged.
        Select Case WiimoteLib.GV.LedPatternMode
            Case 0
                CheckBox10.Checked = True
                CheckBox11.Checked = False
                CheckBox2.Checked = False
                CheckBox9.Checked = False
            Case 1
                CheckBox10.Checked = False
                CheckBox11.Checked = True
                CheckBox2.Checked = False
                CheckBox9.Checked = False
            Case 2
                CheckBox10.Checked = False
                CheckBox11.Checked = False
                CheckBox2.Checked = True
                CheckBox9.Checked = False
            Case 3
                CheckBox10.Checked = False
                CheckBox11.Checked = False
                CheckBox2.Checked = False
                CheckBox9.Checked = True
        End Select
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' Label4 shows the bar's value, which equals the value just stored.
        WiimoteLib.GV.RumblePattern = TrackBar2.Value
        Label4.Text = TrackBar2.Value.ToString()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The Boolean is stored directly, and the load handler converts it back with CType.
        WiimoteLib.GV.Clock_12_HR = CheckBox1.Checked
    End Sub
End Class
