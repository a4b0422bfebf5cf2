Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

#Region "Conversion"

    ''' <summary>
    ''' Converts a threshold slider position (1 to 87) into the raw value sent to the device, and
    ''' writes the matching dB text into txtThreshHold as a side effect. Calling it only to get the
    ''' number still changes what the user sees. Every entry follows raw = (position - 41) *
    ''' 4194304, and the text is (position - 41) * 0.5 dB. For example, position 47 gives 6 *
    ''' 4194304 = 25165824, which is 3.0 dB.
    ''' </summary>
    Private Function ThresholdPos2Val(ByVal ltmpValue As Integer) As Long

        ' Each step adds 4194304 to the raw value and 0.5 dB to the text, so one whole dB is
        ' 8388608. A new position must be added here and in ThresholdVal2Pos together, or the two
        ' tables stop mirroring each other.
        If ltmpValue = 1 Then
            ' Position 1 is the bottom of the range: -40 steps from the 0 dB position, so -40 *
            ' 4194304 = -167772160 (-20.0 dB).
            ThresholdPos2Val = -167772160
            ' Each matched branch sets both the return value and the text. No branch exits early,
            ' so for any position from 1 to 87 both assignments run before the function ends after
            ' End If.
            txtThreshHold.Text = "-20.0 dB"
        ElseIf ltmpValue = 2 Then
            ' Position 2 is 39 steps below the zero position 41. That gives -39 * 4194304 =
            ' -163577856 for the raw value and -39 * 0.5 = -19.5 dB for the text.
            ThresholdPos2Val = -163577856
            ' Negative labels keep one digit after the point, so a whole-dB entry is written as
            ' "-19.0 dB" and never as "-19 dB". ThresholdVal2Pos writes this same string for
            ' position 2.
            txtThreshHold.Text = "-19.5 dB"
        ElseIf ltmpValue = 3 Then
            ThresholdPos2Val = -159383552
            txtThreshHold.Text = "-19.0 dB"
        ElseIf ltmpValue = 4 Then
            ThresholdPos2Val = -155189248
            txtThreshHold.Text = "-18.5 dB"
        ElseIf ltmpValue = 5 Then
            ' Position 5 is 36 steps below zero: -36 * 4194304 = -150994944, which is -18.0 dB.
            ThresholdPos2Val = -150994944
            txtThreshHold.Text = "-18.0 dB"
        ElseIf ltmpValue = 6 Then
            ThresholdPos2Val = -146800640
            txtThreshHold.Text = "-17.5 dB"
        ElseIf ltmpValue = 7 Then
            ThresholdPos2Val = -142606336
            txtThreshHold.Text = "-17.0 dB"
        ElseIf ltmpValue = 8 Then
            ThresholdPos2Val = -138412032
            txtThreshHold.Text = "-16.5 dB"
        ElseIf ltmpValue = 9 Then
            ' Position 9 is 32 steps below zero: -32 * 4194304 = -134217728, exactly -16.0 dB.
            ' 4194304 is 2 to the 22nd power, so every raw value in this table is a multiple of
            ' 2^22.
            ThresholdPos2Val = -134217728
            txtThreshHold.Text = "-16.0 dB"
        ElseIf ltmpValue = 10 Then
            ThresholdPos2Val = -130023424
            txtThreshHold.Text = "-15.5 dB"
        ElseIf ltmpValue = 11 Then
            ThresholdPos2Val = -125829120
            txtThreshHold.Text = "-15.0 dB"
        ElseIf ltmpValue = 12 Then
            ThresholdPos2Val = -121634816
            txtThreshHold.Text = "-14.5 dB"
        ElseIf ltmpValue = 13 Then
            ThresholdPos2Val = -117440512
            txtThreshHold.Text = "-14.0 dB"
        ElseIf ltmpValue = 14 Then
            ThresholdPos2Val = -113246208
            txtThreshHold.Text = "-13.5 dB"
        ElseIf ltmpValue = 15 Then
            ThresholdPos2Val = -109051904
            txtThreshHold.Text = "-13.0 dB"
        ElseIf ltmpValue = 16 Then
            ThresholdPos2Val = -104857600
            txtThreshHold.Text = "-12.5 dB"
        ElseIf ltmpValue = 17 Then
            ThresholdPos2Val = -100663296
            txtThreshHold.Text = "-12.0 dB"
        ElseIf ltmpValue = 18 Then
            ThresholdPos2Val = -96468992
            txtThreshHold.Text = "-11.5 dB"
        ElseIf ltmpValue = 19 Then
            ThresholdPos2Val = -92274688
            txtThreshHold.Text = "-11.0 dB"
        ElseIf ltmpValue = 20 Then
            ThresholdPos2Val = -88080384
            txtThreshHold.Text = "-10.5 dB"
        ElseIf ltmpValue = 21 Then
            ' Position 21 is 20 steps below zero, giving -83886080. That is half of the -167772160
            ' at position 1, just as -10.0 dB is half of -20.0 dB, because the raw value grows
            ' linearly with the dB text.
            ThresholdPos2Val = -83886080
            txtThreshHold.Text = "-10.0 dB"
        ElseIf ltmpValue = 22 Then
            ThresholdPos2Val = -79691776
            txtThreshHold.Text = "-9.5 dB"
        ElseIf ltmpValue = 23 Then
            ThresholdPos2Val = -75497472
            txtThreshHold.Text = "-9.0 dB"
        ElseIf ltmpValue = 24 Then
            ThresholdPos2Val = -71303168
            txtThreshHold.Text = "-8.5 dB"
        ElseIf ltmpValue = 25 Then
            ThresholdPos2Val = -67108864
            txtThreshHold.Text = "-8.0 dB"
        ElseIf ltmpValue = 26 Then
            ThresholdPos2Val = -62914560
            txtThreshHold.Text = "-7.5 dB"
        ElseIf ltmpValue = 27 Then
            ' Position 27 is 14 steps below zero: -14 * 4194304 = -58720256, which is -7.0 dB.
            ThresholdPos2Val = -58720256
            txtThreshHold.Text = "-7.0 dB"
        ElseIf ltmpValue = 28 Then
            ThresholdPos2Val = -54525952
            txtThreshHold.Text = "-6.5 dB"
        ElseIf ltmpValue = 29 Then
            ThresholdPos2Val = -50331648
            txtThreshHold.Text = "-6.0 dB"
        ElseIf ltmpValue = 30 Then
            ThresholdPos2Val = -46137344
            txtThreshHold.Text = "-5.5 dB"
        ElseIf ltmpValue = 31 Then
            ThresholdPos2Val = -41943040
            txtThreshHold.Text = "-5.0 dB"
        ElseIf ltmpValue = 32 Then
            ThresholdPos2Val = -37748736
            txtThreshHold.Text = "-4.5 dB"
        ElseIf ltmpValue = 33 Then
            ' Position 33 is 8 steps below zero: -8 * 4194304 = -33554432, which is -4.0 dB.
            ThresholdPos2Val = -33554432
            txtThreshHold.Text = "-4.0 dB"
        ElseIf ltmpValue = 34 Then
            ThresholdPos2Val = -29360128
            txtThreshHold.Text = "-3.5 dB"
        ElseIf ltmpValue = 35 Then
            ThresholdPos2Val = -25165824
            txtThreshHold.Text = "-3.0 dB"
        ElseIf ltmpValue = 36 Then
            ThresholdPos2Val = -20971520
            txtThreshHold.Text = "-2.5 dB"
        ElseIf ltmpValue = 37 Then
            ThresholdPos2Val = -16777216
            txtThreshHold.Text = "-2.0 dB"
        ElseIf ltmpValue = 38 Then
            ThresholdPos2Val = -12582912
            txtThreshHold.Text = "-1.5 dB"
        ElseIf ltmpValue = 39 Then
            ' Position 39 is two steps, one whole dB, below zero. Its raw value is therefore
            ' exactly -8388608, the per-dB amount.
            ThresholdPos2Val = -8388608
            txtThreshHold.Text = "-1.0 dB"
        ElseIf ltmpValue = 40 Then
            ' Position 40 is the smallest negative step, -4194304. A raw value between -4194304
            ' and 0 has no position, and ThresholdVal2Pos sends such a value to its Case Else.
            ThresholdPos2Val = -4194304
            txtThreshHold.Text = "-0.5 dB"
        ElseIf ltmpValue = 41 Then
            ' Position 41 is the zero point of the scale. Raw 0 means 0 dB, positions below it
            ' give negative raw values and positions above give positive ones.
            ThresholdPos2Val = 0
            ' The zero entry is written "0 dB", with no decimal digit, unlike every other label in
            ' this table. Code that reads the text back must not expect one decimal digit on every
            ' entry. ThresholdVal2Pos writes the same "0 dB".
            txtThreshHold.Text = "0 dB"
        ElseIf ltmpValue = 42 Then
            ' Position 42 is the first positive step, +4194304 (0.5 dB). It mirrors position 40
            ' across the zero point.
            ThresholdPos2Val = 4194304
            txtThreshHold.Text = "0.5 dB"
        ElseIf ltmpValue = 43 Then
            ThresholdPos2Val = 8388608
            ' Positive labels carry no plus sign, so "1.0 dB" and "-1.0 dB" differ only by the
            ' leading minus.
            txtThreshHold.Text = "1.0 dB"
        ElseIf ltmpValue = 44 Then
            ThresholdPos2Val = 12582912
            txtThreshHold.Text = "1.5 dB"
        ElseIf ltmpValue = 45 Then
            ThresholdPos2Val = 16777216
            txtThreshHold.Text = "2.0 dB"
        ElseIf ltmpValue = 46 Then
            ThresholdPos2Val = 20971520
            txtThreshHold.Text = "2.5 dB"
        ElseIf ltmpValue = 47 Then
            ThresholdPos2Val = 25165824
            txtThreshHold.Text = "3.0 dB"
        ElseIf ltmpValue = 48 Then
            ThresholdPos2Val = 29360128
            txtThreshHold.Text = "3.5 dB"
        ElseIf ltmpValue = 49 Then
            ThresholdPos2Val = 33554432
            txtThreshHold.Text = "4.0 dB"
        ElseIf ltmpValue = 50 Then
            ThresholdPos2Val = 37748736
            txtThreshHold.Text = "4.5 dB"
        ElseIf ltmpValue = 51 Then
            ' Position 51 is 10 steps above zero: 10 * 4194304 = 41943040, which is 5.0 dB.
            ThresholdPos2Val = 41943040
            txtThreshHold.Text = "5.0 dB"
        ElseIf ltmpValue = 52 Then
            ThresholdPos2Val = 46137344
            txtThreshHold.Text = "5.5 dB"
        ElseIf ltmpValue = 53 Then
            ThresholdPos2Val = 50331648
            txtThreshHold.Text = "6.0 dB"
        ElseIf ltmpValue = 54 Then
            ThresholdPos2Val = 54525952
            txtThreshHold.Text = "6.5 dB"
        ElseIf ltmpValue = 55 Then
            ' Position 55 is 14 steps above zero, giving 58720256 (7.0 dB), the positive mirror of
            ' position 27.
            ThresholdPos2Val = 58720256
            txtThreshHold.Text = "7.0 dB"
        ElseIf ltmpValue = 56 Then
            ThresholdPos2Val = 62914560
            txtThreshHold.Text = "7.5 dB"
        ElseIf ltmpValue = 57 Then
            ThresholdPos2Val = 67108864
            txtThreshHold.Text = "8.0 dB"
        ElseIf ltmpValue = 58 Then
            ThresholdPos2Val = 71303168
            txtThreshHold.Text = "8.5 dB"
        ElseIf ltmpValue = 59 Then
            ThresholdPos2Val = 75497472
            txtThreshHold.Text = "9.0 dB"
        ElseIf ltmpValue = 60 Then
            ThresholdPos2Val = 79691776
            txtThreshHold.Text = "9.5 dB"
        ElseIf ltmpValue = 61 Then
            ' Position 61 is 20 steps up, giving 83886080 (10.0 dB), the positive counterpart of
            ' position 21.
            ThresholdPos2Val = 83886080
            txtThreshHold.Text = "10.0 dB"
        ElseIf ltmpValue = 62 Then
            ThresholdPos2Val = 88080384
            txtThreshHold.Text = "10.5 dB"
        ElseIf ltmpValue = 63 Then
            ThresholdPos2Val = 92274688
            txtThreshHold.Text = "11.0 dB"
        ElseIf ltmpValue = 64 Then
            ThresholdPos2Val = 96468992
            txtThreshHold.Text = "11.5 dB"
        ElseIf ltmpValue = 65 Then
            ThresholdPos2Val = 100663296
            txtThreshHold.Text = "12.0 dB"
        ElseIf ltmpValue = 66 Then
            ThresholdPos2Val = 104857600
            txtThreshHold.Text = "12.5 dB"
        ElseIf ltmpValue = 67 Then
            ' Position 67 is 26 steps up: 26 * 4194304 = 109051904, which is 13.0 dB.
            ThresholdPos2Val = 109051904
            txtThreshHold.Text = "13.0 dB"
        ElseIf ltmpValue = 68 Then
            ThresholdPos2Val = 113246208
            txtThreshHold.Text = "13.5 dB"
        ElseIf ltmpValue = 69 Then
            ThresholdPos2Val = 117440512
            txtThreshHold.Text = "14.0 dB"
        ElseIf ltmpValue = 70 Then
            ThresholdPos2Val = 121634816
            txtThreshHold.Text = "14.5 dB"
        ElseIf ltmpValue = 71 Then
            ThresholdPos2Val = 125829120
            txtThreshHold.Text = "15.0 dB"
        ElseIf ltmpValue = 72 Then
            ThresholdPos2Val = 130023424
            txtThreshHold.Text = "15.5 dB"
        ElseIf ltmpValue = 73 Then
            ' Position 73 is 32 steps up, giving 134217728 (16.0 dB), the positive mirror of
            ' position 9.
            ThresholdPos2Val = 134217728
            txtThreshHold.Text = "16.0 dB"
        ElseIf ltmpValue = 74 Then
            ThresholdPos2Val = 138412032
            txtThreshHold.Text = "16.5 dB"
        ElseIf ltmpValue = 75 Then
            ThresholdPos2Val = 142606336
            txtThreshHold.Text = "17.0 dB"
        ElseIf ltmpValue = 76 Then
            ThresholdPos2Val = 146800640
            txtThreshHold.Text = "17.5 dB"
        ElseIf ltmpValue = 77 Then
            ThresholdPos2Val = 150994944
            txtThreshHold.Text = "18.0 dB"
        ElseIf ltmpValue = 78 Then
            ThresholdPos2Val = 155189248
            txtThreshHold.Text = "18.5 dB"
        ElseIf ltmpValue = 79 Then
            ThresholdPos2Val = 159383552
            txtThreshHold.Text = "19.0 dB"
        ElseIf ltmpValue = 80 Then
            ThresholdPos2Val = 163577856
            txtThreshHold.Text = "19.5 dB"
        ElseIf ltmpValue = 81 Then
            ' Position 81 is +20.0 dB, the mirror of position 1 at -167772160. Positions 82 to 87
            ' have no negative counterparts, which is where the asymmetry of the range comes from.
            ThresholdPos2Val = 167772160
            txtThreshHold.Text = "20.0 dB"
        ElseIf ltmpValue = 82 Then
            ThresholdPos2Val = 171966464
            txtThreshHold.Text = "20.5 dB"
        ElseIf ltmpValue = 83 Then
            ThresholdPos2Val = 176160768
            txtThreshHold.Text = "21.0 dB"
        ElseIf ltmpValue = 84 Then
            ThresholdPos2Val = 180355072
            txtThreshHold.Text = "21.5 dB"
        ElseIf ltmpValue = 85 Then
            ' Position 85 is 44 steps up: 44 * 4194304 = 184549376, which is 22.0 dB.
            ThresholdPos2Val = 184549376
            txtThreshHold.Text = "22.0 dB"
        ElseIf ltmpValue = 86 Then
            ThresholdPos2Val = 188743680
            txtThreshHold.Text = "22.5 dB"
        ElseIf ltmpValue = 87 Then
            ' Position 87 is the top of the range: 46 steps above 0 dB, so 46 * 4194304 =
            ' 192937984 (23.0 dB). The range is not symmetric: it reaches 20 dB below zero but 23
            ' dB above.
            ThresholdPos2Val = 192937984
            ' The top raw value 192937984 and the bottom value -167772160 both lie well inside the
            ' range of a 32-bit Integer, so the Long return type holds every entry exactly.
            txtThreshHold.Text = "23.0 dB"
        Else
            ' Any position outside 1 to 87, including 0 and negative numbers, ends up here.
            ' txtThreshHold keeps whatever text it had before.
            MsgBox("Invalid SNMP Value - ThresholdPos2Val", MsgBoxStyle.Exclamation, "DS3008")
            ' Out-of-range positions return the raw value 1. That value is not one of the step
            ' values listed above.
            ThresholdPos2Val = 1
        End If

    End Function
    ''' <summary>
    ''' Converts a raw threshold value read from the device back into a slider position (1 to 87),
    ''' and writes the matching dB text into txtThreshHold. This is the inverse of ThresholdPos2Val:
    ''' position = raw / 4194304 + 41. For example, raw 8388608 gives 2 + 41 = 43, which is 1.0 dB.
    ''' </summary>
    Private Function ThresholdVal2Pos(ByVal ltmpValue As String) As Integer

        ' The string is compared with numeric Case values, so it is converted to a number for each
        ' comparison. Text that is not numeric, including an empty string, throws a conversion
        ' error instead of reaching Case Else. Text such as "0.0" still matches Case 0.
        Select Case ltmpValue
            ' Only exact step values match. A raw value that is not a multiple of 4194304, or one
            ' beyond either end of the table, falls through to Case Else.
            Case -167772160
                ' Each Case value is a distinct step value, listed in ascending order. At most one
                ' Case can match, so moving entries around would not change any result.
                ThresholdVal2Pos = 1
                ' The dB text in each Case is the same string that ThresholdPos2Val writes for the
                ' same position, so the text box shows the same thing whichever direction of
                ' conversion ran last.
                txtThreshHold.Text = "-20.0 dB"
            ' Raw -163577856 is -39 steps, so the position is -39 + 41 = 2 (-19.5 dB).
            Case -163577856
                ThresholdVal2Pos = 2
                txtThreshHold.Text = "-19.5 dB"
            Case -159383552
                ThresholdVal2Pos = 3
                txtThreshHold.Text = "-19.0 dB"
            Case -155189248
                ThresholdVal2Pos = 4
                txtThreshHold.Text = "-18.5 dB"
            Case -150994944
                ThresholdVal2Pos = 5
                txtThreshHold.Text = "-18.0 dB"
            Case -146800640
                ThresholdVal2Pos = 6
                txtThreshHold.Text = "-17.5 dB"
            Case -142606336
                ThresholdVal2Pos = 7
                txtThreshHold.Text = "-17.0 dB"
            Case -138412032
                ThresholdVal2Pos = 8
                txtThreshHold.Text = "-16.5 dB"
            ' -134217728 / 4194304 = -32, and -32 + 41 = 9, the -16.0 dB position.
            Case -134217728
                ThresholdVal2Pos = 9
                txtThreshHold.Text = "-16.0 dB"
            Case -130023424
                ThresholdVal2Pos = 10
                txtThreshHold.Text = "-15.5 dB"
            Case -125829120
                ThresholdVal2Pos = 11
                txtThreshHold.Text = "-15.0 dB"
            Case -121634816
                ThresholdVal2Pos = 12
                txtThreshHold.Text = "-14.5 dB"
            Case -117440512
                ThresholdVal2Pos = 13
                txtThreshHold.Text = "-14.0 dB"
            Case -113246208
                ThresholdVal2Pos = 14
                txtThreshHold.Text = "-13.5 dB"
            Case -109051904
                ThresholdVal2Pos = 15
                txtThreshHold.Text = "-13.0 dB"
            Case -104857600
                ThresholdVal2Pos = 16
                txtThreshHold.Text = "-12.5 dB"
            Case -100663296
                ThresholdVal2Pos = 17
                txtThreshHold.Text = "-12.0 dB"
            Case -96468992
                ThresholdVal2Pos = 18
                txtThreshHold.Text = "-11.5 dB"
            Case -92274688
                ThresholdVal2Pos = 19
                txtThreshHold.Text = "-11.0 dB"
            Case -88080384
                ThresholdVal2Pos = 20
                txtThreshHold.Text = "-10.5 dB"
            ' Raw -83886080 is -20 steps, which gives position 21 and -10.0 dB, halfway between
            ' the bottom of the range and 0 dB.
            Case -83886080
                ThresholdVal2Pos = 21
                txtThreshHold.Text = "-10.0 dB"
            Case -79691776
                ThresholdVal2Pos = 22
                txtThreshHold.Text = "-9.5 dB"
            Case -75497472
                ThresholdVal2Pos = 23
                txtThreshHold.Text = "-9.0 dB"
            Case -71303168
                ThresholdVal2Pos = 24
                txtThreshHold.Text = "-8.5 dB"
            Case -67108864
                ThresholdVal2Pos = 25
                txtThreshHold.Text = "-8.0 dB"
            Case -62914560
                ThresholdVal2Pos = 26
                txtThreshHold.Text = "-7.5 dB"
            ' Raw -58720256 / 4194304 = -14, so the position is 27 and the text is -7.0 dB.
            Case -58720256
                ThresholdVal2Pos = 27
                txtThreshHold.Text = "-7.0 dB"
            Case -54525952
                ThresholdVal2Pos = 28
                txtThreshHold.Text = "-6.5 dB"
            Case -50331648
                ThresholdVal2Pos = 29
                txtThreshHold.Text = "-6.0 dB"
            Case -46137344
                ThresholdVal2Pos = 30
                txtThreshHold.Text = "-5.5 dB"
            Case -41943040
                ThresholdVal2Pos = 31
                txtThreshHold.Text = "-5.0 dB"
            Case -37748736
                ThresholdVal2Pos = 32
                txtThreshHold.Text = "-4.5 dB"
            Case -33554432
                ThresholdVal2Pos = 33
                txtThreshHold.Text = "-4.0 dB"
            Case -29360128
                ThresholdVal2Pos = 34
                txtThreshHold.Text = "-3.5 dB"
            Case -25165824
                ThresholdVal2Pos = 35
                txtThreshHold.Text = "-3.0 dB"
            Case -20971520
                ThresholdVal2Pos = 36
                txtThreshHold.Text = "-2.5 dB"
            Case -16777216
                ThresholdVal2Pos = 37
                txtThreshHold.Text = "-2.0 dB"
            Case -12582912
                ThresholdVal2Pos = 38
                txtThreshHold.Text = "-1.5 dB"
            ' Raw -8388608 is one whole dB below zero: -2 steps, position 39.
            Case -8388608
                ThresholdVal2Pos = 39
                txtThreshHold.Text = "-1.0 dB"
            ' A half-step raw value such as -2097152 matches neither this Case nor Case 0, so it
            ' goes to Case Else.
            Case -4194304
                ThresholdVal2Pos = 40
                txtThreshHold.Text = "-0.5 dB"
            ' Raw 0 maps to the middle position 41, the point between the negative and positive
            ' halves of the table.
            Case 0
                ' Round trip: ThresholdPos2Val(41) returns 0, whose string form "0" matches this
                ' Case and gives back 41.
                ThresholdVal2Pos = 41
                txtThreshHold.Text = "0 dB"
            ' Raw 4194304 is one step above zero, which is position 42 (0.5 dB).
            Case 4194304
                ThresholdVal2Pos = 42
                txtThreshHold.Text = "0.5 dB"
            Case 8388608
                ThresholdVal2Pos = 43
                txtThreshHold.Text = "1.0 dB"
            Case 12582912
                ThresholdVal2Pos = 44
                txtThreshHold.Text = "1.5 dB"
            Case 16777216
                ThresholdVal2Pos = 45
                txtThreshHold.Text = "2.0 dB"
            Case 20971520
                ThresholdVal2Pos = 46
                txtThreshHold.Text = "2.5 dB"
            Case 25165824
                ThresholdVal2Pos = 47
                txtThreshHold.Text = "3.0 dB"
            Case 29360128
                ThresholdVal2Pos = 48
                txtThreshHold.Text = "3.5 dB"
            Case 33554432
                ThresholdVal2Pos = 49
                txtThreshHold.Text = "4.0 dB"
            Case 37748736
                ThresholdVal2Pos = 50
                txtThreshHold.Text = "4.5 dB"
            ' 41943040 / 4194304 = 10, so the position is 10 + 41 = 51 and the text is 5.0 dB.
            Case 41943040
                ThresholdVal2Pos = 51
                txtThreshHold.Text = "5.0 dB"
            Case 46137344
                ThresholdVal2Pos = 52
                txtThreshHold.Text = "5.5 dB"
            Case 50331648
                ThresholdVal2Pos = 53
                txtThreshHold.Text = "6.0 dB"
            Case 54525952
                ThresholdVal2Pos = 54
                txtThreshHold.Text = "6.5 dB"
            Case 58720256
                ThresholdVal2Pos = 55
                txtThreshHold.Text = "7.0 dB"
            Case 62914560
                ThresholdVal2Pos = 56
                txtThreshHold.Text = "7.5 dB"
            Case 67108864
                ThresholdVal2Pos = 57
                txtThreshHold.Text = "8.0 dB"
            Case 71303168
                ThresholdVal2Pos = 58
                txtThreshHold.Text = "8.5 dB"
            Case 75497472
                ThresholdVal2Pos = 59
                txtThreshHold.Text = "9.0 dB"
            Case 79691776
                ThresholdVal2Pos = 60
                txtThreshHold.Text = "9.5 dB"
            ' Raw 83886080 is 20 steps up, which gives position 61 and 10.0 dB, the positive
            ' mirror of the Case that returns 21.
            Case 83886080
                ThresholdVal2Pos = 61
                txtThreshHold.Text = "10.0 dB"
            Case 88080384
                ThresholdVal2Pos = 62
                txtThreshHold.Text = "10.5 dB"
            Case 92274688
                ThresholdVal2Pos = 63
                txtThreshHold.Text = "11.0 dB"
            Case 96468992
                ThresholdVal2Pos = 64
                txtThreshHold.Text = "11.5 dB"
            Case 100663296
                ThresholdVal2Pos = 65
                txtThreshHold.Text = "12.0 dB"
            Case 104857600
                ThresholdVal2Pos = 66
                txtThreshHold.Text = "12.5 dB"
            Case 109051904
                ThresholdVal2Pos = 67
                txtThreshHold.Text = "13.0 dB"
            Case 113246208
                ThresholdVal2Pos = 68
                txtThreshHold.Text = "13.5 dB"
            Case 117440512
                ThresholdVal2Pos = 69
                txtThreshHold.Text = "14.0 dB"
            Case 121634816
                ThresholdVal2Pos = 70
                txtThreshHold.Text = "14.5 dB"
            Case 125829120
                ThresholdVal2Pos = 71
                txtThreshHold.Text = "15.0 dB"
            Case 130023424
                ThresholdVal2Pos = 72
                txtThreshHold.Text = "15.5 dB"
            ' 134217728 / 4194304 = 32, which gives position 73 and 16.0 dB.
            Case 134217728
                ThresholdVal2Pos = 73
                txtThreshHold.Text = "16.0 dB"
            Case 138412032
                ThresholdVal2Pos = 74
                txtThreshHold.Text = "16.5 dB"
            Case 142606336
                ThresholdVal2Pos = 75
                txtThreshHold.Text = "17.0 dB"
            Case 146800640
                ThresholdVal2Pos = 76
                txtThreshHold.Text = "17.5 dB"
            ' Raw 150994944 is 36 steps up: 36 + 41 = 77, 18.0 dB, the mirror of the Case that
            ' returns 5.
            Case 150994944
                ThresholdVal2Pos = 77
                txtThreshHold.Text = "18.0 dB"
            Case 155189248
                ThresholdVal2Pos = 78
                txtThreshHold.Text = "18.5 dB"
            Case 159383552
                ThresholdVal2Pos = 79
                txtThreshHold.Text = "19.0 dB"
            Case 163577856
                ThresholdVal2Pos = 80
                txtThreshHold.Text = "19.5 dB"
            ' Raw 167772160 returns 81 (20.0 dB), the same magnitude as the bottom entry
            ' -167772160. The six Cases after it have no negative counterparts.
            Case 167772160
                ThresholdVal2Pos = 81
                txtThreshHold.Text = "20.0 dB"
            Case 171966464
                ThresholdVal2Pos = 82
                txtThreshHold.Text = "20.5 dB"
            Case 176160768
                ThresholdVal2Pos = 83
                txtThreshHold.Text = "21.0 dB"
            Case 180355072
                ThresholdVal2Pos = 84
                txtThreshHold.Text = "21.5 dB"
            ' Raw 184549376 is 44 steps up: 44 + 41 = 85, 22.0 dB.
            Case 184549376
                ThresholdVal2Pos = 85
                txtThreshHold.Text = "22.0 dB"
            Case 188743680
                ThresholdVal2Pos = 86
                txtThreshHold.Text = "22.5 dB"
            ' This is the largest accepted raw value. It must stay equal to the top entry in
            ' ThresholdPos2Val so that a round trip through both functions returns the same
            ' position.
            Case 192937984
                ' Every position returned by this Select, from 1 here at the bottom to 87 here, is
                ' a position that ThresholdPos2Val also accepts, so a value read from the device
                ' can be converted back without reaching its Else branch.
                ThresholdVal2Pos = 87
                txtThreshHold.Text = "23.0 dB"
            ' The string is converted to Double for each Case comparison, and every table value is
            ' exactly representable as a Double. A near value such as 4194303 therefore never
            ' rounds onto a step and reaches this branch. The message box is modal, so the return
            ' value is set only after the user dismisses it.
            Case Else
                ' Unknown device values end up here. txtThreshHold keeps its previous text, so the
                ' text can disagree with the position this function returns.
                MsgBox("Invalid SNMP Value - ThresholdVal2Pos", MsgBoxStyle.Exclamation, "DS3008")
                ' Unknown raw values return position 1, the -20.0 dB end of the slider, without
                ' updating the text box.
                ThresholdVal2Pos = 1
        End Select


    End Function


#End Region


End Class
