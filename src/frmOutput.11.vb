' Copies the vertical positions of thirteen slider controls into the shared demo8000Vals array,
' then echoes the positions into thirteen text boxes. The speaker chosen in cmbOutCh fixes the
' array's second index. The text of frmMain.ComboBox1, together with booLinked and booMirrored,
' picks which first-index rows get written, and iHighlighted narrows linked writes to a single
' column. demoCurrentDevice, ptr and the flags come from outside this method. The stored numbers
' are whatever Location.Y the sliders have at the moment of the call.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    Public Sub SetOutputs8000Demo()

        'This outputs the slider values from the 13 possible outputs to our 8000 demo arrays
        labelDev.Text = demoCurrentDevice
        ' Maps the speaker name to the second array index, 1 to 8. If the text matches none of the
        ' eight names, ptr is not assigned, so it keeps the value it already held and that index
        ' is used below.
        If cmbOutCh.Text = "Speaker 1" Then
            ptr = 1
        ElseIf cmbOutCh.Text = "Speaker 2" Then
            ptr = 2
        ElseIf cmbOutCh.Text = "Speaker 3" Then
            ptr = 3
        ElseIf cmbOutCh.Text = "Speaker 4" Then
            ptr = 4
        ElseIf cmbOutCh.Text = "Speaker 5" Then
            ptr = 5
        ElseIf cmbOutCh.Text = "Speaker 6" Then
            ptr = 6
        ElseIf cmbOutCh.Text = "Speaker 7" Then
            ptr = 7
        ElseIf cmbOutCh.Text = "Speaker 8" Then
            ptr = 8
        End If
        ' ptr is converted implicitly to text, so the label shows the index actually used for
        ' storing, for example "3" for Speaker 3.
        lblSpkr.Text = ptr
        ' i is the first array index: a single device in the unlinked branches, or the loop
        ' counter over a device range in the mirrored and linked ones.
        Dim i As Integer
        ' Branches are tried from top to bottom and at most one runs. For "All Controllers" the
        ' flags are ignored and only the demoCurrentDevice row is written.
        If frmMain.ComboBox1.Text = "All Controllers" Then
            ' Columns 1 to 8 take the eight net sliders, 9 to 12 the four mask sliders and 13 the
            ' last slider, and every branch keeps this column order.
            demo8000Vals(demoCurrentDevice, ptr, 1) = SliderNet1.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 2) = SliderNet2.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 3) = SliderNet3.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 4) = SliderNet4.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 5) = SliderNet5.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 6) = SliderNet6.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 7) = SliderNet7.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 8) = SliderNet8.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 9) = SliderMaskA.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 10) = SliderMaskB.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 11) = SliderMaskC.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 12) = SliderMaskD.Location.Y
            demo8000Vals(demoCurrentDevice, ptr, 13) = SliderAnalOut.Location.Y
        ElseIf frmMain.ComboBox1.Text = "Zone 1" And booLinked = False And booMirrored = False Then
            i = demoCurrentDevice
            demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
            demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
            demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
            demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
            demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
            demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
            demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
            demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
            demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
            demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
            demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
            demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
            demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
        ElseIf frmMain.ComboBox1.Text = "Zone 1" And booLinked = False And booMirrored = True Then
            ' Mirrored Zone 1 writes the same thirteen values into rows 2 through 5, whatever
            ' demoCurrentDevice is. For example, Speaker 3 gives ptr 3, so cells (2,3,1..13)
            ' through (5,3,1..13) all receive the same positions.
            For i = 2 To 5
                demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
                demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
                demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
                demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
                demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
                demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
                demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
                demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
                demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
                demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
                demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
                demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
                demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
            Next
        ElseIf frmMain.ComboBox1.Text = "Zone 1" And booLinked = True Then
            For i = 2 To 5
                ' Only the column equal to iHighlighted is written across rows 2 to 5, and every
                ' other column keeps its earlier value. If iHighlighted is outside 1 to 13,
                ' nothing is stored. For example, iHighlighted = 9 writes SliderMaskA's Y into
                ' (2..5, ptr, 9) only.
                If iHighlighted = 1 Then demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
                If iHighlighted = 2 Then demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
                If iHighlighted = 3 Then demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
                If iHighlighted = 4 Then demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
                If iHighlighted = 5 Then demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
                If iHighlighted = 6 Then demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
                If iHighlighted = 7 Then demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
                If iHighlighted = 8 Then demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
                If iHighlighted = 9 Then demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
                If iHighlighted = 10 Then demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
                If iHighlighted = 11 Then demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
                If iHighlighted = 12 Then demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
                If iHighlighted = 13 Then demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
            Next
        ElseIf frmMain.ComboBox1.Text = "Zone 2" And booLinked = False And booMirrored = False Then
            ' Unlinked, unmirrored Zone 2 writes only the demoCurrentDevice row, not a fixed zone
            ' row, just like the matching Zone 1 case.
            i = demoCurrentDevice
            demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
            demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
            demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
            demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
            demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
            demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
            demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
            demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
            demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
            demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
            demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
            demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
            demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
        ElseIf frmMain.ComboBox1.Text = "Zone 2" And booLinked = False And booMirrored = True Then
            ' Mirrored Zone 2 copies the full set of thirteen values into both rows 6 and 7.
            For i = 6 To 7
                demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
                demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
                demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
                demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
                demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
                demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
                demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
                demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
                demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
                demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
                demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
                demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
                demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
            Next
        ElseIf frmMain.ComboBox1.Text = "Zone 2" And booLinked = True Then
            ' Linked Zone 2 follows the Zone 1 rule on rows 6 and 7: one column chosen by
            ' iHighlighted, whether mirrored or not.
            For i = 6 To 7
                If iHighlighted = 1 Then demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
                If iHighlighted = 2 Then demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
                If iHighlighted = 3 Then demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
                If iHighlighted = 4 Then demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
                If iHighlighted = 5 Then demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
                If iHighlighted = 6 Then demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
                If iHighlighted = 7 Then demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
                If iHighlighted = 8 Then demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
                If iHighlighted = 9 Then demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
                If iHighlighted = 10 Then demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
                If iHighlighted = 11 Then demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
                If iHighlighted = 12 Then demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
                If iHighlighted = 13 Then demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
            Next
        ElseIf frmMain.ComboBox1.Text = "Zone 3" And booMirrored = False Then
            ' Zone 3 covers the single device 8, and this branch runs, linked or not, when not
            ' mirrored. It writes all thirteen columns, unlike the linked branches of the other
            ' zones.
            i = 8
            demo8000Vals(i, ptr, 1) = SliderNet1.Location.Y
            demo8000Vals(i, ptr, 2) = SliderNet2.Location.Y
            demo8000Vals(i, ptr, 3) = SliderNet3.Location.Y
            demo8000Vals(i, ptr, 4) = SliderNet4.Location.Y
            demo8000Vals(i, ptr, 5) = SliderNet5.Location.Y
            demo8000Vals(i, ptr, 6) = SliderNet6.Location.Y
            demo8000Vals(i, ptr, 7) = SliderNet7.Location.Y
            demo8000Vals(i, ptr, 8) = SliderNet8.Location.Y
            demo8000Vals(i, ptr, 9) = SliderMaskA.Location.Y
            demo8000Vals(i, ptr, 10) = SliderMaskB.Location.Y
            demo8000Vals(i, ptr, 11) = SliderMaskC.Location.Y
            demo8000Vals(i, ptr, 12) = SliderMaskD.Location.Y
            demo8000Vals(i, ptr, 13) = SliderAnalOut.Location.Y
        End If
        ' These lines run after the branches whatever the selection, so the text boxes always show
        ' the current slider positions. That holds even when nothing was stored, as with Zone 3
        ' while booMirrored is set or an unrecognized ComboBox1 text. Each Integer Y is converted
        ' implicitly to text.
        txtDB1.Text = SliderNet1.Location.Y
        txtDB2.Text = SliderNet2.Location.Y
        txtDB3.Text = SliderNet3.Location.Y
        txtDB4.Text = SliderNet4.Location.Y
        txtDB5.Text = SliderNet5.Location.Y
        txtDB6.Text = SliderNet6.Location.Y
        txtDB7.Text = SliderNet7.Location.Y
        txtDB8.Text = SliderNet8.Location.Y
        txtDB9.Text = SliderMaskA.Location.Y
        txtDB10.Text = SliderMaskB.Location.Y
        txtDB11.Text = SliderMaskC.Location.Y
        txtDB12.Text = SliderMaskD.Location.Y
        txtDB13.Text = SliderAnalOut.Location.Y
    End Sub

End Class
