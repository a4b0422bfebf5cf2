' Converts between raw numeric settings and positions on 1-based scales. The threshold routine
' takes a raw value and finds it in a fixed table of 87 steps. It writes the matching decibel
' label into txtThreshHold and returns the step position. The attack routine goes the other way,
' turning a position from 1 to 101 into a raw value from a second fixed table. The two routines
' share no state apart from that text box and can be called in any order. Input they do not
' recognise falls back to position 1, or to position 1's value.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' Maps a raw threshold value to a position from 1 to 87 and, as a side effect, shows the
    ''' matching label from -20.0 dB to 23.0 dB in txtThreshHold. Each table entry is 4194304 above
    ''' the previous one and stands for 0.5 dB, so the position equals the value divided by 4194304,
    ''' plus 41. For example, 8388608 / 4194304 = 2, and 2 + 41 = 43, the entry labelled 1.0 dB. The
    ''' parameter is a String compared against numeric cases, so the text is converted to a number
    ''' for each comparison.
    ''' </summary>
    Private Function ThresholdVal2Pos(ByVal ltmpValue As String) As Integer
        ' Only exact matches land on a step. A value between two entries, such as 2097152, is not
        ' rounded to the nearest step and drops through to Case Else.
        Select Case ltmpValue
            ' The lowest entry, -167772160, is 40 steps of 4194304 below zero, which gives
            ' position 1 and the -20.0 dB label. Position 1 is also what Case Else returns.
            Case -167772160
                ThresholdVal2Pos = 1
                txtThreshHold.Text = "-20.0 dB"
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
            Case -8388608
                ThresholdVal2Pos = 39
                txtThreshHold.Text = "-1.0 dB"
            Case -4194304
                ThresholdVal2Pos = 40
                txtThreshHold.Text = "-0.5 dB"
            Case 0
                ThresholdVal2Pos = 41
                txtThreshHold.Text = "0 dB"
            Case 4194304
                ThresholdVal2Pos = 42
                txtThreshHold.Text = "0.5 dB"
            Case 8388608
                ThresholdVal2Pos = 43
                txtThreshHold.Text = "1.0 dB"
            Case 12582912
                ThresholdVal2Pos = 44
                txtThreshHold.Text = "1.5 dB"
            ' 16777216 is four steps of 4194304 above zero, so the position is 41 + 4 = 45 and the
            ' label is 2.0 dB.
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
            Case 167772160
                ThresholdVal2Pos = 81
                txtThreshHold.Text = "20.0 dB"
            ' Entries above 20.0 dB keep the same 4194304 step. The positive side therefore spans
            ' 46 positions (42 to 87), while the negative side spans 40 (1 to 40), so zero is not
            ' the middle of the scale.
            Case 171966464
                ThresholdVal2Pos = 82
                txtThreshHold.Text = "20.5 dB"
            Case 176160768
                ThresholdVal2Pos = 83
                txtThreshHold.Text = "21.0 dB"
            Case 180355072
                ThresholdVal2Pos = 84
                txtThreshHold.Text = "21.5 dB"
            Case 184549376
                ThresholdVal2Pos = 85
                txtThreshHold.Text = "22.0 dB"
            Case 188743680
                ThresholdVal2Pos = 86
                txtThreshHold.Text = "22.5 dB"
            ' The top entry, 192937984, is 46 steps above zero and gives position 87, the highest
            ' position this function returns.
            Case 192937984
                ThresholdVal2Pos = 87
                txtThreshHold.Text = "23.0 dB"
            ' Any value not in the table ends here, whether it is above 192937984, below
            ' -167772160 or between two steps.
            Case Else
                ' The message box waits until the user dismisses it. txtThreshHold keeps the label
                ' it showed before, so after this branch the text box and the returned position
                ' can disagree.
                MsgBox("Invalid SNMP Value - ThresholdVal2Pos", MsgBoxStyle.Exclamation, "DS3008")
                ' Returning 1 keeps the result inside the 1 to 87 range that every other branch
                ' produces. It is the same position as a genuine -20.0 dB value, though, so the
                ' return value alone cannot tell the two cases apart.
                ThresholdVal2Pos = 1
        End Select
    End Function

    ''' <summary>
    ''' Maps an attack position from 1 to 101 to a raw Long value by table lookup, without touching
    ''' any control on the form. The values fall as the position rises, but not linearly. Position 1
    ''' gives 608744350, and position 2 already drops to 70402889, about one ninth of that. By
    ''' contrast, going from position 50 to 51 only lowers the value from 1460376 to 1431178.
    ''' Changing the scale means editing the literal entries one by one.
    ''' </summary>
    Private Function AttackPos2Val(ByVal ltmpValue As Integer) As Long
        ' The Integer parameter is matched exactly, so only the 101 listed positions give distinct
        ' values. Unlike ThresholdVal2Pos, this function writes to no text box and shows no
        ' warning.
        Select Case ltmpValue
            ' Position 1 gives the largest value in the table, 608744350, which is also what Case
            ' Else returns.
            Case 1
                AttackPos2Val = 608744350
            ' The step from position 1 to 2 is by far the largest in the table: 608744350 -
            ' 70402889 = 538341461. Every later step between neighbours is under 35 million, and
            ' most are far smaller.
            Case 2
                AttackPos2Val = 70402889
            Case 3
                AttackPos2Val = 35494783
            Case 4
                AttackPos2Val = 23728858
            Case 5
                AttackPos2Val = 17821338
            Case 6
                AttackPos2Val = 14268941
            Case 7
                AttackPos2Val = 11897386
            Case 8
                AttackPos2Val = 10201803
            Case 9
                AttackPos2Val = 8929233
            Case 10
                AttackPos2Val = 7938932
            Case 11
                AttackPos2Val = 7146361
            Case 12
                AttackPos2Val = 6497676
            Case 13
                AttackPos2Val = 5956955
            Case 14
                AttackPos2Val = 5499315
            Case 15
                AttackPos2Val = 5106974
            Case 16
                AttackPos2Val = 4766887
            Case 17
                AttackPos2Val = 4469267
            Case 18
                AttackPos2Val = 4206626
            Case 19
                AttackPos2Val = 3973141
            Case 20
                AttackPos2Val = 3764212
            Case 21
                AttackPos2Val = 3576158
            Case 22
                AttackPos2Val = 3406000
            Case 23
                AttackPos2Val = 3251299
            Case 24
                AttackPos2Val = 3110040
            Case 25
                AttackPos2Val = 2980545
            Case 26
                AttackPos2Val = 2861403
            Case 27
                AttackPos2Val = 2751420
            Case 28
                AttackPos2Val = 2649578
            Case 29
                AttackPos2Val = 2555007
            Case 30
                AttackPos2Val = 2466954
            Case 31
                AttackPos2Val = 2384767
            Case 32
                AttackPos2Val = 2307881
            Case 33
                AttackPos2Val = 2235797
            Case 34
                AttackPos2Val = 2168080
            Case 35
                AttackPos2Val = 2104344
            Case 36
                AttackPos2Val = 2044248
            Case 37
                AttackPos2Val = 1987490
            Case 38
                AttackPos2Val = 1933798
            Case 39
                AttackPos2Val = 1882931
            Case 40
                AttackPos2Val = 1834672
            Case 41
                AttackPos2Val = 1788824
            Case 42
                AttackPos2Val = 1745212
            Case 43
                AttackPos2Val = 1703676
            Case 44
                AttackPos2Val = 1664070
            Case 45
                AttackPos2Val = 1626265
            Case 46
                AttackPos2Val = 1590139
            Case 47
                AttackPos2Val = 1555583
            Case 48
                AttackPos2Val = 1522498
            Case 49
                AttackPos2Val = 1490790
            Case 50
                AttackPos2Val = 1460376
            Case 51
                AttackPos2Val = 1431178
            Case 52
                AttackPos2Val = 1403125
            Case 53
                AttackPos2Val = 1376151
            Case 54
                AttackPos2Val = 1350194
            Case 55
                AttackPos2Val = 1325198
            Case 56
                AttackPos2Val = 1301110
            Case 57
                AttackPos2Val = 1277883
            Case 58
                AttackPos2Val = 1255471
            Case 59
                AttackPos2Val = 1233831
            Case 60
                AttackPos2Val = 1212924
            Case 61
                AttackPos2Val = 1192715
            Case 62
                AttackPos2Val = 1173167
            Case 63
                AttackPos2Val = 1154250
            Case 64
                AttackPos2Val = 1135934
            Case 65
                AttackPos2Val = 1118189
            Case 66
                AttackPos2Val = 1100991
            Case 67
                AttackPos2Val = 1084313
            Case 68
                AttackPos2Val = 1068134
            Case 69
                AttackPos2Val = 1052430
            Case 70
                AttackPos2Val = 1037181
            Case 71
                AttackPos2Val = 1022367
            Case 72
                AttackPos2Val = 1007971
            Case 73
                AttackPos2Val = 993975
            Case 74
                AttackPos2Val = 980362
            Case 75
                AttackPos2Val = 967117
            Case 76
                AttackPos2Val = 954225
            Case 77
                AttackPos2Val = 941672
            Case 78
                AttackPos2Val = 929445
            Case 79
                AttackPos2Val = 917532
            Case 80
                AttackPos2Val = 905920
            Case 81
                AttackPos2Val = 894598
            Case 82
                AttackPos2Val = 883556
            Case 83
                AttackPos2Val = 872783
            Case 84
                AttackPos2Val = 862270
            Case 85
                AttackPos2Val = 852007
            Case 86
                AttackPos2Val = 841985
            Case 87
                AttackPos2Val = 832196
            Case 88
                AttackPos2Val = 822633
            Case 89
                AttackPos2Val = 813286
            Case 90
                AttackPos2Val = 804150
            Case 91
                AttackPos2Val = 795217
            Case 92
                AttackPos2Val = 786479
            Case 93
                AttackPos2Val = 777932
            Case 94
                AttackPos2Val = 769569
            Case 95
                AttackPos2Val = 761384
            Case 96
                AttackPos2Val = 753370
            Case 97
                AttackPos2Val = 745524
            Case 98
                AttackPos2Val = 737840
            Case 99
                AttackPos2Val = 730312
            ' Near the top of the scale, neighbouring entries differ by only about 7200 to 7600.
            ' For example, 730312 - 722936 = 7376.
            Case 100
                AttackPos2Val = 722936
            ' Position 101 is the last entry and gives the smallest value, 715708. Higher
            ' positions do not continue the downward trend.
            Case 101
                AttackPos2Val = 715708
            ' Zero, negative positions and anything above 101 all end here, and no message is
            ' shown.
            Case Else
                ' The fallback repeats position 1's value, so an out-of-range position yields the
                ' largest value in the table instead of the nearest valid one. For example, 102
                ' gives 608744350, not something near 715708.
                AttackPos2Val = 608744350
        End Select
    End Function

#End Region

End Class
