''' <summary>
''' Binds one key press, or a clear request, into a binding slot picked beforehand through the
''' selector WiimoteLib.GV.KeysV(19). Each handler reads that selector at the moment its event
''' arrives, so whatever code shows the dialog has to set it first. The key handlers pass the
''' event's code through the shared LowLevelKey table. They store the raw code and the looked-up
''' value as a pair, either in KeysV and KeysL or in AnalogButtons. The click handlers write the
''' marker 255 into both halves of the same pair, and every handler ends by hiding the form. The
''' form keeps no state of its own, because all results live in the WiimoteLib.GV arrays.
''' </summary>
Public Class PressKey

    ''' <summary>
    ''' Indexed by a key's virtual code (KeyEventArgs.KeyValue), this table holds 255 entries,
    ''' indices 0 to 254, so the Key &lt; 255 guard in the handlers keeps every lookup in range.
    ''' Adding or removing an entry would shift every later code onto the wrong value. An entry of
    ''' 255 is the same empty marker that Clear writes. Because the array is Public Shared, one copy
    ''' serves every instance and any code can change it.
    ''' </summary>
    Public Shared LowLevelKey() As Integer = _
{255, 255, 255, 255, 255, 255, 255, 255, 14, 15, 255, 255, 255, 28, 255, 255, 42, 157, 56, 255, 58, _
        255, 255, 255, 255, 255, 255, 1, 13, 255, 255, 255, 57, 201, 209, 207, 199, 203, 200, _
        205, 208, 255, 255, 255, 255, 210, 211, 255, 11, 2, 3, 4, 5, 6, 7, 8, 9, 10, _
        255, 255, 255, 255, 255, 255, 255, 30, _
        48, 46, 32, 18, 33, 34, 35, 23, 36, 37, 38, 50, 49, 24, 25, 16, 19, 31, 20, 22, 47, 17, 45, 21, 44, _
        219, 220, 221, 222, 223, 82, 79, 80, 81, 75, 76, 77, 71, 72, 73, 55, 78, 255, 74, 83, 181, 59, 60, 61, 62, _
        63, 64, 65, 66, 67, 68, 87, 88, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        69, 70, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        39, 13, 51, 12, 52, 53, 41, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, _
        26, 43, 27, 40, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255, 255, 255, 255, 255, 255, 255, 255, 255, _
        255, 255}


    ''' <summary>
    ''' Stores the pressed key in the slot chosen by KeysV(19), then hides the dialog.
    ''' </summary>
    Private Sub PressKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyValue is the key code with modifier flags masked off, so Shift+A and plain A give the
        ' same number here, and no modifier state reaches the slot.
        Dim Key As Integer = e.KeyValue
        ' Starting at 255 makes the empty marker the default, and the lookup below only overwrites
        ' it for codes 0 to 254. A key whose table entry is 255 therefore looks the same in KeysL
        ' as a code above 254.
        Dim Lowleveln As Integer = 255
        ' Lowleveln stays 255 for any code outside 0 to 254, while KeysV still receives the raw
        ' code, so a slot can hold a virtual code with no scan code.
        If (Key >= 0) And (Key < 255) Then Lowleveln = LowLevelKey(Key)
        ' KeysV(19) is read as a selector, not as a key slot. Values 0 to 18 pick a KeysV/KeysL
        ' pair and 50 to 57 pick an analog pair. Any other value, including negatives, 19 to 49
        ' and 58 or more, writes nothing, but the dialog still hides. The cases stop at 18 so a
        ' key press never overwrites the selector itself.
        If WiimoteLib.GV.KeysV(19) < 50 Then
            ' Each case index equals the slot it writes, so case n always stores into KeysV(n) and
            ' KeysL(n). Every handler in this class repeats this case table, so adding or moving a
            ' slot means editing all five copies in the same way.
            Select Case WiimoteLib.GV.KeysV(19)
                Case 0
                    ' Each case writes the virtual code and the scan code together, so the KeysV
                    ' and KeysL entries at the same index always describe the same key.
                    WiimoteLib.GV.KeysV(0) = Key
                    WiimoteLib.GV.KeysL(0) = Lowleveln
                Case 1
                    ' Worked example: with the selector at 1, Escape (KeyValue 27) puts 27 in
                    ' KeysV(1) and LowLevelKey(27) in KeysL(1). The other eighteen pairs keep
                    ' whatever they held.
                    WiimoteLib.GV.KeysV(1) = Key
                    WiimoteLib.GV.KeysL(1) = Lowleveln
                Case 2
                    WiimoteLib.GV.KeysV(2) = Key
                    WiimoteLib.GV.KeysL(2) = Lowleveln
                Case 3
                    WiimoteLib.GV.KeysV(3) = Key
                    WiimoteLib.GV.KeysL(3) = Lowleveln
                Case 4
                    WiimoteLib.GV.KeysV(4) = Key
                    WiimoteLib.GV.KeysL(4) = Lowleveln
                Case 5
                    WiimoteLib.GV.KeysV(5) = Key
                    WiimoteLib.GV.KeysL(5) = Lowleveln
                Case 6
                    WiimoteLib.GV.KeysV(6) = Key
                    WiimoteLib.GV.KeysL(6) = Lowleveln
                Case 7
                    WiimoteLib.GV.KeysV(7) = Key
                    WiimoteLib.GV.KeysL(7) = Lowleveln
                Case 8
                    WiimoteLib.GV.KeysV(8) = Key
                    WiimoteLib.GV.KeysL(8) = Lowleveln
                Case 9
                    WiimoteLib.GV.KeysV(9) = Key
                    WiimoteLib.GV.KeysL(9) = Lowleveln
                Case 10
                    WiimoteLib.GV.KeysV(10) = Key
                    WiimoteLib.GV.KeysL(10) = Lowleveln
                Case 11
                    WiimoteLib.GV.KeysV(11) = Key
                    WiimoteLib.GV.KeysL(11) = Lowleveln
                Case 12
                    WiimoteLib.GV.KeysV(12) = Key
                    WiimoteLib.GV.KeysL(12) = Lowleveln
                Case 13
                    WiimoteLib.GV.KeysV(13) = Key
                    WiimoteLib.GV.KeysL(13) = Lowleveln
                Case 14
                    WiimoteLib.GV.KeysV(14) = Key
                    WiimoteLib.GV.KeysL(14) = Lowleveln
                Case 15
                    WiimoteLib.GV.KeysV(15) = Key
                    WiimoteLib.GV.KeysL(15) = Lowleveln
                Case 16
                    WiimoteLib.GV.KeysV(16) = Key
                    WiimoteLib.GV.KeysL(16) = Lowleveln
                Case 17
                    WiimoteLib.GV.KeysV(17) = Key
                    WiimoteLib.GV.KeysL(17) = Lowleveln
                ' Worked example: with the selector at 18, the A key (KeyValue 65) sets KeysV(18)
                ' to 65 and KeysL(18) to LowLevelKey(65).
                Case 18
                    WiimoteLib.GV.KeysV(18) = Key
                    WiimoteLib.GV.KeysL(18) = Lowleveln
            End Select
        End If
        ' This check reads KeysV(19) again after the first block. Both blocks see the same
        ' selector only because the first block never writes index 19, so at most one of them
        ' writes.
        If (WiimoteLib.GV.KeysV(19) >= 50) And (WiimoteLib.GV.KeysV(19) < 60) Then
            ' The analog index is the selector minus 50, so cases 50 to 57 map onto AnalogButtons
            ' indices 0 to 7. The highest case, 57, writes indices 7 and 15, so AnalogButtons
            ' needs at least sixteen elements.
            Select Case WiimoteLib.GV.KeysV(19)
                Case 50
                    ' AnalogButtons holds the virtual code at index n and its scan code at n + 8,
                    ' for n from 0 to 7. For example, selector 53 writes AnalogButtons(3) and
                    ' AnalogButtons(11). Keep the two halves eight apart if the array grows.
                    WiimoteLib.GV.AnalogButtons(0) = Key
                    ' A key code outside 0 to 254 with selector 50 stores the raw code at
                    ' AnalogButtons(0) and the default 255 at AnalogButtons(8).
                    WiimoteLib.GV.AnalogButtons(8) = Lowleveln
                Case 51
                    WiimoteLib.GV.AnalogButtons(1) = Key
                    WiimoteLib.GV.AnalogButtons(9) = Lowleveln
                Case 52
                    WiimoteLib.GV.AnalogButtons(2) = Key
                    WiimoteLib.GV.AnalogButtons(10) = Lowleveln
                Case 53
                    WiimoteLib.GV.AnalogButtons(3) = Key
                    WiimoteLib.GV.AnalogButtons(11) = Lowleveln
                Case 54
                    WiimoteLib.GV.AnalogButtons(4) = Key
                    WiimoteLib.GV.AnalogButtons(12) = Lowleveln
                Case 55
                    WiimoteLib.GV.AnalogButtons(5) = Key
                    WiimoteLib.GV.AnalogButtons(13) = Lowleveln
                Case 56
                    WiimoteLib.GV.AnalogButtons(6) = Key
                    WiimoteLib.GV.AnalogButtons(14) = Lowleveln
                Case 57
                    WiimoteLib.GV.AnalogButtons(7) = Key
                    WiimoteLib.GV.AnalogButtons(15) = Lowleveln
            End Select
        End If
        ' Hide keeps the form instance alive rather than disposing it, so the same dialog can be
        ' shown again for the next slot. It runs whether or not the selector matched a case.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Reads nothing from its event arguments, and both values are fixed at 255. It therefore
    ''' empties the selected slot exactly as the Clear handlers do and then hides the dialog, rather
    ''' than leaving the slot unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' After this runs, both halves of the slot hold 255, the same value LowLevelKey gives
        ' codes it has no entry for. A cleared slot and an unmapped one therefore look alike in
        ' KeysL.
        Dim Key As Integer = 255
        Dim Lowleveln As Integer = 255
        ' The selector is read but never changed, so running this twice clears the same slot twice
        ' with the same result.
        If WiimoteLib.GV.KeysV(19) < 50 Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 0
                    WiimoteLib.GV.KeysV(0) = Key
                    WiimoteLib.GV.KeysL(0) = Lowleveln
                Case 1
                    WiimoteLib.GV.KeysV(1) = Key
                    WiimoteLib.GV.KeysL(1) = Lowleveln
                Case 2
                    WiimoteLib.GV.KeysV(2) = Key
                    WiimoteLib.GV.KeysL(2) = Lowleveln
                Case 3
                    WiimoteLib.GV.KeysV(3) = Key
                    WiimoteLib.GV.KeysL(3) = Lowleveln
                Case 4
                    WiimoteLib.GV.KeysV(4) = Key
                    WiimoteLib.GV.KeysL(4) = Lowleveln
                Case 5
                    WiimoteLib.GV.KeysV(5) = Key
                    WiimoteLib.GV.KeysL(5) = Lowleveln
                Case 6
                    WiimoteLib.GV.KeysV(6) = Key
                    WiimoteLib.GV.KeysL(6) = Lowleveln
                Case 7
                    WiimoteLib.GV.KeysV(7) = Key
                    WiimoteLib.GV.KeysL(7) = Lowleveln
                Case 8
                    WiimoteLib.GV.KeysV(8) = Key
                    WiimoteLib.GV.KeysL(8) = Lowleveln
                Case 9
                    WiimoteLib.GV.KeysV(9) = Key
                    WiimoteLib.GV.KeysL(9) = Lowleveln
                Case 10
                    WiimoteLib.GV.KeysV(10) = Key
                    WiimoteLib.GV.KeysL(10) = Lowleveln
                Case 11
                    WiimoteLib.GV.KeysV(11) = Key
                    WiimoteLib.GV.KeysL(11) = Lowleveln
                Case 12
                    WiimoteLib.GV.KeysV(12) = Key
                    WiimoteLib.GV.KeysL(12) = Lowleveln
                Case 13
                    WiimoteLib.GV.KeysV(13) = Key
                    WiimoteLib.GV.KeysL(13) = Lowleveln
                Case 14
                    WiimoteLib.GV.KeysV(14) = Key
                    WiimoteLib.GV.KeysL(14) = Lowleveln
                Case 15
                    WiimoteLib.GV.KeysV(15) = Key
                    WiimoteLib.GV.KeysL(15) = Lowleveln
                Case 16
                    WiimoteLib.GV.KeysV(16) = Key
                    WiimoteLib.GV.KeysL(16) = Lowleveln
                Case 17
                    WiimoteLib.GV.KeysV(17) = Key
                    WiimoteLib.GV.KeysL(17) = Lowleveln
                Case 18
                    WiimoteLib.GV.KeysV(18) = Key
                    WiimoteLib.GV.KeysL(18) = Lowleveln
            End Select
        End If
        ' This is the analog counterpart of the block above. With both values at 255, it writes
        ' 255 at index n and at n + 8 of AnalogButtons for the chosen analog button.
        If (WiimoteLib.GV.KeysV(19) >= 50) And (WiimoteLib.GV.KeysV(19) < 60) Then
            ' The cases match 50 to 57 like the key handlers, so every slot a key press can fill
            ' can also be emptied from here.
            Select Case WiimoteLib.GV.KeysV(19)
                Case 50
                    WiimoteLib.GV.AnalogButtons(0) = Key
                    WiimoteLib.GV.AnalogButtons(8) = Lowleveln
                Case 51
                    WiimoteLib.GV.AnalogButtons(1) = Key
                    WiimoteLib.GV.AnalogButtons(9) = Lowleveln
                Case 52
                    WiimoteLib.GV.AnalogButtons(2) = Key
                    WiimoteLib.GV.AnalogButtons(10) = Lowleveln
                Case 53
                    WiimoteLib.GV.AnalogButtons(3) = Key
                    WiimoteLib.GV.AnalogButtons(11) = Lowleveln
                Case 54
                    WiimoteLib.GV.AnalogButtons(4) = Key
                    WiimoteLib.GV.AnalogButtons(12) = Lowleveln
                Case 55
                    WiimoteLib.GV.AnalogButtons(5) = Key
                    WiimoteLib.GV.AnalogButtons(13) = Lowleveln
                Case 56
                    WiimoteLib.GV.AnalogButtons(6) = Key
                    WiimoteLib.GV.AnalogButtons(14) = Lowleveln
                Case 57
                    WiimoteLib.GV.AnalogButtons(7) = Key
                    WiimoteLib.GV.AnalogButtons(15) = Lowleveln
            End Select
        End If
        ' Hide comes after the writes, so code that inspects the arrays once the dialog is hidden
        ' finds the slot already cleared.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Performs the same capture as PressKey_KeyDown, line for line, for key events raised on the
    ''' button instead of the form. In Windows Forms a focused child control, not the form, receives
    ''' KeyDown unless the form's KeyPreview is set. A change to the lookup or the slot layout has
    ''' to be made here and in the form handler together.
    ''' </summary>
    Private Sub Button1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Key As Integer = e.KeyValue
        Dim Lowleveln As Integer = 255
        ' Loosening this guard would let a code of 255 or above index past the 255-entry table and
        ' throw IndexOutOfRangeException out of the event handler.
        If (Key >= 0) And (Key < 255) Then Lowleveln = LowLevelKey(Key)
        ' From here on the slot selection is the same as in PressKey_KeyDown: selectors 0 to 18 go
        ' to KeysV and KeysL, and 50 to 57 go to AnalogButtons.
        If WiimoteLib.GV.KeysV(19) < 50 Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 0
                    WiimoteLib.GV.KeysV(0) = Key
                    WiimoteLib.GV.KeysL(0) = Lowleveln
                Case 1
                    WiimoteLib.GV.KeysV(1) = Key
                    WiimoteLib.GV.KeysL(1) = Lowleveln
                Case 2
                    WiimoteLib.GV.KeysV(2) = Key
                    WiimoteLib.GV.KeysL(2) = Lowleveln
                Case 3
                    WiimoteLib.GV.KeysV(3) = Key
                    WiimoteLib.GV.KeysL(3) = Lowleveln
                Case 4
                    WiimoteLib.GV.KeysV(4) = Key
                    WiimoteLib.GV.KeysL(4) = Lowleveln
                Case 5
                    WiimoteLib.GV.KeysV(5) = Key
                    WiimoteLib.GV.KeysL(5) = Lowleveln
                Case 6
                    WiimoteLib.GV.KeysV(6) = Key
                    WiimoteLib.GV.KeysL(6) = Lowleveln
                Case 7
                    WiimoteLib.GV.KeysV(7) = Key
                    WiimoteLib.GV.KeysL(7) = Lowleveln
                Case 8
                    ' Worked example: with the selector at 8, Enter (KeyValue 13) stores 13 in
                    ' KeysV(8) and LowLevelKey(13) in KeysL(8).
                    WiimoteLib.GV.KeysV(8) = Key
                    WiimoteLib.GV.KeysL(8) = Lowleveln
                Case 9
                    WiimoteLib.GV.KeysV(9) = Key
                    WiimoteLib.GV.KeysL(9) = Lowleveln
                Case 10
                    WiimoteLib.GV.KeysV(10) = Key
                    WiimoteLib.GV.KeysL(10) = Lowleveln
                Case 11
                    WiimoteLib.GV.KeysV(11) = Key
                    WiimoteLib.GV.KeysL(11) = Lowleveln
                Case 12
                    WiimoteLib.GV.KeysV(12) = Key
                    WiimoteLib.GV.KeysL(12) = Lowleveln
                Case 13
                    WiimoteLib.GV.KeysV(13) = Key
                    WiimoteLib.GV.KeysL(13) = Lowleveln
                Case 14
                    WiimoteLib.GV.KeysV(14) = Key
                    WiimoteLib.GV.KeysL(14) = Lowleveln
                Case 15
                    WiimoteLib.GV.KeysV(15) = Key
                    WiimoteLib.GV.KeysL(15) = Lowleveln
                Case 16
                    WiimoteLib.GV.KeysV(16) = Key
                    WiimoteLib.GV.KeysL(16) = Lowleveln
                Case 17
                    WiimoteLib.GV.KeysV(17) = Key
                    WiimoteLib.GV.KeysL(17) = Lowleveln
                Case 18
                    WiimoteLib.GV.KeysV(18) = Key
                    WiimoteLib.GV.KeysL(18) = Lowleveln
            End Select
        End If
        ' A selector such as 54 fails the first block's test and lands here. It stores the key at
        ' AnalogButtons(4) and its looked-up value at AnalogButtons(12).
        If (WiimoteLib.GV.KeysV(19) >= 50) And (WiimoteLib.GV.KeysV(19) < 60) Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 50
                    WiimoteLib.GV.AnalogButtons(0) = Key
                    WiimoteLib.GV.AnalogButtons(8) = Lowleveln
                Case 51
                    WiimoteLib.GV.AnalogButtons(1) = Key
                    WiimoteLib.GV.AnalogButtons(9) = Lowleveln
                Case 52
                    WiimoteLib.GV.AnalogButtons(2) = Key
                    WiimoteLib.GV.AnalogButtons(10) = Lowleveln
                Case 53
                    WiimoteLib.GV.AnalogButtons(3) = Key
                    WiimoteLib.GV.AnalogButtons(11) = Lowleveln
                Case 54
                    WiimoteLib.GV.AnalogButtons(4) = Key
                    WiimoteLib.GV.AnalogButtons(12) = Lowleveln
                Case 55
                    WiimoteLib.GV.AnalogButtons(5) = Key
                    WiimoteLib.GV.AnalogButtons(13) = Lowleveln
                Case 56
                    WiimoteLib.GV.AnalogButtons(6) = Key
                    WiimoteLib.GV.AnalogButtons(14) = Lowleveln
                Case 57
                    WiimoteLib.GV.AnalogButtons(7) = Key
                    WiimoteLib.GV.AnalogButtons(15) = Lowleveln
            End Select
        End If
        ' Hiding after the write leaves the form-level and button-level paths with the dialog in
        ' the same state.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears the selected slot by writing 255 to both its virtual code and its scan code, the same
    ''' marker an unmapped key gets. Label3 ("Clear") is drawn on top of PictureBox1, so a click on
    ''' either the box or its text must do the same thing. Keep this handler and Label3_Click in
    ''' step.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Both values are the fixed marker and no event data is read, so the outcome depends only
        ' on the selector.
        Dim Key As Integer = 255
        Dim Lowleveln As Integer = 255
        ' A selector from 0 to 18 empties that KeysV/KeysL pair. For example, selector 4 sets
        ' KeysV(4) and KeysL(4) to 255 and leaves the other pairs as they were.
        If WiimoteLib.GV.KeysV(19) < 50 Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 0
                    WiimoteLib.GV.KeysV(0) = Key
                    WiimoteLib.GV.KeysL(0) = Lowleveln
                Case 1
                    WiimoteLib.GV.KeysV(1) = Key
                    WiimoteLib.GV.KeysL(1) = Lowleveln
                Case 2
                    WiimoteLib.GV.KeysV(2) = Key
                    WiimoteLib.GV.KeysL(2) = Lowleveln
                Case 3
                    WiimoteLib.GV.KeysV(3) = Key
                    WiimoteLib.GV.KeysL(3) = Lowleveln
                Case 4
                    WiimoteLib.GV.KeysV(4) = Key
                    WiimoteLib.GV.KeysL(4) = Lowleveln
                Case 5
                    WiimoteLib.GV.KeysV(5) = Key
                    WiimoteLib.GV.KeysL(5) = Lowleveln
                Case 6
                    WiimoteLib.GV.KeysV(6) = Key
                    WiimoteLib.GV.KeysL(6) = Lowleveln
                Case 7
                    WiimoteLib.GV.KeysV(7) = Key
                    WiimoteLib.GV.KeysL(7) = Lowleveln
                Case 8
                    WiimoteLib.GV.KeysV(8) = Key
                    WiimoteLib.GV.KeysL(8) = Lowleveln
                Case 9
                    WiimoteLib.GV.KeysV(9) = Key
                    WiimoteLib.GV.KeysL(9) = Lowleveln
                Case 10
                    WiimoteLib.GV.KeysV(10) = Key
                    WiimoteLib.GV.KeysL(10) = Lowleveln
                Case 11
                    WiimoteLib.GV.KeysV(11) = Key
                    WiimoteLib.GV.KeysL(11) = Lowleveln
                Case 12
                    WiimoteLib.GV.KeysV(12) = Key
                    WiimoteLib.GV.KeysL(12) = Lowleveln
                Case 13
                    WiimoteLib.GV.KeysV(13) = Key
                    WiimoteLib.GV.KeysL(13) = Lowleveln
                Case 14
                    WiimoteLib.GV.KeysV(14) = Key
                    WiimoteLib.GV.KeysL(14) = Lowleveln
                Case 15
                    WiimoteLib.GV.KeysV(15) = Key
                    WiimoteLib.GV.KeysL(15) = Lowleveln
                Case 16
                    WiimoteLib.GV.KeysV(16) = Key
                    WiimoteLib.GV.KeysL(16) = Lowleveln
                Case 17
                    WiimoteLib.GV.KeysV(17) = Key
                    WiimoteLib.GV.KeysL(17) = Lowleveln
                Case 18
                    WiimoteLib.GV.KeysV(18) = Key
                    WiimoteLib.GV.KeysL(18) = Lowleveln
            End Select
        End If
        ' For selectors 50 to 57, both halves of the analog pair are emptied. Selector 50, for
        ' example, sets AnalogButtons(0) and AnalogButtons(8) to 255.
        If (WiimoteLib.GV.KeysV(19) >= 50) And (WiimoteLib.GV.KeysV(19) < 60) Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 50
                    WiimoteLib.GV.AnalogButtons(0) = Key
                    WiimoteLib.GV.AnalogButtons(8) = Lowleveln
                Case 51
                    WiimoteLib.GV.AnalogButtons(1) = Key
                    WiimoteLib.GV.AnalogButtons(9) = Lowleveln
                Case 52
                    WiimoteLib.GV.AnalogButtons(2) = Key
                    WiimoteLib.GV.AnalogButtons(10) = Lowleveln
                Case 53
                    WiimoteLib.GV.AnalogButtons(3) = Key
                    WiimoteLib.GV.AnalogButtons(11) = Lowleveln
                Case 54
                    WiimoteLib.GV.AnalogButtons(4) = Key
                    WiimoteLib.GV.AnalogButtons(12) = Lowleveln
                Case 55
                    WiimoteLib.GV.AnalogButtons(5) = Key
                    WiimoteLib.GV.AnalogButtons(13) = Lowleveln
                Case 56
                    WiimoteLib.GV.AnalogButtons(6) = Key
                    WiimoteLib.GV.AnalogButtons(14) = Lowleveln
                Case 57
                    WiimoteLib.GV.AnalogButtons(7) = Key
                    WiimoteLib.GV.AnalogButtons(15) = Lowleveln
            End Select
        End If
        ' The clear leaves the selector untouched, so KeysV(19) still names the cleared slot after
        ' the dialog hides.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same clear as PictureBox1_Click, for clicks that land on the "Clear" text rather than on the
    ''' box around it.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Key and Lowleveln are both 255 here, as in PictureBox1_Click, so the label and the box
        ' write identical values to the same slot.
        Dim Key As Integer = 255
        Dim Lowleveln As Integer = 255
        ' Worked example: with KeysV(19) at 12, the click leaves KeysV(12) and KeysL(12) both at
        ' 255, the same value the key handlers' guard leaves in KeysL for a code above 254.
        If WiimoteLib.GV.KeysV(19) < 50 Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 0
                    WiimoteLib.GV.KeysV(0) = Key
                    WiimoteLib.GV.KeysL(0) = Lowleveln
                Case 1
                    WiimoteLib.GV.KeysV(1) = Key
                    WiimoteLib.GV.KeysL(1) = Lowleveln
                Case 2
                    WiimoteLib.GV.KeysV(2) = Key
                    WiimoteLib.GV.KeysL(2) = Lowleveln
                Case 3
                    WiimoteLib.GV.KeysV(3) = Key
                    WiimoteLib.GV.KeysL(3) = Lowleveln
                Case 4
                    WiimoteLib.GV.KeysV(4) = Key
                    WiimoteLib.GV.KeysL(4) = Lowleveln
                Case 5
                    WiimoteLib.GV.KeysV(5) = Key
                    WiimoteLib.GV.KeysL(5) = Lowleveln
                Case 6
                    WiimoteLib.GV.KeysV(6) = Key
                    WiimoteLib.GV.KeysL(6) = Lowleveln
                Case 7
                    WiimoteLib.GV.KeysV(7) = Key
                    WiimoteLib.GV.KeysL(7) = Lowleveln
                Case 8
                    WiimoteLib.GV.KeysV(8) = Key
                    WiimoteLib.GV.KeysL(8) = Lowleveln
                Case 9
                    WiimoteLib.GV.KeysV(9) = Key
                    WiimoteLib.GV.KeysL(9) = Lowleveln
                Case 10
                    WiimoteLib.GV.KeysV(10) = Key
                    WiimoteLib.GV.KeysL(10) = Lowleveln
                Case 11
                    WiimoteLib.GV.KeysV(11) = Key
                    WiimoteLib.GV.KeysL(11) = Lowleveln
                Case 12
                    WiimoteLib.GV.KeysV(12) = Key
                    WiimoteLib.GV.KeysL(12) = Lowleveln
                Case 13
                    WiimoteLib.GV.KeysV(13) = Key
                    WiimoteLib.GV.KeysL(13) = Lowleveln
                Case 14
                    WiimoteLib.GV.KeysV(14) = Key
                    WiimoteLib.GV.KeysL(14) = Lowleveln
                Case 15
                    WiimoteLib.GV.KeysV(15) = Key
                    WiimoteLib.GV.KeysL(15) = Lowleveln
                Case 16
                    WiimoteLib.GV.KeysV(16) = Key
                    WiimoteLib.GV.KeysL(16) = Lowleveln
                Case 17
                    WiimoteLib.GV.KeysV(17) = Key
                    WiimoteLib.GV.KeysL(17) = Lowleveln
                Case 18
                    WiimoteLib.GV.KeysV(18) = Key
                    WiimoteLib.GV.KeysL(18) = Lowleveln
            End Select
        End If
        ' Analog clears reach only indices 0 to 15 of AnalogButtons, the same sixteen entries a
        ' key press can fill.
        If (WiimoteLib.GV.KeysV(19) >= 50) And (WiimoteLib.GV.KeysV(19) < 60) Then
            Select Case WiimoteLib.GV.KeysV(19)
                Case 50
                    WiimoteLib.GV.AnalogButtons(0) = Key
                    WiimoteLib.GV.AnalogButtons(8) = Lowleveln
                Case 51
                    WiimoteLib.GV.AnalogButtons(1) = Key
                    WiimoteLib.GV.AnalogButtons(9) = Lowleveln
                Case 52
                    WiimoteLib.GV.AnalogButtons(2) = Key
                    WiimoteLib.GV.AnalogButtons(10) = Lowleveln
                Case 53
                    WiimoteLib.GV.AnalogButtons(3) = Key
                    WiimoteLib.GV.AnalogButtons(11) = Lowleveln
                Case 54
                    WiimoteLib.GV.AnalogButtons(4) = Key
                    WiimoteLib.GV.AnalogButtons(12) = Lowleveln
                Case 55
                    WiimoteLib.GV.AnalogButtons(5) = Key
                    WiimoteLib.GV.AnalogButtons(13) = Lowleveln
                Case 56
                    WiimoteLib.GV.AnalogButtons(6) = Key
                    WiimoteLib.GV.AnalogButtons(14) = Lowleveln
                Case 57
                    WiimoteLib.GV.AnalogButtons(7) = Key
                    WiimoteLib.GV.AnalogButtons(15) = Lowleveln
            End Select
        End If
        ' The dialog hides whether or not a slot was cleared.
        Me.Hide()
    End Sub
End Class
