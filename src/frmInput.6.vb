Option Strict Off
Option Explicit On
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps an equalizer register value to a slider position from 1 to 31, one position per whole
    ''' dB, so position = dB + 19. Position 1 is -18 dB and position 31 is +12 dB. Only exact
    ''' matches count, so half-dB values have no position of their own.
    ''' </summary>
    Private Function Val2Pos(ByVal ltmpValue As Long) As Integer
        Dim sngReturn As Integer

        ' Zero lies outside the 1 to 31 range of real positions, so it serves as the "no match"
        ' marker that the range check after the table turns into 1.
        sngReturn = 0

        ' These are separate Ifs rather than ElseIf, so all 31 are tested on every call. Since the
        ' values are distinct, at most one of them assigns.
        If ltmpValue = 67588043 Then sngReturn = 1
        ' Each position p here matches the Eq_ValtodB entry labelled p - 19, so a value added or
        ' changed in one table needs the same change in the other. For example, 75835031 gives
        ' position 2 here and "-17" there.
        If ltmpValue = 75835031 Then sngReturn = 2
        If ltmpValue = 85088305 Then sngReturn = 3
        If ltmpValue = 95470648 Then sngReturn = 4
        If ltmpValue = 107119829 Then sngReturn = 5
        If ltmpValue = 120190425 Then sngReturn = 6
        If ltmpValue = 134855875 Then sngReturn = 7
        If ltmpValue = 151310781 Then sngReturn = 8
        If ltmpValue = 169773489 Then sngReturn = 9
        ' Position 10 is -9 dB: 536870912 × 10^(-9/20) ≈ 536870912 × 0.3548 ≈ 190488987.
        If ltmpValue = 190488987 Then sngReturn = 10
        If ltmpValue = 213732159 Then sngReturn = 11
        If ltmpValue = 239811427 Then sngReturn = 12
        If ltmpValue = 269072847 Then sngReturn = 13
        If ltmpValue = 301904700 Then sngReturn = 14
        If ltmpValue = 338742644 Then sngReturn = 15
        If ltmpValue = 380075498 Then sngReturn = 16
        If ltmpValue = 426451723 Then sngReturn = 17
        ' Position 18 is -1 dB, the last entry below 2^29: 478486703 / 536870912 ≈ 0.8913, which
        ' is 10^(-1/20).
        If ltmpValue = 478486703 Then sngReturn = 18
        ' 536870912 is 2^29, the value labelled 0 dB by Eq_ValtodB. It sits at position 19.
        If ltmpValue = 536870912 Then sngReturn = 19
        ' From here the values lie above 2^29. Each whole-dB step multiplies the previous value by
        ' about 1.122 (10^(1/20)), for example 536870912 × 1.122 ≈ 602379070.
        If ltmpValue = 602379070 Then sngReturn = 20
        If ltmpValue = 675880433 Then sngReturn = 21
        If ltmpValue = 758350319 Then sngReturn = 22
        If ltmpValue = 850883053 Then sngReturn = 23
        If ltmpValue = 954706488 Then sngReturn = 24
        ' Position 25 is +6 dB. That is about 1.995 times 2^29, so +6 dB roughly doubles the
        ' value.
        If ltmpValue = 1071198298 Then sngReturn = 25
        If ltmpValue = 1201904259 Then sngReturn = 26
        If ltmpValue = 1348558759 Then sngReturn = 27
        If ltmpValue = 1513107814 Then sngReturn = 28
        If ltmpValue = 1697734891 Then sngReturn = 29
        If ltmpValue = 1904889878 Then sngReturn = 30
        ' 2137321597 is the largest value in the table and still fits a 32-bit signed integer,
        ' even though the parameter is a 64-bit Long.
        If ltmpValue = 2137321597 Then sngReturn = 31

        ' Every value not in the table ends up here and reports position 1, the same as a real -18
        ' dB. That includes 0 and the half-dB values that Eq_ValtodB recognises, such as 71592886
        ' for -17.5 dB.
        If sngReturn < 1 Then sngReturn = 1

        ' The result is always between 1 and 31 inclusive, because every match assigns 1 to 31 and
        ' a miss is raised to 1.
        Return sngReturn

    End Function
    ''' <summary>
    ''' Turns an equalizer register value into a dB label from "-18" to "12" in 0.5 dB steps, with
    ''' no " dB" suffix and no trailing ".0". Each value is about 536870912 × 10^(dB/20). For
    ''' example, 6 dB gives 536870912 × 1.9953 ≈ 1071198298, and -18 dB gives 536870912 × 0.12589 ≈
    ''' 67588043.
    ''' </summary>
    Public Function Eq_ValtodB(ByVal ltmpValue As Long) As String
        ' Every branch below assigns a string literal, so no number formatting or culture setting
        ' affects the label.
        Dim strReturn As String

        ' The default "0" is also the label for 536870912, so an unrecognised value is shown as 0
        ' dB and cannot be told apart from it.
        strReturn = "0"

        ' The entries run upward from -18 dB in 0.5 dB steps, 61 values in all. Counting from this
        ' one, the odd entries are the whole-dB values that Val2Pos also maps.
        If ltmpValue = 67588043 Then strReturn = "-18"
        ' Each half step multiplies the value by about 1.0593, which is 10^(0.5/20): 67588043 ×
        ' 1.0593 ≈ 71592886.
        If ltmpValue = 71592886 Then strReturn = "-17.5"
        If ltmpValue = 75835031 Then strReturn = "-17"
        If ltmpValue = 80328540 Then strReturn = "-16.5"
        If ltmpValue = 85088305 Then strReturn = "-16"
        If ltmpValue = 90130104 Then strReturn = "-15.5"
        If ltmpValue = 95470648 Then strReturn = "-15"
        If ltmpValue = 101127640 Then strReturn = "-14.5"
        If ltmpValue = 107119829 Then strReturn = "-14"
        If ltmpValue = 113467078 Then strReturn = "-13.5"
        If ltmpValue = 120190425 Then strReturn = "-13"
        If ltmpValue = 127312156 Then strReturn = "-12.5"
        If ltmpValue = 134855875 Then strReturn = "-12"
        If ltmpValue = 142846588 Then strReturn = "-11.5"
        If ltmpValue = 151310781 Then strReturn = "-11"
        If ltmpValue = 160276508 Then strReturn = "-10.5"
        If ltmpValue = 169773489 Then strReturn = "-10"
        If ltmpValue = 179833200 Then strReturn = "-9.5"
        If ltmpValue = 190488987 Then strReturn = "-9"
        If ltmpValue = 201776170 Then strReturn = "-8.5"
        If ltmpValue = 213732159 Then strReturn = "-8"
        If ltmpValue = 226395586 Then strReturn = "-7.5"
        If ltmpValue = 239811427 Then strReturn = "-7"
        If ltmpValue = 254021147 Then strReturn = "-6.5"
        ' -6 dB comes to roughly half of 2^29: 269072847 / 536870912 ≈ 0.5012.
        If ltmpValue = 269072847 Then strReturn = "-6"
        If ltmpValue = 285016415 Then strReturn = "-5.5"
        If ltmpValue = 301904700 Then strReturn = "-5"
        If ltmpValue = 319793678 Then strReturn = "-4.5"
        If ltmpValue = 338742644 Then strReturn = "-4"
        If ltmpValue = 358814408 Then strReturn = "-3.5"
        If ltmpValue = 380075498 Then strReturn = "-3"
        If ltmpValue = 402596388 Then strReturn = "-2.5"
        If ltmpValue = 426451723 Then strReturn = "-2"
        If ltmpValue = 451720577 Then strReturn = "-1.5"
        If ltmpValue = 478486703 Then strReturn = "-1"
        ' -0.5 dB: 536870912 × 0.94406 ≈ 506838823.
        If ltmpValue = 506838823 Then strReturn = "-0.5"
        If ltmpValue = 536870912 Then strReturn = "0"
        ' Positive labels carry no plus sign, so "0.5" and "-0.5" differ only by the leading
        ' minus.
        If ltmpValue = 568682513 Then strReturn = "0.5"
        If ltmpValue = 602379070 Then strReturn = "1"
        If ltmpValue = 638072274 Then strReturn = "1.5"
        If ltmpValue = 675880433 Then strReturn = "2"
        If ltmpValue = 715928867 Then strReturn = "2.5"
        If ltmpValue = 758350319 Then strReturn = "3"
        If ltmpValue = 803285401 Then strReturn = "3.5"
        If ltmpValue = 850883053 Then strReturn = "4"
        If ltmpValue = 901301044 Then strReturn = "4.5"
        If ltmpValue = 954706488 Then strReturn = "5"
        If ltmpValue = 1011276404 Then strReturn = "5.5"
        If ltmpValue = 1071198298 Then strReturn = "6"
        If ltmpValue = 1134670788 Then strReturn = "6.5"
        If ltmpValue = 1201904259 Then strReturn = "7"
        If ltmpValue = 1273121564 Then strReturn = "7.5"
        ' The same ratio of about 1.122 per whole dB holds at the top of the range: 1201904259 ×
        ' 1.122 ≈ 1348558759.
        If ltmpValue = 1348558759 Then strReturn = "8"
        If ltmpValue = 1428465889 Then strReturn = "8.5"
        If ltmpValue = 1513107814 Then strReturn = "9"
        If ltmpValue = 1602765089 Then strReturn = "9.5"
        If ltmpValue = 1697734891 Then strReturn = "10"
        If ltmpValue = 1798332008 Then strReturn = "10.5"
        If ltmpValue = 1904889878 Then strReturn = "11"
        If ltmpValue = 2017761700 Then strReturn = "11.5"
        ' 2137321597 is just under Int32.MaxValue (2147483647). A 12.5 dB step would come to about
        ' 2264 million, which is beyond the 32-bit signed range.
        If ltmpValue = 2137321597 Then strReturn = "12"

        ' The label carries no unit. The threshold labels that ThresholdPos2Val writes end in "
        ' dB" and show one decimal place.
        Return strReturn
    End Function

    ''' <summary>
    ''' Maps slider positions 1 to 87 onto -20.0 to +23.0 dB in 0.5 dB steps, so dB = (position -
    ''' 41) / 2. It returns dB × 8388608 (2^23). For example, position 1 gives -20 × 8388608 =
    ''' -167772160 and position 87 gives 23 × 8388608 = 192937984. As a side effect it writes the
    ''' matching label into txtThreshHold.
    ''' </summary>
    Private Function ThresholdPos2Val(ByVal ltmpValue As Integer) As Long
        ' The return type is Long, but every valid result fits in 32 bits. The extremes are
        ' -167772160 and 192937984, both well within ±2147483647.
        Dim sngReturn As Long

        ' This is an ElseIf chain, so testing stops at the first match. A high position is
        ' compared against every lower position first.
        If ltmpValue = 1 Then
            ' Both operands are Integer literals, so the product is computed as an Integer and
            ' then widened to Long. No whole-dB branch overflows Int32, since the largest product
            ' is 23 × 8388608.
            sngReturn = -20 * 8388608
            ' Each valid branch sets the label and the value together, so the text box shows the
            ' level that the returned number encodes.
            txtThreshHold.Text = "-20.0 dB"
        ElseIf ltmpValue = 2 Then
            ' With Option Strict Off, the Double product is converted to Long implicitly. Half
            ' steps stay exact because 0.5 × 8388608 = 4194304.
            sngReturn = -19.5 * 8388608
            txtThreshHold.Text = "-19.5 dB"
        ElseIf ltmpValue = 3 Then
            sngReturn = -19 * 8388608
            txtThreshHold.Text = "-19.0 dB"
        ElseIf ltmpValue = 4 Then
            sngReturn = -18.5 * 8388608
            txtThreshHold.Text = "-18.5 dB"
        ElseIf ltmpValue = 5 Then
            ' Position 5 is -18 dB: (5 - 41) / 2 = -18, giving -18 × 8388608 = -150994944.
            sngReturn = -18 * 8388608
            txtThreshHold.Text = "-18.0 dB"
        ElseIf ltmpValue = 6 Then
            sngReturn = -17.5 * 8388608
            txtThreshHold.Text = "-17.5 dB"
        ElseIf ltmpValue = 7 Then
            sngReturn = -17 * 8388608
            txtThreshHold.Text = "-17.0 dB"
        ElseIf ltmpValue = 8 Then
            sngReturn = -16.5 * 8388608
            txtThreshHold.Text = "-16.5 dB"
        ElseIf ltmpValue = 9 Then
            sngReturn = -16 * 8388608
            txtThreshHold.Text = "-16.0 dB"
        ElseIf ltmpValue = 10 Then
            sngReturn = -15.5 * 8388608
            txtThreshHold.Text = "-15.5 dB"
        ElseIf ltmpValue = 11 Then
            sngReturn = -15 * 8388608
            txtThreshHold.Text = "-15.0 dB"
        ElseIf ltmpValue = 12 Then
            ' Position 12 is -14.5 dB: (12 - 41) / 2 = -14.5. The Double product -121634816
            ' converts to Long without rounding.
            sngReturn = -14.5 * 8388608
            txtThreshHold.Text = "-14.5 dB"
        ElseIf ltmpValue = 13 Then
            sngReturn = -14 * 8388608
            txtThreshHold.Text = "-14.0 dB"
        ElseIf ltmpValue = 14 Then
            sngReturn = -13.5 * 8388608
            txtThreshHold.Text = "-13.5 dB"
        ElseIf ltmpValue = 15 Then
            sngReturn = -13 * 8388608
            txtThreshHold.Text = "-13.0 dB"
        ElseIf ltmpValue = 16 Then
            sngReturn = -12.5 * 8388608
            txtThreshHold.Text = "-12.5 dB"
        ElseIf ltmpValue = 17 Then
            sngReturn = -12 * 8388608
            txtThreshHold.Text = "-12.0 dB"
        ElseIf ltmpValue = 18 Then
            sngReturn = -11.5 * 8388608
            txtThreshHold.Text = "-11.5 dB"
        ElseIf ltmpValue = 19 Then
            sngReturn = -11 * 8388608
            txtThreshHold.Text = "-11.0 dB"
        ElseIf ltmpValue = 20 Then
            sngReturn = -10.5 * 8388608
            txtThreshHold.Text = "-10.5 dB"
        ElseIf ltmpValue = 21 Then
            ' Position 21 is -10 dB, so the value is -83886080. Every 20 positions move the level
            ' by 10 dB.
            sngReturn = -10 * 8388608
            txtThreshHold.Text = "-10.0 dB"
        ElseIf ltmpValue = 22 Then
            sngReturn = -9.5 * 8388608
            txtThreshHold.Text = "-9.5 dB"
        ElseIf ltmpValue = 23 Then
            sngReturn = -9 * 8388608
            txtThreshHold.Text = "-9.0 dB"
        ElseIf ltmpValue = 24 Then
            sngReturn = -8.5 * 8388608
            txtThreshHold.Text = "-8.5 dB"
        ElseIf ltmpValue = 25 Then
            sngReturn = -8 * 8388608
            txtThreshHold.Text = "-8.0 dB"
        ElseIf ltmpValue = 26 Then
            sngReturn = -7.5 * 8388608
            txtThreshHold.Text = "-7.5 dB"
        ElseIf ltmpValue = 27 Then
            sngReturn = -7 * 8388608
            txtThreshHold.Text = "-7.0 dB"
        ElseIf ltmpValue = 28 Then
            sngReturn = -6.5 * 8388608
            txtThreshHold.Text = "-6.5 dB"
        ElseIf ltmpValue = 29 Then
            sngReturn = -6 * 8388608
            txtThreshHold.Text = "-6.0 dB"
        ElseIf ltmpValue = 30 Then
            sngReturn = -5.5 * 8388608
            txtThreshHold.Text = "-5.5 dB"
        ElseIf ltmpValue = 31 Then
            sngReturn = -5 * 8388608
            txtThreshHold.Text = "-5.0 dB"
        ElseIf ltmpValue = 32 Then
            sngReturn = -4.5 * 8388608
            txtThreshHold.Text = "-4.5 dB"
        ElseIf ltmpValue = 33 Then
            sngReturn = -4 * 8388608
            txtThreshHold.Text = "-4.0 dB"
        ElseIf ltmpValue = 34 Then
            sngReturn = -3.5 * 8388608
            txtThreshHold.Text = "-3.5 dB"
        ElseIf ltmpValue = 35 Then
            sngReturn = -3 * 8388608
            txtThreshHold.Text = "-3.0 dB"
        ElseIf ltmpValue = 36 Then
            sngReturn = -2.5 * 8388608
            txtThreshHold.Text = "-2.5 dB"
        ElseIf ltmpValue = 37 Then
            sngReturn = -2 * 8388608
            txtThreshHold.Text = "-2.0 dB"
        ElseIf ltmpValue = 38 Then
            sngReturn = -1.5 * 8388608
            ' Position 38 is -1.5 dB. The Double literal makes this a Double multiply, and the
            ' result is exactly -12582912.
            txtThreshHold.Text = "-1.5 dB"
        ElseIf ltmpValue = 39 Then
            sngReturn = -1 * 8388608
            txtThreshHold.Text = "-1.0 dB"
        ElseIf ltmpValue = 40 Then
            sngReturn = -0.5 * 8388608
            txtThreshHold.Text = "-0.5 dB"
        ElseIf ltmpValue = 41 Then
            ' Position 41 is the zero point, with 40 positions below it and 46 above. The range is
            ' therefore not centred: it runs from -20 dB at the bottom to +23 dB at the top.
            sngReturn = 0
            ' This label reads "0 dB", while every other label carries one decimal place.
            txtThreshHold.Text = "0 dB"
        ElseIf ltmpValue = 42 Then
            ' The products are positive from here on. 0.5 × 8388608 = 4194304 is the change in the
            ' returned value for each slider step.
            sngReturn = 0.5 * 8388608
            txtThreshHold.Text = "0.5 dB"
        ElseIf ltmpValue = 43 Then
            sngReturn = 1 * 8388608
            txtThreshHold.Text = "1.0 dB"
        ElseIf ltmpValue = 44 Then
            sngReturn = 1.5 * 8388608
            txtThreshHold.Text = "1.5 dB"
        ElseIf ltmpValue = 45 Then
            sngReturn = 2 * 8388608
            txtThreshHold.Text = "2.0 dB"
        ElseIf ltmpValue = 46 Then
            sngReturn = 2.5 * 8388608
            txtThreshHold.Text = "2.5 dB"
        ElseIf ltmpValue = 47 Then
            sngReturn = 3 * 8388608
            txtThreshHold.Text = "3.0 dB"
        ElseIf ltmpValue = 48 Then
            sngReturn = 3.5 * 8388608
            txtThreshHold.Text = "3.5 dB"
        ElseIf ltmpValue = 49 Then
            sngReturn = 4 * 8388608
            txtThreshHold.Text = "4.0 dB"
        ElseIf ltmpValue = 50 Then
            sngReturn = 4.5 * 8388608
            txtThreshHold.Text = "4.5 dB"
        ElseIf ltmpValue = 51 Then
            sngReturn = 5 * 8388608
            txtThreshHold.Text = "5.0 dB"
        ElseIf ltmpValue = 52 Then
            sngReturn = 5.5 * 8388608
            txtThreshHold.Text = "5.5 dB"
        ElseIf ltmpValue = 53 Then
            sngReturn = 6 * 8388608
            txtThreshHold.Text = "6.0 dB"
        ElseIf ltmpValue = 54 Then
            sngReturn = 6.5 * 8388608
            txtThreshHold.Text = "6.5 dB"
        ElseIf ltmpValue = 55 Then
            sngReturn = 7 * 8388608
            txtThreshHold.Text = "7.0 dB"
        ElseIf ltmpValue = 56 Then
            sngReturn = 7.5 * 8388608
            txtThreshHold.Text = "7.5 dB"
        ElseIf ltmpValue = 57 Then
            sngReturn = 8 * 8388608
            txtThreshHold.Text = "8.0 dB"
        ElseIf ltmpValue = 58 Then
            sngReturn = 8.5 * 8388608
            txtThreshHold.Text = "8.5 dB"
        ElseIf ltmpValue = 59 Then
            sngReturn = 9 * 8388608
            txtThreshHold.Text = "9.0 dB"
        ElseIf ltmpValue = 60 Then
            sngReturn = 9.5 * 8388608
            txtThreshHold.Text = "9.5 dB"
        ElseIf ltmpValue = 61 Then
            ' Position 61 is 10 dB: (61 - 41) / 2 = 10, so the value is 83886080, the negative of
            ' position 21's.
            sngReturn = 10 * 8388608
            txtThreshHold.Text = "10.0 dB"
        ElseIf ltmpValue = 62 Then
            sngReturn = 10.5 * 8388608
            txtThreshHold.Text = "10.5 dB"
        ElseIf ltmpValue = 63 Then
            sngReturn = 11 * 8388608
            txtThreshHold.Text = "11.0 dB"
        ElseIf ltmpValue = 64 Then
            sngReturn = 11.5 * 8388608
            txtThreshHold.Text = "11.5 dB"
        ElseIf ltmpValue = 65 Then
            sngReturn = 12 * 8388608
            txtThreshHold.Text = "12.0 dB"
        ElseIf ltmpValue = 66 Then
            sngReturn = 12.5 * 8388608
            txtThreshHold.Text = "12.5 dB"
        ElseIf ltmpValue = 67 Then
            sngReturn = 13 * 8388608
            txtThreshHold.Text = "13.0 dB"
        ElseIf ltmpValue = 68 Then
            sngReturn = 13.5 * 8388608
            txtThreshHold.Text = "13.5 dB"
        ElseIf ltmpValue = 69 Then
            sngReturn = 14 * 8388608
            txtThreshHold.Text = "14.0 dB"
        ElseIf ltmpValue = 70 Then
            sngReturn = 14.5 * 8388608
            txtThreshHold.Text = "14.5 dB"
        ElseIf ltmpValue = 71 Then
            ' Position 71 is 15 dB, which gives 125829120. The value grows linearly with dB here,
            ' while the equalizer values grow by a constant ratio.
            sngReturn = 15 * 8388608
            txtThreshHold.Text = "15.0 dB"
        ElseIf ltmpValue = 72 Then
            sngReturn = 15.5 * 8388608
            txtThreshHold.Text = "15.5 dB"
        ElseIf ltmpValue = 73 Then
            sngReturn = 16 * 8388608
            txtThreshHold.Text = "16.0 dB"
        ElseIf ltmpValue = 74 Then
            sngReturn = 16.5 * 8388608
            txtThreshHold.Text = "16.5 dB"
        ElseIf ltmpValue = 75 Then
            sngReturn = 17 * 8388608
            txtThreshHold.Text = "17.0 dB"
        ElseIf ltmpValue = 76 Then
            sngReturn = 17.5 * 8388608
            txtThreshHold.Text = "17.5 dB"
        ElseIf ltmpValue = 77 Then
            sngReturn = 18 * 8388608
            txtThreshHold.Text = "18.0 dB"
        ElseIf ltmpValue = 78 Then
            sngReturn = 18.5 * 8388608
            txtThreshHold.Text = "18.5 dB"
        ElseIf ltmpValue = 79 Then
            sngReturn = 19 * 8388608
            txtThreshHold.Text = "19.0 dB"
        ElseIf ltmpValue = 80 Then
            sngReturn = 19.5 * 8388608
            txtThreshHold.Text = "19.5 dB"
        ElseIf ltmpValue = 81 Then
            sngReturn = 20 * 8388608
            txtThreshHold.Text = "20.0 dB"
        ElseIf ltmpValue = 82 Then
            sngReturn = 20.5 * 8388608
            txtThreshHold.Text = "20.5 dB"
        ElseIf ltmpValue = 83 Then
            sngReturn = 21 * 8388608
            txtThreshHold.Text = "21.0 dB"
        ElseIf ltmpValue = 84 Then
            sngReturn = 21.5 * 8388608
            txtThreshHold.Text = "21.5 dB"
        ElseIf ltmpValue = 85 Then
            ' Position 85 is 22 dB: 22 × 8388608 = 184549376.
            sngReturn = 22 * 8388608
            txtThreshHold.Text = "22.0 dB"
        ElseIf ltmpValue = 86 Then
            sngReturn = 22.5 * 8388608
            txtThreshHold.Text = "22.5 dB"
        ElseIf ltmpValue = 87 Then
            ' Position 87 is the highest valid position. 23 × 8388608 = 192937984, and position 88
            ' or anything above falls through to the Else branch.
            sngReturn = 23 * 8388608
            txtThreshHold.Text = "23.0 dB"
        Else
            ' Any position outside 1 to 87, including 0 and negative numbers, reaches this modal
            ' message box, which blocks until OK is pressed. MsgBoxStyle.OkOnly is 0, so adding it
            ' leaves only the Exclamation style in effect.
            MsgBox("Invalid SNMP Value - ThresholdPos2Val", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "DS3008")
            ' Returning 1 matches no listed level, since it is neither zero nor a multiple of
            ' 8388608. txtThreshHold keeps whatever text it showed before, because only the valid
            ' branches write to it.
            sngReturn = 1
        End If

        ' The result is one of three kinds: zero, a multiple of 4194304 from -167772160 to
        ' 192937984, or 1 after the message box.
        Return sngReturn

    End Function

End Class
