' Turns the vertical position of RectangleShape23 into a level setting, writing a number into
' txtGenLevel and a signed level label into lblLevel. The single method, maskingLevel, reads the
' shape's Location.Y and picks one of 77 fixed pairs, one per pixel row from 100 up to 24. A
' smaller Y gives a higher level. The class keeps no state of its own, so the two controls show
' the shape's position only as of the most recent call.
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as a lookup table written as an If/ElseIf chain on exact Y values. The label steps are
    ''' uneven: 10 units per pixel for Y 100 to 93, 2 units for Y 92 to 88, and 0.5 units for Y 87
    ''' to 24. Each txtGenLevel number is about 9490626 times 10^(label/20). So every 20 units down
    ''' divides it by ten: 0 gives 9490626, -20 gives 949062, -40 gives 94906.
    ''' </summary>
    Private Sub maskingLevel()
        ' Only exact matches count. If Y is above 100, below 24, or anywhere else, no branch runs
        ' and both controls keep whatever text they already had.
        If RectangleShape23.Location.Y = 100 Then
            ' The Integer literal is converted to its decimal text when assigned to Text. Here
            ' -100 scales 9490626 by 10^-5, about 94.9, which is stored as 94. This is the
            ' smallest value in the table.
            txtGenLevel.Text = 94
            lblLevel.Text = "-100"
        ElseIf RectangleShape23.Location.Y = 99 Then
            txtGenLevel.Text = 300
            lblLevel.Text = "-90"
        ElseIf RectangleShape23.Location.Y = 98 Then
            txtGenLevel.Text = 949
            lblLevel.Text = "-80"
        ElseIf RectangleShape23.Location.Y = 97 Then
            txtGenLevel.Text = 3001
            lblLevel.Text = "-70"
        ElseIf RectangleShape23.Location.Y = 96 Then
            txtGenLevel.Text = 9490
            lblLevel.Text = "-60"
        ElseIf RectangleShape23.Location.Y = 95 Then
            txtGenLevel.Text = 30011
            lblLevel.Text = "-50"
        ElseIf RectangleShape23.Location.Y = 94 Then
            txtGenLevel.Text = 94906
            lblLevel.Text = "-40"
        ElseIf RectangleShape23.Location.Y = 93 Then
            txtGenLevel.Text = 300119
            lblLevel.Text = "-30"
        ElseIf RectangleShape23.Location.Y = 92 Then
            ' From here to Y 88 each pixel is a 2-unit step, so the number grows by about 1.26 per
            ' pixel. For example, -28 gives 377828 and -20 gives 949062, which is one tenth of the
            ' 0 entry.
            txtGenLevel.Text = 377828
            lblLevel.Text = "-28"
        ElseIf RectangleShape23.Location.Y = 91 Then
            txtGenLevel.Text = 475658
            lblLevel.Text = "-26"
        ElseIf RectangleShape23.Location.Y = 90 Then
            txtGenLevel.Text = 598818
            lblLevel.Text = "-24"
        ElseIf RectangleShape23.Location.Y = 89 Then
            txtGenLevel.Text = 753867
            lblLevel.Text = "-22"
        ElseIf RectangleShape23.Location.Y = 88 Then
            txtGenLevel.Text = 949062
            lblLevel.Text = "-20"
        ElseIf RectangleShape23.Location.Y = 87 Then
            ' The fine section starts here and runs to the end of the chain at half-unit steps.
            ' Each pixel multiplies the number by about 1.059, as in 949062 at -20 rising to
            ' 1005298 at -19.5.
            txtGenLevel.Text = 1005298
            lblLevel.Text = "-19.5"
        ElseIf RectangleShape23.Location.Y = 86 Then
            txtGenLevel.Text = 1064865
            lblLevel.Text = "-19"
        ElseIf RectangleShape23.Location.Y = 85 Then
            txtGenLevel.Text = 1127963
            lblLevel.Text = "-18.5"
        ElseIf RectangleShape23.Location.Y = 84 Then
            txtGenLevel.Text = 1194799
            lblLevel.Text = "-18"
        ElseIf RectangleShape23.Location.Y = 83 Then
            txtGenLevel.Text = 1265595
            lblLevel.Text = "-17.5"
        ElseIf RectangleShape23.Location.Y = 82 Then
            txtGenLevel.Text = 1340586
            lblLevel.Text = "-17"
        ElseIf RectangleShape23.Location.Y = 81 Then
            txtGenLevel.Text = 1420021
            lblLevel.Text = "-16.5"
        ElseIf RectangleShape23.Location.Y = 80 Then
            txtGenLevel.Text = 1504162
            lblLevel.Text = "-16"
        ElseIf RectangleShape23.Location.Y = 79 Then
            txtGenLevel.Text = 1593290
            lblLevel.Text = "-15.5"
        ElseIf RectangleShape23.Location.Y = 78 Then
            txtGenLevel.Text = 1687698
            lblLevel.Text = "-15"
        ElseIf RectangleShape23.Location.Y = 77 Then
            txtGenLevel.Text = 1787700
            lblLevel.Text = "-14.5"
        ElseIf RectangleShape23.Location.Y = 76 Then
            txtGenLevel.Text = 1893628
            lblLevel.Text = "-14"
        ElseIf RectangleShape23.Location.Y = 75 Then
            txtGenLevel.Text = 2005833
            lblLevel.Text = "-13.5"
        ElseIf RectangleShape23.Location.Y = 74 Then
            txtGenLevel.Text = 2124686
            lblLevel.Text = "-13"
        ElseIf RectangleShape23.Location.Y = 73 Then
            txtGenLevel.Text = 2250582
            lblLevel.Text = "-12.5"
        ElseIf RectangleShape23.Location.Y = 72 Then
            txtGenLevel.Text = 2383937
            lblLevel.Text = "-12"
        ElseIf RectangleShape23.Location.Y = 71 Then
            txtGenLevel.Text = 2525194
            lblLevel.Text = "-11.5"
        ElseIf RectangleShape23.Location.Y = 70 Then
            txtGenLevel.Text = 2674821
            lblLevel.Text = "-11"
        ElseIf RectangleShape23.Location.Y = 69 Then
            txtGenLevel.Text = 2833315
            lblLevel.Text = "-10.5"
        ElseIf RectangleShape23.Location.Y = 68 Then
            ' At -10 the number is 3001199. That is 9490626 divided by the square root of ten, and
            ' it matches the -30 entry of 300119 scaled up by 10.
            txtGenLevel.Text = 3001199
            lblLevel.Text = "-10"
        ElseIf RectangleShape23.Location.Y = 67 Then
            txtGenLevel.Text = 3179031
            lblLevel.Text = "-9.5"
        ElseIf RectangleShape23.Location.Y = 66 Then
            txtGenLevel.Text = 3367401
            lblLevel.Text = "-9"
        ElseIf RectangleShape23.Location.Y = 65 Then
            txtGenLevel.Text = 3566932
            lblLevel.Text = "-8.5"
        ElseIf RectangleShape23.Location.Y = 64 Then
            txtGenLevel.Text = 3778286
            lblLevel.Text = "-8"
        ElseIf RectangleShape23.Location.Y = 63 Then
            txtGenLevel.Text = 4002164
            lblLevel.Text = "-7.5"
        ElseIf RectangleShape23.Location.Y = 62 Then
            txtGenLevel.Text = 4239307
            lblLevel.Text = "-7"
        ElseIf RectangleShape23.Location.Y = 61 Then
            txtGenLevel.Text = 4490501
            lblLevel.Text = "-6.5"
        ElseIf RectangleShape23.Location.Y = 60 Then
            ' At -6 the number is close to half of the 0 entry: 4756580 against 9490626. This
            ' shows the amplitude-style 20-per-decade scaling rather than 10 per decade.
            txtGenLevel.Text = 4756580
            lblLevel.Text = "-6"
        ElseIf RectangleShape23.Location.Y = 59 Then
            txtGenLevel.Text = 5038425
            lblLevel.Text = "-5.5"
        ElseIf RectangleShape23.Location.Y = 58 Then
            txtGenLevel.Text = 5336971
            lblLevel.Text = "-5"
        ElseIf RectangleShape23.Location.Y = 57 Then
            txtGenLevel.Text = 5653206
            lblLevel.Text = "-4.5"
        ElseIf RectangleShape23.Location.Y = 56 Then
            txtGenLevel.Text = 5988180
            lblLevel.Text = "-4"
        ElseIf RectangleShape23.Location.Y = 55 Then
            txtGenLevel.Text = 6343002
            lblLevel.Text = "-3.5"
        ElseIf RectangleShape23.Location.Y = 54 Then
            txtGenLevel.Text = 6718849
            lblLevel.Text = "-3"
        ElseIf RectangleShape23.Location.Y = 53 Then
            txtGenLevel.Text = 7116965
            lblLevel.Text = "-2.5"
        ElseIf RectangleShape23.Location.Y = 52 Then
            txtGenLevel.Text = 7538672
            lblLevel.Text = "-2"
        ElseIf RectangleShape23.Location.Y = 51 Then
            txtGenLevel.Text = 7985367
            lblLevel.Text = "-1.5"
        ElseIf RectangleShape23.Location.Y = 50 Then
            txtGenLevel.Text = 8458529
            lblLevel.Text = "-1"
        ElseIf RectangleShape23.Location.Y = 49 Then
            txtGenLevel.Text = 8959729
            ' The label text is written without a leading zero, so it reads "-.5". The positive
            ' half step below is shown the same way as ".5".
            lblLevel.Text = "-.5"
        ElseIf RectangleShape23.Location.Y = 48 Then
            ' Y 48 is the reference row, where the label reads 0 and the number is exactly the
            ' 9490626 that every other entry is scaled from.
            txtGenLevel.Text = 9490626
            lblLevel.Text = "0"
        ElseIf RectangleShape23.Location.Y = 47 Then
            txtGenLevel.Text = 10052981
            lblLevel.Text = ".5"
        ElseIf RectangleShape23.Location.Y = 46 Then
            txtGenLevel.Text = 10648658
            ' Above zero the same ratio holds. At +1 the number is 10648658, about 1.122 times the
            ' 0 entry. At +20 it would reach ten times that entry, but the table stops before
            ' then.
            lblLevel.Text = "1"
        ElseIf RectangleShape23.Location.Y = 45 Then
            txtGenLevel.Text = 11279630
            lblLevel.Text = "1.5"
        ElseIf RectangleShape23.Location.Y = 44 Then
            txtGenLevel.Text = 11947990
            lblLevel.Text = "2"
        ElseIf RectangleShape23.Location.Y = 43 Then
            txtGenLevel.Text = 12655953
            lblLevel.Text = "2.5"
        ElseIf RectangleShape23.Location.Y = 42 Then
            txtGenLevel.Text = 13405866
            lblLevel.Text = "3"
        ElseIf RectangleShape23.Location.Y = 41 Then
            txtGenLevel.Text = 14200213
            lblLevel.Text = "3.5"
        ElseIf RectangleShape23.Location.Y = 40 Then
            txtGenLevel.Text = 15041629
            lblLevel.Text = "4"
        ElseIf RectangleShape23.Location.Y = 39 Then
            txtGenLevel.Text = 15932901
            lblLevel.Text = "4.5"
        ElseIf RectangleShape23.Location.Y = 38 Then
            txtGenLevel.Text = 16876985
            lblLevel.Text = "5"
        ElseIf RectangleShape23.Location.Y = 37 Then
            txtGenLevel.Text = 17877009
            lblLevel.Text = "5.5"
        ElseIf RectangleShape23.Location.Y = 36 Then
            txtGenLevel.Text = 18936289
            lblLevel.Text = "6"
        ElseIf RectangleShape23.Location.Y = 35 Then
            txtGenLevel.Text = 20058335
            lblLevel.Text = "6.5"
        ElseIf RectangleShape23.Location.Y = 34 Then
            txtGenLevel.Text = 21246866
            lblLevel.Text = "7"
        ElseIf RectangleShape23.Location.Y = 33 Then
            txtGenLevel.Text = 22505822
            lblLevel.Text = "7.5"
        ElseIf RectangleShape23.Location.Y = 32 Then
            txtGenLevel.Text = 23839375
            lblLevel.Text = "8"
        ElseIf RectangleShape23.Location.Y = 31 Then
            txtGenLevel.Text = 25251947
            lblLevel.Text = "8.5"
        ElseIf RectangleShape23.Location.Y = 30 Then
            txtGenLevel.Text = 26748219
            lblLevel.Text = "9"
        ElseIf RectangleShape23.Location.Y = 29 Then
            txtGenLevel.Text = 28333151
            lblLevel.Text = "9.5"
        ElseIf RectangleShape23.Location.Y = 28 Then
            ' At +10 the number is 30011996, about ten times the -10 entry of 3001199. That
            ' matches the 20-units-per-decade rule across zero.
            txtGenLevel.Text = 30011996
            lblLevel.Text = "10"
        ElseIf RectangleShape23.Location.Y = 27 Then
            txtGenLevel.Text = 31790318
            lblLevel.Text = "10.5"
        ElseIf RectangleShape23.Location.Y = 26 Then
            txtGenLevel.Text = 33674013
            lblLevel.Text = "11"
        ElseIf RectangleShape23.Location.Y = 25 Then
            txtGenLevel.Text = 35669324
            lblLevel.Text = "11.5"
        ElseIf RectangleShape23.Location.Y = 24 Then
            ' Y 24 is the top of the table and the largest pair: label 12 and number 37782864. Any
            ' shape position higher than this leaves the previous values in place.
            txtGenLevel.Text = 37782864
            lblLevel.Text = "12"

        End If
    End Sub

End Class
