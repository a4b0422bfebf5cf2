' Computes the points of a masking-EQ response graph from the form's current state and repaints
' it. RefreshGraph first turns the vertical positions of two rectangle shapes into per-band offset
' tables: iEQHighPass for the low end and iEQLowPass for the high end. It then adds each band's
' offsets to the plot value of the level shown in that band's label, and stores the results in the
' odd elements of LineVert. The DeviceMode string and boo100Hz choose which labels are plotted and
' how the table indices line up with the plot points. rb_6RollOff picks the slope of the high-end
' shelf, and pbox_EQ is refreshed last so it draws from the updated LineVert.
Imports System.Math

Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both offset tables on every call, so it can follow any change to a label, a shape
    ''' position, the roll-off option or the mode without carrying stale band values forward. Both
    ''' tables and LineVert are form state shared with the code that draws pbox_EQ.
    ''' </summary>
    Public Sub RefreshGraph()

        'Update Low/High Cut Values
        Dim i As Integer

        ' The reset covers elements 1 to 20, and element 0 of iEQHighPass is never read below, so
        ' each branch that follows only has to set the bands it raises. In DS8000 v4 mode no
        ' branch sets any band, so the low end is always flat there.
        For i = 1 To 20
            iEQHighPass(i) = 0
        Next

        'Update High-pass Low-Shelf
        If DeviceMode = "DS8000 v4" Then
            'Do Nothing
        ElseIf boo100Hz = False Then
            ' Only exact Y positions match, so the shape is expected to sit at 27, 42, 57, 72 or
            ' 87; any other Y leaves every high-pass offset at zero. Each 15-pixel step lower adds
            ' one more raised band, tapering by 20 per band towards higher bands.
            If RectangleShape21.Location.Y = 27 Then
                ' Y 27 and Y 42 both give no offset in this mode, so the first two positions draw
                ' the same flat low end.
                iEQHighPass(1) = 0
            ElseIf RectangleShape21.Location.Y = 42 Then
                iEQHighPass(1) = 0
            ElseIf RectangleShape21.Location.Y = 57 Then
                ' At Y 57 only band 1 is raised, by 20, which is the smallest non-zero low-end
                ' shelf in this mode.
                iEQHighPass(1) = 20
            ElseIf RectangleShape21.Location.Y = 72 Then
                iEQHighPass(1) = 40
                ' Example: at Y 72 band 1 is raised by 40 and band 2 by 20, so the slope falls by
                ' 20 per band and reaches zero at band 3.
                iEQHighPass(2) = 20
            ElseIf RectangleShape21.Location.Y = 87 Then
                iEQHighPass(1) = 60
                iEQHighPass(2) = 40
                iEQHighPass(3) = 20
            End If
        Else
            ' With boo100Hz set, the same positions give one more raised band than the branch
            ' above: 20 at Y 42, up to 80, 60, 40, 20 at Y 87. Y 27 matches nothing here and so
            ' stays flat.
            If RectangleShape21.Location.Y = 42 Then
                iEQHighPass(1) = 20
            ElseIf RectangleShape21.Location.Y = 57 Then
                iEQHighPass(1) = 40
                iEQHighPass(2) = 20
            ElseIf RectangleShape21.Location.Y = 72 Then
                iEQHighPass(1) = 60
                iEQHighPass(2) = 40
                iEQHighPass(3) = 20
            ElseIf RectangleShape21.Location.Y = 87 Then
                iEQHighPass(1) = 80
                iEQHighPass(2) = 60
                iEQHighPass(3) = 40
                iEQHighPass(4) = 20
            End If
        End If

        'Update Low-Pass High-Shelf
        For i = 1 To 20
            ' Same reset for the high-end table. The loop starts at 1, so element 0 keeps whatever
            ' value it held before this call, and the DS8000 v4 branch below adds that element to
            ' its first point.
            iEQLowPass(i) = 0
        Next

        ' Checked, rb_6RollOff gives a step of 4 per band; otherwise the step is 8, so every Y
        ' position gives exactly twice the offsets of the 6 roll-off case.
        If rb_6RollOff.Checked Then
            ' Y is matched by ranges rather than exactly, so any pixel position gets a shelf.
            ' Counting range n from 0 at 27–30, band 20 is raised by 4n and each band below by 4
            ' less, down to the last band still positive. Example: Y 45 is range 4, giving band 20
            ' = 16, 19 = 12, 18 = 8, 17 = 4 and zero for bands 1 to 16. A Y below 27 matches no
            ' branch and leaves the whole table at zero.
            If RectangleShape22.Location.Y >= 27 And RectangleShape22.Location.Y <= 30 Then
                ' The top range still writes zero, so Y 27 to 30 draws no high-end shelf at all.
                iEQLowPass(20) = 0
            ElseIf RectangleShape22.Location.Y >= 31 And RectangleShape22.Location.Y <= 34 Then
                iEQLowPass(20) = 4
            ElseIf RectangleShape22.Location.Y >= 35 And RectangleShape22.Location.Y <= 38 Then
                iEQLowPass(20) = 8
                iEQLowPass(19) = 4
            ElseIf RectangleShape22.Location.Y >= 39 And RectangleShape22.Location.Y <= 42 Then
                iEQLowPass(20) = 12
                iEQLowPass(19) = 8
                iEQLowPass(18) = 4
            ElseIf RectangleShape22.Location.Y >= 43 And RectangleShape22.Location.Y <= 46 Then
                iEQLowPass(20) = 16
                iEQLowPass(19) = 12
                iEQLowPass(18) = 8
                iEQLowPass(17) = 4
            ElseIf RectangleShape22.Location.Y >= 47 And RectangleShape22.Location.Y <= 50 Then
                iEQLowPass(20) = 20
                iEQLowPass(19) = 16
                iEQLowPass(18) = 12
                iEQLowPass(17) = 8
                iEQLowPass(16) = 4
            ElseIf RectangleShape22.Location.Y >= 51 And RectangleShape22.Location.Y <= 54 Then
                iEQLowPass(20) = 24
                iEQLowPass(19) = 20
                iEQLowPass(18) = 16
                iEQLowPass(17) = 12
                iEQLowPass(16) = 8
                iEQLowPass(15) = 4
            ElseIf RectangleShape22.Location.Y >= 55 And RectangleShape22.Location.Y <= 58 Then
                iEQLowPass(20) = 28
                iEQLowPass(19) = 24
                iEQLowPass(18) = 20
                iEQLowPass(17) = 16
                iEQLowPass(16) = 12
                iEQLowPass(15) = 8
                iEQLowPass(14) = 4
            ElseIf RectangleShape22.Location.Y >= 59 And RectangleShape22.Location.Y <= 62 Then
                iEQLowPass(20) = 32
                iEQLowPass(19) = 28
                iEQLowPass(18) = 24
                iEQLowPass(17) = 20
                iEQLowPass(16) = 16
                iEQLowPass(15) = 12
                iEQLowPass(14) = 8
                iEQLowPass(13) = 4
            ElseIf RectangleShape22.Location.Y >= 63 And RectangleShape22.Location.Y <= 66 Then
                iEQLowPass(20) = 36
                iEQLowPass(19) = 32
                iEQLowPass(18) = 28
                iEQLowPass(17) = 24
                iEQLowPass(16) = 20
                iEQLowPass(15) = 16
                iEQLowPass(14) = 12
                iEQLowPass(13) = 8
                iEQLowPass(12) = 4
            ElseIf RectangleShape22.Location.Y >= 67 And RectangleShape22.Location.Y <= 70 Then
                iEQLowPass(20) = 40
                iEQLowPass(19) = 36
                iEQLowPass(18) = 32
                iEQLowPass(17) = 28
                iEQLowPass(16) = 24
                iEQLowPass(15) = 20
                iEQLowPass(14) = 16
                iEQLowPass(13) = 12
                iEQLowPass(12) = 8
                iEQLowPass(11) = 4
            ElseIf RectangleShape22.Location.Y >= 71 And RectangleShape22.Location.Y <= 74 Then
                iEQLowPass(20) = 44
                iEQLowPass(19) = 40
                iEQLowPass(18) = 36
                iEQLowPass(17) = 32
                iEQLowPass(16) = 28
                iEQLowPass(15) = 24
                iEQLowPass(14) = 20
                iEQLowPass(13) = 16
                iEQLowPass(12) = 12
                iEQLowPass(11) = 8
                iEQLowPass(10) = 4
            ElseIf RectangleShape22.Location.Y >= 75 And RectangleShape22.Location.Y <= 78 Then
                iEQLowPass(20) = 48
                iEQLowPass(19) = 44
                iEQLowPass(18) = 40
                iEQLowPass(17) = 36
                iEQLowPass(16) = 32
                iEQLowPass(15) = 28
                iEQLowPass(14) = 24
                iEQLowPass(13) = 20
                iEQLowPass(12) = 16
                iEQLowPass(11) = 12
                iEQLowPass(10) = 8
                iEQLowPass(9) = 4
            ElseIf RectangleShape22.Location.Y >= 79 And RectangleShape22.Location.Y <= 82 Then
                iEQLowPass(20) = 52
                iEQLowPass(19) = 48
                iEQLowPass(18) = 44
                iEQLowPass(17) = 40
                iEQLowPass(16) = 36
                iEQLowPass(15) = 32
                iEQLowPass(14) = 28
                iEQLowPass(13) = 24
                iEQLowPass(12) = 20
                iEQLowPass(11) = 16
                iEQLowPass(10) = 12
                iEQLowPass(9) = 8
                iEQLowPass(8) = 4
            ElseIf RectangleShape22.Location.Y >= 83 And RectangleShape22.Location.Y <= 84 Then
                iEQLowPass(20) = 56
                iEQLowPass(19) = 52
                iEQLowPass(18) = 48
                iEQLowPass(17) = 44
                iEQLowPass(16) = 40
                iEQLowPass(15) = 36
                iEQLowPass(14) = 32
                iEQLowPass(13) = 28
                iEQLowPass(12) = 24
                iEQLowPass(11) = 20
                iEQLowPass(10) = 16
                iEQLowPass(9) = 12
                iEQLowPass(8) = 8
                iEQLowPass(7) = 4
            ElseIf RectangleShape22.Location.Y >= 85 And RectangleShape22.Location.Y <= 86 Then
                iEQLowPass(20) = 60
                iEQLowPass(19) = 56
                iEQLowPass(18) = 52
                iEQLowPass(17) = 48
                iEQLowPass(16) = 44
                iEQLowPass(15) = 40
                iEQLowPass(14) = 36
                iEQLowPass(13) = 32
                iEQLowPass(12) = 28
                iEQLowPass(11) = 24
                iEQLowPass(10) = 20
                iEQLowPass(9) = 16
                iEQLowPass(8) = 12
                iEQLowPass(7) = 8
                iEQLowPass(6) = 4
            ElseIf RectangleShape22.Location.Y >= 87 Then
                iEQLowPass(20) = 64
                iEQLowPass(19) = 60
                iEQLowPass(18) = 56
                iEQLowPass(17) = 52
                iEQLowPass(16) = 48
                iEQLowPass(15) = 44
                iEQLowPass(14) = 40
                iEQLowPass(13) = 36
                iEQLowPass(12) = 32
                iEQLowPass(11) = 28
                iEQLowPass(10) = 24
                iEQLowPass(9) = 20
                iEQLowPass(8) = 16
                iEQLowPass(7) = 12
                iEQLowPass(6) = 8
                iEQLowPass(5) = 4
            End If
        Else
            ' Same Y ranges as the 6 roll-off branch but with a step of 8; for example Y 45 gives
            ' band 20 = 32, 19 = 24, 18 = 16, 17 = 8.
            If RectangleShape22.Location.Y >= 27 And RectangleShape22.Location.Y <= 30 Then
                iEQLowPass(20) = 0
            ElseIf RectangleShape22.Location.Y >= 31 And RectangleShape22.Location.Y <= 34 Then
                iEQLowPass(20) = 8
            ElseIf RectangleShape22.Location.Y >= 35 And RectangleShape22.Location.Y <= 38 Then
                iEQLowPass(20) = 16
                iEQLowPass(19) = 8
            ElseIf RectangleShape22.Location.Y >= 39 And RectangleShape22.Location.Y <= 42 Then
                iEQLowPass(20) = 24
                iEQLowPass(19) = 16
                iEQLowPass(18) = 8
            ElseIf RectangleShape22.Location.Y >= 43 And RectangleShape22.Location.Y <= 46 Then
                iEQLowPass(20) = 32
                iEQLowPass(19) = 24
                iEQLowPass(18) = 16
                iEQLowPass(17) = 8
            ElseIf RectangleShape22.Location.Y >= 47 And RectangleShape22.Location.Y <= 50 Then
                iEQLowPass(20) = 40
                iEQLowPass(19) = 32
                iEQLowPass(18) = 24
                iEQLowPass(17) = 16
                iEQLowPass(16) = 8
            ElseIf RectangleShape22.Location.Y >= 51 And RectangleShape22.Location.Y <= 54 Then
                iEQLowPass(20) = 48
                iEQLowPass(19) = 40
                iEQLowPass(18) = 32
                iEQLowPass(17) = 24
                iEQLowPass(16) = 16
                iEQLowPass(15) = 8
            ElseIf RectangleShape22.Location.Y >= 55 And RectangleShape22.Location.Y <= 58 Then
                iEQLowPass(20) = 56
                iEQLowPass(19) = 48
                iEQLowPass(18) = 40
                iEQLowPass(17) = 32
                iEQLowPass(16) = 24
                iEQLowPass(15) = 16
                iEQLowPass(14) = 8
            ElseIf RectangleShape22.Location.Y >= 59 And RectangleShape22.Location.Y <= 62 Then
                iEQLowPass(20) = 64
                iEQLowPass(19) = 56
                iEQLowPass(18) = 48
                iEQLowPass(17) = 40
                iEQLowPass(16) = 32
                iEQLowPass(15) = 24
                iEQLowPass(14) = 16
                iEQLowPass(13) = 8
            ElseIf RectangleShape22.Location.Y >= 63 And RectangleShape22.Location.Y <= 66 Then
                iEQLowPass(20) = 72
                iEQLowPass(19) = 64
                iEQLowPass(18) = 56
                iEQLowPass(17) = 48
                iEQLowPass(16) = 40
                iEQLowPass(15) = 32
                iEQLowPass(14) = 24
                iEQLowPass(13) = 16
                iEQLowPass(12) = 8
            ElseIf RectangleShape22.Location.Y >= 67 And RectangleShape22.Location.Y <= 70 Then
                iEQLowPass(20) = 80
                iEQLowPass(19) = 72
                iEQLowPass(18) = 64
                iEQLowPass(17) = 56
                iEQLowPass(16) = 48
                iEQLowPass(15) = 40
                iEQLowPass(14) = 32
                iEQLowPass(13) = 24
                iEQLowPass(12) = 16
                iEQLowPass(11) = 8
            ElseIf RectangleShape22.Location.Y >= 71 And RectangleShape22.Location.Y <= 74 Then
                iEQLowPass(20) = 88
                iEQLowPass(19) = 80
                iEQLowPass(18) = 72
                iEQLowPass(17) = 64
                iEQLowPass(16) = 56
                iEQLowPass(15) = 48
                iEQLowPass(14) = 40
                iEQLowPass(13) = 32
                iEQLowPass(12) = 24
                iEQLowPass(11) = 16
                iEQLowPass(10) = 8
            ElseIf RectangleShape22.Location.Y >= 75 And RectangleShape22.Location.Y <= 78 Then
                iEQLowPass(20) = 96
                iEQLowPass(19) = 88
                iEQLowPass(18) = 80
                iEQLowPass(17) = 72
                iEQLowPass(16) = 64
                iEQLowPass(15) = 56
                iEQLowPass(14) = 48
                iEQLowPass(13) = 40
                iEQLowPass(12) = 32
                iEQLowPass(11) = 24
                iEQLowPass(10) = 16
                iEQLowPass(9) = 8
            ElseIf RectangleShape22.Location.Y >= 79 And RectangleShape22.Location.Y <= 82 Then
                iEQLowPass(20) = 104
                iEQLowPass(19) = 96
                iEQLowPass(18) = 88
                iEQLowPass(17) = 80
                iEQLowPass(16) = 72
                iEQLowPass(15) = 64
                iEQLowPass(14) = 56
                iEQLowPass(13) = 48
                iEQLowPass(12) = 40
                iEQLowPass(11) = 32
                iEQLowPass(10) = 24
                iEQLowPass(9) = 16
                iEQLowPass(8) = 8
            ElseIf RectangleShape22.Location.Y >= 83 And RectangleShape22.Location.Y <= 84 Then
                iEQLowPass(20) = 112
                iEQLowPass(19) = 104
                iEQLowPass(18) = 96
                iEQLowPass(17) = 88
                iEQLowPass(16) = 80
                iEQLowPass(15) = 72
                iEQLowPass(14) = 64
                iEQLowPass(13) = 56
                iEQLowPass(12) = 48
                iEQLowPass(11) = 40
                iEQLowPass(10) = 32
                iEQLowPass(9) = 24
                iEQLowPass(8) = 16
                iEQLowPass(7) = 8
            ElseIf RectangleShape22.Location.Y >= 85 And RectangleShape22.Location.Y <= 86 Then
                iEQLowPass(20) = 120
                iEQLowPass(19) = 112
                iEQLowPass(18) = 104
                iEQLowPass(17) = 96
                iEQLowPass(16) = 88
                iEQLowPass(15) = 80
                iEQLowPass(14) = 72
                iEQLowPass(13) = 64
                iEQLowPass(12) = 56
                iEQLowPass(11) = 48
                iEQLowPass(10) = 40
                iEQLowPass(9) = 32
                iEQLowPass(8) = 24
                iEQLowPass(7) = 16
                iEQLowPass(6) = 8
            ElseIf RectangleShape22.Location.Y >= 87 Then
                ' The deepest 8-step shelf peaks at 128 on band 20 and reaches 8 at band 5.
                iEQLowPass(20) = 128
                iEQLowPass(19) = 120
                iEQLowPass(18) = 112
                iEQLowPass(17) = 104
                iEQLowPass(16) = 96
                iEQLowPass(15) = 88
                iEQLowPass(14) = 80
                iEQLowPass(13) = 72
                iEQLowPass(12) = 64
                iEQLowPass(11) = 56
                iEQLowPass(10) = 48
                iEQLowPass(9) = 40
                iEQLowPass(8) = 32
                iEQLowPass(7) = 24
                iEQLowPass(6) = 16
                iEQLowPass(5) = 8
            End If
        End If

        ' Each plotted point is dBtoPlot of the number read from a band label by Val, plus that
        ' band's low-end and high-end offsets. Val takes the leading numeric part of the text and
        ' gives 0 when there is none, so a blank label plots as 0 dB plus offsets. Only odd
        ' LineVert elements are written here.
        If DeviceMode = "DS8000 v4" Then
            ' In DS8000 v4 mode 21 points are plotted, from the 100 label to 10k, at LineVert 1 to
            ' 41. The 100 point takes iEQLowPass(0) and iEQHighPass(1), and the 125 point also
            ' uses iEQHighPass(1); from 160 on, both table indices are equal. The high-pass values
            ' are all zero in this mode, since no branch above set them.
            LineVert(1) = dBtoPlot(Val(lbl100.Text)) + iEQLowPass(0) + iEQHighPass(1)
            LineVert(3) = dBtoPlot(Val(lbl125.Text)) + iEQLowPass(1) + iEQHighPass(1)
            LineVert(5) = dBtoPlot(Val(lbl160.Text)) + iEQLowPass(2) + iEQHighPass(2)
            LineVert(7) = dBtoPlot(Val(lbl200.Text)) + iEQLowPass(3) + iEQHighPass(3)
            LineVert(9) = dBtoPlot(Val(lbl250.Text)) + iEQLowPass(4) + iEQHighPass(4)
            LineVert(11) = dBtoPlot(Val(lbl315.Text)) + iEQLowPass(5) + iEQHighPass(5)
            LineVert(13) = dBtoPlot(Val(lbl400.Text)) + iEQLowPass(6) + iEQHighPass(6)
            LineVert(15) = dBtoPlot(Val(lbl500.Text)) + iEQLowPass(7) + iEQHighPass(7)
            LineVert(17) = dBtoPlot(Val(lbl630.Text)) + iEQLowPass(8) + iEQHighPass(8)
            LineVert(19) = dBtoPlot(Val(lbl800.Text)) + iEQLowPass(9) + iEQHighPass(9)
            LineVert(21) = dBtoPlot(Val(lbl1k.Text)) + iEQLowPass(10) + iEQHighPass(10)
            LineVert(23) = dBtoPlot(Val(lbl1250.Text)) + iEQLowPass(11) + iEQHighPass(11)
            LineVert(25) = dBtoPlot(Val(lbl1600.Text)) + iEQLowPass(12) + iEQHighPass(12)
            LineVert(27) = dBtoPlot(Val(lbl2k.Text)) + iEQLowPass(13) + iEQHighPass(13)
            LineVert(29) = dBtoPlot(Val(lbl2500.Text)) + iEQLowPass(14) + iEQHighPass(14)
            LineVert(31) = dBtoPlot(Val(lbl3150.Text)) + iEQLowPass(15) + iEQHighPass(15)
            LineVert(33) = dBtoPlot(Val(lbl4k.Text)) + iEQLowPass(16) + iEQHighPass(16)
            LineVert(35) = dBtoPlot(Val(lbl5k.Text)) + iEQLowPass(17) + iEQHighPass(17)
            LineVert(37) = dBtoPlot(Val(lbl6300.Text)) + iEQLowPass(18) + iEQHighPass(18)
            LineVert(39) = dBtoPlot(Val(lbl8k.Text)) + iEQLowPass(19) + iEQHighPass(19)
            ' The 10k point lands in LineVert(41), so this mode writes one point more than the
            ' other two.
            LineVert(41) = dBtoPlot(Val(lbl10k.Text)) + iEQLowPass(20) + iEQHighPass(20)
        ElseIf boo100Hz = False Then
            ' Without the 100 Hz band, 20 points run from the 125 label to 10k at LineVert 1 to
            ' 39. Point k uses index k of both tables, so high-pass band 1 shapes the 125 point
            ' and low-pass band 20 shapes the 10k point.
            LineVert(1) = dBtoPlot(Val(lbl125.Text)) + iEQLowPass(1) + iEQHighPass(1)
            LineVert(3) = dBtoPlot(Val(lbl160.Text)) + iEQLowPass(2) + iEQHighPass(2)
            LineVert(5) = dBtoPlot(Val(lbl200.Text)) + iEQLowPass(3) + iEQHighPass(3)
            LineVert(7) = dBtoPlot(Val(lbl250.Text)) + iEQLowPass(4) + iEQHighPass(4)
            LineVert(9) = dBtoPlot(Val(lbl315.Text)) + iEQLowPass(5) + iEQHighPass(5)
            LineVert(11) = dBtoPlot(Val(lbl400.Text)) + iEQLowPass(6) + iEQHighPass(6)
            LineVert(13) = dBtoPlot(Val(lbl500.Text)) + iEQLowPass(7) + iEQHighPass(7)
            LineVert(15) = dBtoPlot(Val(lbl630.Text)) + iEQLowPass(8) + iEQHighPass(8)
            LineVert(17) = dBtoPlot(Val(lbl800.Text)) + iEQLowPass(9) + iEQHighPass(9)
            LineVert(19) = dBtoPlot(Val(lbl1k.Text)) + iEQLowPass(10) + iEQHighPass(10)
            LineVert(21) = dBtoPlot(Val(lbl1250.Text)) + iEQLowPass(11) + iEQHighPass(11)
            LineVert(23) = dBtoPlot(Val(lbl1600.Text)) + iEQLowPass(12) + iEQHighPass(12)
            LineVert(25) = dBtoPlot(Val(lbl2k.Text)) + iEQLowPass(13) + iEQHighPass(13)
            LineVert(27) = dBtoPlot(Val(lbl2500.Text)) + iEQLowPass(14) + iEQHighPass(14)
            LineVert(29) = dBtoPlot(Val(lbl3150.Text)) + iEQLowPass(15) + iEQHighPass(15)
            LineVert(31) = dBtoPlot(Val(lbl4k.Text)) + iEQLowPass(16) + iEQHighPass(16)
            LineVert(33) = dBtoPlot(Val(lbl5k.Text)) + iEQLowPass(17) + iEQHighPass(17)
            LineVert(35) = dBtoPlot(Val(lbl6300.Text)) + iEQLowPass(18) + iEQHighPass(18)
            LineVert(37) = dBtoPlot(Val(lbl8k.Text)) + iEQLowPass(19) + iEQHighPass(19)
            LineVert(39) = dBtoPlot(Val(lbl10k.Text)) + iEQLowPass(20) + iEQHighPass(20)
        Else
            ' With boo100Hz the 20 points run from 100 to 8k instead. Each label reads the
            ' high-pass band one above the one it reads when boo100Hz is false, so iEQHighPass(1)
            ' lands on the 100 point and the extra raised band set above reaches one label
            ' further. This first point gets no high-end offset.
            LineVert(1) = dBtoPlot(Val(lbl100.Text)) + iEQHighPass(1)
            ' The 125 and 160 points both read iEQLowPass(2), and from 160 on the low-pass index
            ' lags the point number by one. iEQLowPass(1) and iEQLowPass(20) are never read in
            ' this mode, so the shelf's top band on screen is band 19, on the 8k point.
            LineVert(3) = dBtoPlot(Val(lbl125.Text)) + iEQLowPass(2) + iEQHighPass(2)
            LineVert(5) = dBtoPlot(Val(lbl160.Text)) + iEQLowPass(2) + iEQHighPass(3)
            LineVert(7) = dBtoPlot(Val(lbl200.Text)) + iEQLowPass(3) + iEQHighPass(4)
            LineVert(9) = dBtoPlot(Val(lbl250.Text)) + iEQLowPass(4) + iEQHighPass(5)
            LineVert(11) = dBtoPlot(Val(lbl315.Text)) + iEQLowPass(5) + iEQHighPass(6)
            LineVert(13) = dBtoPlot(Val(lbl400.Text)) + iEQLowPass(6) + iEQHighPass(7)
            LineVert(15) = dBtoPlot(Val(lbl500.Text)) + iEQLowPass(7) + iEQHighPass(8)
            LineVert(17) = dBtoPlot(Val(lbl630.Text)) + iEQLowPass(8) + iEQHighPass(9)
            LineVert(19) = dBtoPlot(Val(lbl800.Text)) + iEQLowPass(9) + iEQHighPass(10)
            LineVert(21) = dBtoPlot(Val(lbl1k.Text)) + iEQLowPass(10) + iEQHighPass(11)
            LineVert(23) = dBtoPlot(Val(lbl1250.Text)) + iEQLowPass(11) + iEQHighPass(12)
            LineVert(25) = dBtoPlot(Val(lbl1600.Text)) + iEQLowPass(12) + iEQHighPass(13)
            LineVert(27) = dBtoPlot(Val(lbl2k.Text)) + iEQLowPass(13) + iEQHighPass(14)
            LineVert(29) = dBtoPlot(Val(lbl2500.Text)) + iEQLowPass(14) + iEQHighPass(15)
            LineVert(31) = dBtoPlot(Val(lbl3150.Text)) + iEQLowPass(15) + iEQHighPass(16)
            LineVert(33) = dBtoPlot(Val(lbl4k.Text)) + iEQLowPass(16) + iEQHighPass(17)
            LineVert(35) = dBtoPlot(Val(lbl5k.Text)) + iEQLowPass(17) + iEQHighPass(18)
            LineVert(37) = dBtoPlot(Val(lbl6300.Text)) + iEQLowPass(18) + iEQHighPass(19)
            ' The 10k label is not plotted in this mode, so LineVert(39) is the last point
            ' written. After the branches, pbox_EQ.Refresh invalidates and repaints the picture
            ' box at once, so the new LineVert values are drawn before the method returns.
            LineVert(39) = dBtoPlot(Val(lbl8k.Text)) + iEQLowPass(19) + iEQHighPass(20)
        End If

        'Refresh the Graph
        pbox_EQ.Refresh()

    End Sub

End Class
