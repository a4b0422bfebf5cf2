Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb


Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

#Region "Compressor Machine Cmd Conversion Routine"

    'Compressor Attack Values Conversion Routine from Pos 2 Value
    Private Function AttckVal2Pos(ByVal ltmpValue As String) As Integer

        ' Option Strict Off lets the string be converted to a number for each comparison, so text
        ' that is not numeric raises a conversion error rather than falling through to the
        ' default. The first matching branch wins, and raw values fall as positions rise.
        If ltmpValue = 608744350 Then
            ' Matching is exact, with no rounding to the nearest entry. A value one away from an
            ' entry, such as 608744351, matches no branch and ends in the Else branch. The result
            ' always lies between 1 and 101.
            AttckVal2Pos = 1
        ElseIf ltmpValue = 70402889 Then
            ' The branches are tried from the top on every call. A value for position 101 is
            ' therefore compared against every entry above it first, and each comparison repeats
            ' the conversion of the string to a number.
            AttckVal2Pos = 2
        ElseIf ltmpValue = 35494783 Then
            AttckVal2Pos = 3
        ElseIf ltmpValue = 23728858 Then
            AttckVal2Pos = 4
        ElseIf ltmpValue = 17821338 Then
            AttckVal2Pos = 5
        ElseIf ltmpValue = 14268941 Then
            AttckVal2Pos = 6
        ElseIf ltmpValue = 11897386 Then
            AttckVal2Pos = 7
        ElseIf ltmpValue = 10201803 Then
            AttckVal2Pos = 8
        ElseIf ltmpValue = 8929233 Then
            ' The comparison is numeric, not textual. A string holding a decimal form of an entry,
            ' such as "8929233.0", reaches this branch just as "8929233" does.
            AttckVal2Pos = 9
        ElseIf ltmpValue = 8929233 Then
            AttckVal2Pos = 10
        ElseIf ltmpValue = 7938932 Then
            AttckVal2Pos = 11
        ElseIf ltmpValue = 7146361 Then
            AttckVal2Pos = 12
        ElseIf ltmpValue = 5956955 Then
            AttckVal2Pos = 13
        ElseIf ltmpValue = 5499315 Then
            AttckVal2Pos = 14
        ElseIf ltmpValue = 5499315 Then
            AttckVal2Pos = 15
        ElseIf ltmpValue = 4766887 Then
            AttckVal2Pos = 16
        ElseIf ltmpValue = 4469267 Then
            AttckVal2Pos = 17
        ElseIf ltmpValue = 4469267 Then
            AttckVal2Pos = 18
        ElseIf ltmpValue = 4206626 Then
            AttckVal2Pos = 19
        ElseIf ltmpValue = 3973141 Then
            AttckVal2Pos = 20
        ElseIf ltmpValue = 3764212 Then
            AttckVal2Pos = 21
        ElseIf ltmpValue = 3576158 Then
            AttckVal2Pos = 22
        ElseIf ltmpValue = 3251299 Then
            AttckVal2Pos = 23
        ElseIf ltmpValue = 3251299 Then
            AttckVal2Pos = 24
        ElseIf ltmpValue = 3110040 Then
            AttckVal2Pos = 25
        ElseIf ltmpValue = 2980545 Then
            AttckVal2Pos = 26
        ElseIf ltmpValue = 2861403 Then
            AttckVal2Pos = 27
        ElseIf ltmpValue = 2751420 Then
            AttckVal2Pos = 28
        ElseIf ltmpValue = 2649578 Then
            AttckVal2Pos = 29
        ElseIf ltmpValue = 2555007 Then
            AttckVal2Pos = 30
        ElseIf ltmpValue = 2466954 Then
            AttckVal2Pos = 31
        ElseIf ltmpValue = 2384767 Then
            AttckVal2Pos = 32
        ElseIf ltmpValue = 2235797 Then
            AttckVal2Pos = 33
        ElseIf ltmpValue = 2168080 Then
            AttckVal2Pos = 34
        ElseIf ltmpValue = 2168080 Then
            AttckVal2Pos = 35
        ElseIf ltmpValue = 2104344 Then
            AttckVal2Pos = 36
        ElseIf ltmpValue = 1987490 Then
            AttckVal2Pos = 37
        ElseIf ltmpValue = 1933798 Then
            AttckVal2Pos = 38
        ElseIf ltmpValue = 1882931 Then
            AttckVal2Pos = 39
        ElseIf ltmpValue = 1834672 Then
            AttckVal2Pos = 40
        ElseIf ltmpValue = 1788824 Then
            ' Positions in this table are counted from 1, while the soft knee routines below count
            ' from 0. The two kinds of position do not share a starting point, so one cannot be
            ' passed for the other unchanged.
            AttckVal2Pos = 41
        ElseIf ltmpValue = 1745212 Then
            AttckVal2Pos = 42
        ElseIf ltmpValue = 1703676 Then
            AttckVal2Pos = 43
        ElseIf ltmpValue = 1664070 Then
            AttckVal2Pos = 44
        ElseIf ltmpValue = 1626265 Then
            AttckVal2Pos = 45
        ElseIf ltmpValue = 1590139 Then
            AttckVal2Pos = 46
        ElseIf ltmpValue = 1555583 Then
            AttckVal2Pos = 47
        ElseIf ltmpValue = 1522498 Then
            AttckVal2Pos = 48
        ElseIf ltmpValue = 1490790 Then
            AttckVal2Pos = 49
        ElseIf ltmpValue = 1460376 Then
            AttckVal2Pos = 50
        ElseIf ltmpValue = 1431178 Then
            AttckVal2Pos = 51
        ElseIf ltmpValue = 1403125 Then
            AttckVal2Pos = 52
        ElseIf ltmpValue = 1376151 Then
            AttckVal2Pos = 53
        ElseIf ltmpValue = 1350194 Then
            AttckVal2Pos = 54
        ElseIf ltmpValue = 1325198 Then
            AttckVal2Pos = 55
        ElseIf ltmpValue = 1301110 Then
            AttckVal2Pos = 56
        ElseIf ltmpValue = 1277883 Then
            AttckVal2Pos = 57
        ElseIf ltmpValue = 1255471 Then
            AttckVal2Pos = 58
        ElseIf ltmpValue = 1233831 Then
            AttckVal2Pos = 59
        ElseIf ltmpValue = 1212924 Then
            AttckVal2Pos = 60
        ElseIf ltmpValue = 1192715 Then
            AttckVal2Pos = 61
        ElseIf ltmpValue = 1173167 Then
            AttckVal2Pos = 62
        ElseIf ltmpValue = 1154250 Then
            AttckVal2Pos = 63
        ElseIf ltmpValue = 1135934 Then
            AttckVal2Pos = 64
        ElseIf ltmpValue = 1118189 Then
            AttckVal2Pos = 65
        ElseIf ltmpValue = 1100991 Then
            AttckVal2Pos = 66
        ElseIf ltmpValue = 1084313 Then
            AttckVal2Pos = 67
        ElseIf ltmpValue = 1068134 Then
            AttckVal2Pos = 68
        ElseIf ltmpValue = 1052430 Then
            AttckVal2Pos = 69
        ElseIf ltmpValue = 1037181 Then
            AttckVal2Pos = 70
        ElseIf ltmpValue = 1022367 Then
            AttckVal2Pos = 71
        ElseIf ltmpValue = 1007971 Then
            AttckVal2Pos = 72
        ElseIf ltmpValue = 993975 Then
            AttckVal2Pos = 73
        ElseIf ltmpValue = 980362 Then
            AttckVal2Pos = 74
        ElseIf ltmpValue = 967117 Then
            AttckVal2Pos = 75
        ElseIf ltmpValue = 954225 Then
            AttckVal2Pos = 76
        ElseIf ltmpValue = 941672 Then
            AttckVal2Pos = 77
        ElseIf ltmpValue = 929445 Then
            AttckVal2Pos = 78
        ElseIf ltmpValue = 917532 Then
            AttckVal2Pos = 79
        ElseIf ltmpValue = 905920 Then
            AttckVal2Pos = 80
        ElseIf ltmpValue = 894598 Then
            AttckVal2Pos = 81
        ElseIf ltmpValue = 894598 Then
            AttckVal2Pos = 82
        ElseIf ltmpValue = 883556 Then
            AttckVal2Pos = 83
        ElseIf ltmpValue = 862270 Then
            AttckVal2Pos = 84
        ElseIf ltmpValue = 852007 Then
            AttckVal2Pos = 85
        ElseIf ltmpValue = 841985 Then
            AttckVal2Pos = 86
        ElseIf ltmpValue = 841985 Then
            AttckVal2Pos = 87
        ElseIf ltmpValue = 822633 Then
            AttckVal2Pos = 88
        ElseIf ltmpValue = 822633 Then
            AttckVal2Pos = 89
        ElseIf ltmpValue = 813286 Then
            AttckVal2Pos = 90
        ElseIf ltmpValue = 804150 Then
            AttckVal2Pos = 91
        ElseIf ltmpValue = 795217 Then
            AttckVal2Pos = 92
        ElseIf ltmpValue = 786479 Then
            AttckVal2Pos = 93
        ElseIf ltmpValue = 777932 Then
            AttckVal2Pos = 94
        ElseIf ltmpValue = 769569 Then
            AttckVal2Pos = 95
        ElseIf ltmpValue = 761384 Then
            AttckVal2Pos = 96
        ElseIf ltmpValue = 753370 Then
            AttckVal2Pos = 97
        ElseIf ltmpValue = 745524 Then
            AttckVal2Pos = 98
        ElseIf ltmpValue = 737840 Then
            AttckVal2Pos = 99
        ElseIf ltmpValue = 722936 Then
            ' These raw values are not spaced by a constant step. The gap is 7684 from 745524 to
            ' 737840 just above, and 14904 from 737840 to 722936 here. No single division
            ' reproduces the table, so every entry is kept by hand.
            AttckVal2Pos = 100
        ElseIf ltmpValue = 715708 Then
            AttckVal2Pos = 101
        Else
            ' An unmatched value returns 1, the same result the first branch gives for 608744350.
            ' A caller therefore cannot tell an unknown raw value from the first position by the
            ' result alone.
            AttckVal2Pos = 1
        End If

    End Function

    'Routine to populate Soft Knee Drop-Down from Pos2 value
    Private Function SoftKneePos2Val(ByVal ltmpValue As Integer) As Long

        ' Each position adds 4194304 to the raw value, and each position is half a decibel. For
        ' example, position 6 gives 6 * 4194304 = 25165824, which is 3 dB. Positions 0 to 48 cover
        ' 0 to 24 dB.
        If ltmpValue = 0 Then ' corresponds to 0 db on the combo box
            ' The raw value is always position times 4194304, starting from zero here. For
            ' example, position 48 gives 48 * 4194304 = 201326592, which is 24 dB at half a
            ' decibel per position.
            SoftKneePos2Val = 0
        ElseIf ltmpValue = 1 Then ' corresponds to .5 db on the combo box
            SoftKneePos2Val = 4194304
        ElseIf ltmpValue = 2 Then ' corresponds to 1 db on the combo box
            SoftKneePos2Val = 8388608
        ElseIf ltmpValue = 3 Then
            ' Position 3 gives 3 * 4194304 = 12582912, which is 1.5 dB. The label written after
            ' the table is built from the position, so it reads "1.5 dB".
            SoftKneePos2Val = 12582912
        ElseIf ltmpValue = 4 Then
            SoftKneePos2Val = 16777216
        ElseIf ltmpValue = 5 Then
            SoftKneePos2Val = 20971520
        ElseIf ltmpValue = 6 Then '3 db
            SoftKneePos2Val = 25165824
        ElseIf ltmpValue = 7 Then '3.5 db
            SoftKneePos2Val = 29360128
        ElseIf ltmpValue = 8 Then '4db
            SoftKneePos2Val = 33554432
        ElseIf ltmpValue = 9 Then
            SoftKneePos2Val = 37748736
        ElseIf ltmpValue = 10 Then
            ' Position 10 gives 10 * 4194304 = 41943040, or 5 dB. Each entry can be checked
            ' against that product when the table is edited.
            SoftKneePos2Val = 41943040
        ElseIf ltmpValue = 11 Then '5.5db
            SoftKneePos2Val = 46137344
        ElseIf ltmpValue = 12 Then '6db
            SoftKneePos2Val = 50331648
        ElseIf ltmpValue = 13 Then '6.5db
            SoftKneePos2Val = 54525952
        ElseIf ltmpValue = 14 Then '7db
            SoftKneePos2Val = 58720256
        ElseIf ltmpValue = 15 Then '7.5db
            SoftKneePos2Val = 62914560
        ElseIf ltmpValue = 16 Then '8db
            SoftKneePos2Val = 67108864
        ElseIf ltmpValue = 17 Then
            SoftKneePos2Val = 71303168
        ElseIf ltmpValue = 18 Then
            SoftKneePos2Val = 75497472
        ElseIf ltmpValue = 19 Then
            SoftKneePos2Val = 79691776
        ElseIf ltmpValue = 20 Then
            SoftKneePos2Val = 83886080
        ElseIf ltmpValue = 21 Then
            SoftKneePos2Val = 88080384
        ElseIf ltmpValue = 22 Then
            SoftKneePos2Val = 92274688
        ElseIf ltmpValue = 23 Then
            SoftKneePos2Val = 96468992
        ElseIf ltmpValue = 24 Then
            SoftKneePos2Val = 100663296
        ElseIf ltmpValue = 25 Then
            SoftKneePos2Val = 104857600
        ElseIf ltmpValue = 26 Then
            SoftKneePos2Val = 109051904
        ElseIf ltmpValue = 27 Then
            SoftKneePos2Val = 113246208
        ElseIf ltmpValue = 28 Then
            SoftKneePos2Val = 117440512
        ElseIf ltmpValue = 29 Then
            SoftKneePos2Val = 121634816
        ElseIf ltmpValue = 30 Then
            SoftKneePos2Val = 125829120
        ElseIf ltmpValue = 31 Then
            SoftKneePos2Val = 130023424
        ElseIf ltmpValue = 32 Then
            ' Position 32 gives 32 * 4194304 = 134217728, or 16 dB. The function is declared to
            ' return Long, and its largest table value, 201326592 at position 48, fits within that
            ' type.
            SoftKneePos2Val = 134217728
        ElseIf ltmpValue = 33 Then
            SoftKneePos2Val = 138412032
        ElseIf ltmpValue = 34 Then
            SoftKneePos2Val = 142606336
        ElseIf ltmpValue = 35 Then
            SoftKneePos2Val = 146800640
        ElseIf ltmpValue = 36 Then
            SoftKneePos2Val = 150994944
        ElseIf ltmpValue = 37 Then
            SoftKneePos2Val = 155189248
        ElseIf ltmpValue = 38 Then
            SoftKneePos2Val = 159383552
        ElseIf ltmpValue = 39 Then
            SoftKneePos2Val = 163577856
        ElseIf ltmpValue = 40 Then
            SoftKneePos2Val = 167772160
        ElseIf ltmpValue = 41 Then
            SoftKneePos2Val = 171966464
        ElseIf ltmpValue = 42 Then
            SoftKneePos2Val = 176160768
        ElseIf ltmpValue = 43 Then
            SoftKneePos2Val = 180355072
        ElseIf ltmpValue = 44 Then
            SoftKneePos2Val = 184549376
        ElseIf ltmpValue = 45 Then
            SoftKneePos2Val = 188743680
        ElseIf ltmpValue = 46 Then
            SoftKneePos2Val = 192937984
        ElseIf ltmpValue = 47 Then
            SoftKneePos2Val = 197132288
        ElseIf ltmpValue = 48 Then
            ' Position 48 is the top of the table. Position 49 or above goes to the Else branch
            ' and returns 1, but the label is still computed from the position. For example, 50
            ' shows "25 dB" while the returned value is 1.
            SoftKneePos2Val = 201326592
        Else
            ' Positions outside 0 to 48 return 1, which no position in this table produces.
            SoftKneePos2Val = 1
        End If

        ' The label is computed from the position, not from the returned value, so it is written
        ' even for an out-of-range position. Dividing an Integer with / gives a Double, so 7 / 2 =
        ' 3.5 shows as "3.5 dB" and 6 / 2 shows as "3 dB".
        txtSoftKnee.Text = Format(CDbl(ltmpValue / 2), "##.#") & " dB"

        ' The "##.#" pattern shows no digit for zero and would leave only " dB", so this override
        ' must stay after the Format line.
        If ltmpValue = 0 Then
            ' The text box is changed as a side effect of every call, so calling this function
            ' only to obtain a raw value still rewrites txtSoftKnee. The returned value and the
            ' label both come from the same position argument.
            txtSoftKnee.Text = "0 dB"
        End If

    End Function

    'Routine to populate Soft Knee Value from Pos2 Value
    Private Function SoftKneeVal2Pos(ByVal ltmpValue As String) As Integer

        ' This reverses SoftKneePos2Val. The string is converted to a number for each comparison
        ' under Option Strict Off, and the first matching branch wins.
        If ltmpValue = 0 Then
            ' Only a raw value equal to 0 returns position 0. For a value in the table, the
            ' position equals the value divided by 4194304; for example, 25165824 / 4194304 = 6.
            SoftKneeVal2Pos = 0
        ElseIf ltmpValue = 4194304 Then
            ' Passing a value from SoftKneePos2Val back here returns the original position for
            ' every position from 0 to 48. For a position outside that range, SoftKneePos2Val
            ' returns 1, which is not in this table, so the round trip ends at position 1.
            SoftKneeVal2Pos = 1
        ElseIf ltmpValue = 8388608 Then
            SoftKneeVal2Pos = 2
        ElseIf ltmpValue = 12582912 Then
            SoftKneeVal2Pos = 3
        ElseIf ltmpValue = 16777216 Then
            SoftKneeVal2Pos = 4
        ElseIf ltmpValue = 20971520 Then
            SoftKneeVal2Pos = 5
        ElseIf ltmpValue = 25165824 Then
            SoftKneeVal2Pos = 6
        ElseIf ltmpValue = 29360128 Then
            SoftKneeVal2Pos = 7
        ElseIf ltmpValue = 33554432 Then
            SoftKneeVal2Pos = 8
        ElseIf ltmpValue = 37748736 Then
            SoftKneeVal2Pos = 9
        ElseIf ltmpValue = 41943040 Then
            SoftKneeVal2Pos = 10
        ElseIf ltmpValue = 46137344 Then
            SoftKneeVal2Pos = 11
        ElseIf ltmpValue = 50331648 Then
            ' Matching is exact. 50331648 returns 12, but 50331649, one above it, matches no
            ' branch and falls to the default instead of rounding to 12.
            SoftKneeVal2Pos = 12
        ElseIf ltmpValue = 54525952 Then
            SoftKneeVal2Pos = 13
        ElseIf ltmpValue = 58720256 Then
            SoftKneeVal2Pos = 14
        ElseIf ltmpValue = 62914560 Then
            SoftKneeVal2Pos = 15
        ElseIf ltmpValue = 67108864 Then
            SoftKneeVal2Pos = 16
        ElseIf ltmpValue = 71303168 Then
            SoftKneeVal2Pos = 17
        ElseIf ltmpValue = 75497472 Then
            SoftKneeVal2Pos = 18
        ElseIf ltmpValue = 79691776 Then
            SoftKneeVal2Pos = 19
        ElseIf ltmpValue = 83886080 Then
            SoftKneeVal2Pos = 20
        ElseIf ltmpValue = 88080384 Then
            SoftKneeVal2Pos = 21
        ElseIf ltmpValue = 92274688 Then
            SoftKneeVal2Pos = 22
        ElseIf ltmpValue = 96468992 Then
            SoftKneeVal2Pos = 23
        ElseIf ltmpValue = 100663296 Then
            SoftKneeVal2Pos = 24
        ElseIf ltmpValue = 104857600 Then
            SoftKneeVal2Pos = 25
        ElseIf ltmpValue = 109051904 Then
            SoftKneeVal2Pos = 26
        ElseIf ltmpValue = 113246208 Then
            SoftKneeVal2Pos = 27
        ElseIf ltmpValue = 117440512 Then
            SoftKneeVal2Pos = 28
        ElseIf ltmpValue = 121634816 Then
            SoftKneeVal2Pos = 29
        ElseIf ltmpValue = 125829120 Then
            SoftKneeVal2Pos = 30
        ElseIf ltmpValue = 130023424 Then
            SoftKneeVal2Pos = 31
        ElseIf ltmpValue = 134217728 Then
            ' 134217728 returns 32, which SoftKneePos2Val labels "16 dB". Lookup walks the
            ' branches in order, so larger raw values need more comparisons before they match.
            SoftKneeVal2Pos = 32
        ElseIf ltmpValue = 138412032 Then
            SoftKneeVal2Pos = 33
        ElseIf ltmpValue = 142606336 Then
            SoftKneeVal2Pos = 34
        ElseIf ltmpValue = 146800640 Then
            SoftKneeVal2Pos = 35
        ElseIf ltmpValue = 150994944 Then
            SoftKneeVal2Pos = 36
        ElseIf ltmpValue = 155189248 Then
            SoftKneeVal2Pos = 37
        ElseIf ltmpValue = 159383552 Then
            SoftKneeVal2Pos = 38
        ElseIf ltmpValue = 163577856 Then
            SoftKneeVal2Pos = 39
        ElseIf ltmpValue = 167772160 Then
            SoftKneeVal2Pos = 40
        ElseIf ltmpValue = 171966464 Then
            SoftKneeVal2Pos = 41
        ElseIf ltmpValue = 176160768 Then
            SoftKneeVal2Pos = 42
        ElseIf ltmpValue = 180355072 Then
            SoftKneeVal2Pos = 43
        ElseIf ltmpValue = 184549376 Then
            SoftKneeVal2Pos = 44
        ElseIf ltmpValue = 188743680 Then
            SoftKneeVal2Pos = 45
        ElseIf ltmpValue = 192937984 Then
            SoftKneeVal2Pos = 46
        ElseIf ltmpValue = 197132288 Then
            SoftKneeVal2Pos = 47
        ElseIf ltmpValue = 201326592 Then
            ' 201326592 is 48 * 4194304, the largest value listed. The next step, 205520896, has
            ' no branch of its own, so it falls to the default.
            SoftKneeVal2Pos = 48
        Else
            ' A raw value that is not in the table maps to position 1 (0.5 dB), not position 0.
            SoftKneeVal2Pos = 1
        End If

    End Function

#End Region

End Class
