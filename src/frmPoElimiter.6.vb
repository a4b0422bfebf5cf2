Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a raw ratio value read from the device back to a slider position from 1 to 100, the
    ''' reverse of RatioPos2Val. Each literal must equal the matching RatioPos2Val entry exactly,
    ''' because matching is by equality with no tolerance. A value that is one count off falls
    ''' through to position 1.
    ''' </summary>
    Private Function RatioVal2Pos(ByVal ltmpValue As String) As Integer
        ' The parameter is a String compared with numbers, so VB converts the text to Double
        ' before each comparison. "0" and "0.0" both match here, and text that is not a number
        ' throws InvalidCastException instead of reaching the Else.
        If ltmpValue = 0 Then
            ' Raw 0 and any value missing from the table both return 1. A result of 1 therefore
            ' does not show whether the device really reported 0 or reported something unmatched.
            RatioVal2Pos = 1
        ElseIf ltmpValue = -1.073741824E+09 Then
            ' The E-notation literal is the Double -1073741824, which is exactly half of
            ' -2147483648 and equals RatioPos2Val's position-2 entry. A Double holds every whole
            ' number of this size exactly, so equality succeeds when the text parses to that same
            ' whole number.
            RatioVal2Pos = 2
        ElseIf ltmpValue = -1.431655765E+09 Then
            ' The branches are tried top to bottom, and the string is converted to Double again
            ' for each comparison. A value for position 100 is therefore converted and compared
            ' 100 times before it matches, and an unmatched value 101 times.
            RatioVal2Pos = 3
        ElseIf ltmpValue = -1.610612736E+09 Then
            RatioVal2Pos = 4
        ElseIf ltmpValue = -1.717986918E+09 Then
            ' Position 5 comes from 2147483648 × 4 / 5 = 1717986918.4, with the .4 dropped. A
            ' reading of -1717986918.4 or -1717986919 would not match and would show as position
            ' 1.
            RatioVal2Pos = 5
        ElseIf ltmpValue = -1.789569706E+09 Then
            RatioVal2Pos = 6
        ElseIf ltmpValue = -1.840700269E+09 Then
            ' Position 7 comes from 2147483648 × 6 / 7 = 1840700269.71. It is stored as
            ' -1840700269, not rounded to -1840700270. A value rounded to the nearest whole number
            ' misses this entry.
            RatioVal2Pos = 7
        ElseIf ltmpValue = -1.879048192E+09 Then
            ' Positions that are powers of two (2, 4, 8, 16, 32, 64) divide 2147483648 with no
            ' fraction. Position 8 is 2147483648 − 2147483648 / 8 = 1879048192, negated.
            RatioVal2Pos = 8
        ElseIf ltmpValue = -1.908874353E+09 Then
            RatioVal2Pos = 9
        ElseIf ltmpValue = -1.932735283E+09 Then
            RatioVal2Pos = 10
        ElseIf ltmpValue = -1.952257861E+09 Then
            RatioVal2Pos = 11
        ElseIf ltmpValue = -1.968526677E+09 Then
            RatioVal2Pos = 12
        ElseIf ltmpValue = -1.982292598E+09 Then
            RatioVal2Pos = 13
        ElseIf ltmpValue = -1.994091958E+09 Then
            RatioVal2Pos = 14
        ElseIf ltmpValue = -2.004318071E+09 Then
            RatioVal2Pos = 15
        ElseIf ltmpValue = -2.01326592E+09 Then
            ' The mantissa drops a trailing zero: -2.01326592E+09 is -2013265920, the same number
            ' RatioPos2Val returns for position 16. Writing it with fewer digits does not change
            ' the Double.
            RatioVal2Pos = 16
        ElseIf ltmpValue = -2.02116108E+09 Then
            RatioVal2Pos = 17
        ElseIf ltmpValue = -2.028179E+09 Then
            ' Three trailing zeros are dropped here, and -2.028179E+09 still equals -2028179000
            ' exactly. Any literal edited to a different digit count must keep the same whole
            ' value.
            RatioVal2Pos = 18
        ElseIf ltmpValue = -2.034458192E+09 Then
            RatioVal2Pos = 19
        ElseIf ltmpValue = -2.040109465E+09 Then
            RatioVal2Pos = 20
        ElseIf ltmpValue = -2.045222521E+09 Then
            RatioVal2Pos = 21
        ElseIf ltmpValue = -2.049870754E+09 Then
            RatioVal2Pos = 22
        ElseIf ltmpValue = -2.054114793E+09 Then
            RatioVal2Pos = 23
        ElseIf ltmpValue = -2.058005162E+09 Then
            RatioVal2Pos = 24
        ElseIf ltmpValue = -2.061584302E+09 Then
            RatioVal2Pos = 25
        ElseIf ltmpValue = -2.064888123E+09 Then
            RatioVal2Pos = 26
        ElseIf ltmpValue = -2.067947216E+09 Then
            RatioVal2Pos = 27
        ElseIf ltmpValue = -2.070787803E+09 Then
            RatioVal2Pos = 28
        ElseIf ltmpValue = -2.073432487E+09 Then
            RatioVal2Pos = 29
        ElseIf ltmpValue = -2.075900859E+09 Then
            RatioVal2Pos = 30
        ElseIf ltmpValue = -2.078209981E+09 Then
            RatioVal2Pos = 31
        ElseIf ltmpValue = -2.080374784E+09 Then
            ' Position 32 is -2147483648 + 2147483648 / 32 = -2147483648 + 67108864 = -2080374784.
            ' For power-of-two positions the entry sits exactly one n-th of 2147483648 above
            ' -2147483648.
            RatioVal2Pos = 32
        ElseIf ltmpValue = -2.082408385E+09 Then
            RatioVal2Pos = 33
        ElseIf ltmpValue = -2.084322364E+09 Then
            RatioVal2Pos = 34
        ElseIf ltmpValue = -2.086126972E+09 Then
            RatioVal2Pos = 35
        ElseIf ltmpValue = -2.087831324E+09 Then
            RatioVal2Pos = 36
        ElseIf ltmpValue = -2.089443549E+09 Then
            RatioVal2Pos = 37
        ElseIf ltmpValue = -2.09097092E+09 Then
            RatioVal2Pos = 38
        ElseIf ltmpValue = -2.092419964E+09 Then
            RatioVal2Pos = 39
        ElseIf ltmpValue = -2.093796556E+09 Then
            RatioVal2Pos = 40
        ElseIf ltmpValue = -2.095105998E+09 Then
            RatioVal2Pos = 41
        ElseIf ltmpValue = -2.096353084E+09 Then
            RatioVal2Pos = 42
        ElseIf ltmpValue = -2.097542167E+09 Then
            RatioVal2Pos = 43
        ElseIf ltmpValue = -2.098677201E+09 Then
            RatioVal2Pos = 44
        ElseIf ltmpValue = -2.099761789E+09 Then
            RatioVal2Pos = 45
        ElseIf ltmpValue = -2.10079922E+09 Then
            RatioVal2Pos = 46
        ElseIf ltmpValue = -2.101792506E+09 Then
            RatioVal2Pos = 47
        ElseIf ltmpValue = -2.102744405E+09 Then
            RatioVal2Pos = 48
        ElseIf ltmpValue = -2.103657451E+09 Then
            RatioVal2Pos = 49
        ElseIf ltmpValue = -2.104533975E+09 Then
            ' Position 50 traced: 2147483648 × 49 = 105226698752, divided by 50 is 2104533975.04,
            ' which gives -2104533975 after dropping the fraction.
            RatioVal2Pos = 50
        ElseIf ltmpValue = -2.105376125E+09 Then
            RatioVal2Pos = 51
        ElseIf ltmpValue = -2.106185885E+09 Then
            RatioVal2Pos = 52
        ElseIf ltmpValue = -2.106965088E+09 Then
            RatioVal2Pos = 53
        ElseIf ltmpValue = -2.107715432E+09 Then
            RatioVal2Pos = 54
        ElseIf ltmpValue = -2.10843849E+09 Then
            RatioVal2Pos = 55
        ElseIf ltmpValue = -2.109135725E+09 Then
            RatioVal2Pos = 56
        ElseIf ltmpValue = -2.109808496E+09 Then
            RatioVal2Pos = 57
        ElseIf ltmpValue = -2.110458067E+09 Then
            RatioVal2Pos = 58
        ElseIf ltmpValue = -2.11108562E+09 Then
            RatioVal2Pos = 59
        ElseIf ltmpValue = -2.111692253E+09 Then
            RatioVal2Pos = 60
        ElseIf ltmpValue = -2.112278998E+09 Then
            RatioVal2Pos = 61
        ElseIf ltmpValue = -2.112846814E+09 Then
            RatioVal2Pos = 62
        ElseIf ltmpValue = -2.113396605E+09 Then
            RatioVal2Pos = 63
        ElseIf ltmpValue = -2.113929216E+09 Then
            ' Position 64 is -2147483648 + 33554432 = -2113929216, with no fraction to drop.
            RatioVal2Pos = 64
        ElseIf ltmpValue = -2.114445438E+09 Then
            RatioVal2Pos = 65
        ElseIf ltmpValue = -2.114946016E+09 Then
            RatioVal2Pos = 66
        ElseIf ltmpValue = -2.115431653E+09 Then
            RatioVal2Pos = 67
        ElseIf ltmpValue = -2.115903006E+09 Then
            RatioVal2Pos = 68
        ElseIf ltmpValue = -2.116360696E+09 Then
            RatioVal2Pos = 69
        ElseIf ltmpValue = -2.11680531E+09 Then
            ' -2.11680531E+09 expands to -2116805310 and matches RatioPos2Val position 70, where
            ' the trailing zero appears in full.
            RatioVal2Pos = 70
        ElseIf ltmpValue = -2.117237399E+09 Then
            RatioVal2Pos = 71
        ElseIf ltmpValue = -2.117657486E+09 Then
            RatioVal2Pos = 72
        ElseIf ltmpValue = -2.118066063E+09 Then
            RatioVal2Pos = 73
        ElseIf ltmpValue = -2.118463598E+09 Then
            RatioVal2Pos = 74
        ElseIf ltmpValue = -2.118850532E+09 Then
            RatioVal2Pos = 75
        ElseIf ltmpValue = -2.119227284E+09 Then
            RatioVal2Pos = 76
        ElseIf ltmpValue = -2.119594249E+09 Then
            RatioVal2Pos = 77
        ElseIf ltmpValue = -2.119951806E+09 Then
            RatioVal2Pos = 78
        ElseIf ltmpValue = -2.12030031E+09 Then
            ' -2.12030031E+09 expands to -2120300310 and equals RatioPos2Val position 79.
            RatioVal2Pos = 79
        ElseIf ltmpValue = -2.120640102E+09 Then
            RatioVal2Pos = 80
        ElseIf ltmpValue = -2.120971504E+09 Then
            RatioVal2Pos = 81
        ElseIf ltmpValue = -2.121294823E+09 Then
            RatioVal2Pos = 82
        ElseIf ltmpValue = -2.121610351E+09 Then
            RatioVal2Pos = 83
        ElseIf ltmpValue = -2.121918366E+09 Then
            RatioVal2Pos = 84
        ElseIf ltmpValue = -2.122219134E+09 Then
            RatioVal2Pos = 85
        ElseIf ltmpValue = -2.122512907E+09 Then
            RatioVal2Pos = 86
        ElseIf ltmpValue = -2.122799927E+09 Then
            RatioVal2Pos = 87
        ElseIf ltmpValue = -2.123080424E+09 Then
            RatioVal2Pos = 88
        ElseIf ltmpValue = -2.123354618E+09 Then
            RatioVal2Pos = 89
        ElseIf ltmpValue = -2.123622718E+09 Then
            RatioVal2Pos = 90
        ElseIf ltmpValue = -2.123884926E+09 Then
            RatioVal2Pos = 91
        ElseIf ltmpValue = -2.124141434E+09 Then
            RatioVal2Pos = 92
        ElseIf ltmpValue = -2.124392425E+09 Then
            RatioVal2Pos = 93
        ElseIf ltmpValue = -2.124638077E+09 Then
            RatioVal2Pos = 94
        ElseIf ltmpValue = -2.124878556E+09 Then
            RatioVal2Pos = 95
        ElseIf ltmpValue = -2.125114026E+09 Then
            RatioVal2Pos = 96
        ElseIf ltmpValue = -2.125344641E+09 Then
            RatioVal2Pos = 97
        ElseIf ltmpValue = -2.125570549E+09 Then
            RatioVal2Pos = 98
        ElseIf ltmpValue = -2.125791893E+09 Then
            ' Near the top of the table neighbouring entries differ by only a few hundred thousand
            ' counts. From 99 to 100 the gap is 216918, against 1073741824 from 1 to 2. Yet a
            ' value between two entries still lands at position 1, not the nearer position.
            RatioVal2Pos = 99
        ElseIf ltmpValue = -2.126008811E+09 Then
            ' Position 100 comes from 2147483648 × 99 / 100 = 2126008811.52. Dropping the fraction
            ' gives -2126008811, whereas rounding would give -2126008812, which fails to match.
            RatioVal2Pos = 100
        Else
            ' Any raw value not in the table shows as position 1, the same as raw 0. This includes
            ' the 1 that RatioPos2Val returns for an unknown position.
            RatioVal2Pos = 1
        End If

    End Function


    ''' <summary>
    ''' Converts a slider position to the raw ratio value sent to the device, and writes the ratio
    ''' text as a side effect. Entry n equals -2147483648 × (n − 1) / n with the fraction dropped
    ''' toward zero. For n = 3 that is -1431655765.33, stored as -1431655765; for n = 18 it is
    ''' -2028179000.9, stored as -2028179000. Every entry fits in a signed 32-bit value, though the
    ''' return type is Long.
    ''' </summary>
    Private Function RatioPos2Val(ByVal ltmpValue As Integer) As Long
        ' The argument is an Integer, so these comparisons are exact integer tests with no text
        ' conversion. The most negative entry is position 100, so -2147483648 itself never appears
        ' in the table.
        If ltmpValue = 1 Then
            ' Position 1 is a 1:1 ratio and maps to 0. Values grow more negative as the ratio
            ' rises, and each step is smaller than the one before.
            RatioPos2Val = 0
        ElseIf ltmpValue = 2 Then
            ' Position 2 is the largest single step, half of 2147483648. Every later step shrinks,
            ' because the entry for n is 2147483648 / n above -2147483648.
            RatioPos2Val = -1073741824
        ElseIf ltmpValue = 3 Then
            ' Each literal here must stay numerically identical to the Double literal at the same
            ' position in RatioVal2Pos. If either side changes alone, a value written by this
            ' function and read back will show as position 1.
            RatioPos2Val = -1431655765
        ElseIf ltmpValue = 4 Then
            ' Position 4 is -2147483648 + 536870912 = -1610612736, exact because 4 divides
            ' 2147483648.
            RatioPos2Val = -1610612736
        ElseIf ltmpValue = 5 Then
            RatioPos2Val = -1717986918
        ElseIf ltmpValue = 6 Then
            ' Position 6 comes from 2147483648 × 5 / 6 = 1789569706.67, truncated toward zero to
            ' 1789569706 and negated.
            RatioPos2Val = -1789569706
        ElseIf ltmpValue = 7 Then
            RatioPos2Val = -1840700269
        ElseIf ltmpValue = 8 Then
            RatioPos2Val = -1879048192
        ElseIf ltmpValue = 9 Then
            RatioPos2Val = -1908874353
        ElseIf ltmpValue = 10 Then
            ' Worked check of the rule: 2147483648 × 9 / 10 = 1932735283.2, stored as -1932735283.
            RatioPos2Val = -1932735283
        ElseIf ltmpValue = 11 Then
            RatioPos2Val = -1952257861
        ElseIf ltmpValue = 12 Then
            RatioPos2Val = -1968526677
        ElseIf ltmpValue = 13 Then
            RatioPos2Val = -1982292598
        ElseIf ltmpValue = 14 Then
            RatioPos2Val = -1994091958
        ElseIf ltmpValue = 15 Then
            RatioPos2Val = -2004318071
        ElseIf ltmpValue = 16 Then
            ' Position 16 is -2147483648 + 134217728 = -2013265920. RatioVal2Pos writes the same
            ' value as -2.01326592E+09.
            RatioPos2Val = -2013265920
        ElseIf ltmpValue = 17 Then
            RatioPos2Val = -2021161080
        ElseIf ltmpValue = 18 Then
            RatioPos2Val = -2028179000
        ElseIf ltmpValue = 19 Then
            RatioPos2Val = -2034458192
        ElseIf ltmpValue = 20 Then
            RatioPos2Val = -2040109465
        ElseIf ltmpValue = 21 Then
            RatioPos2Val = -2045222521
        ElseIf ltmpValue = 22 Then
            RatioPos2Val = -2049870754
        ElseIf ltmpValue = 23 Then
            RatioPos2Val = -2054114793
        ElseIf ltmpValue = 24 Then
            RatioPos2Val = -2058005162
        ElseIf ltmpValue = 25 Then
            RatioPos2Val = -2061584302
        ElseIf ltmpValue = 26 Then
            RatioPos2Val = -2064888123
        ElseIf ltmpValue = 27 Then
            RatioPos2Val = -2067947216
        ElseIf ltmpValue = 28 Then
            RatioPos2Val = -2070787803
        ElseIf ltmpValue = 29 Then
            RatioPos2Val = -2073432487
        ElseIf ltmpValue = 30 Then
            RatioPos2Val = -2075900859
        ElseIf ltmpValue = 31 Then
            RatioPos2Val = -2078209981
        ElseIf ltmpValue = 32 Then
            ' Position 32 is exact: 2147483648 / 32 = 67108864, and -2147483648 + 67108864 =
            ' -2080374784.
            RatioPos2Val = -2080374784
        ElseIf ltmpValue = 33 Then
            RatioPos2Val = -2082408385
        ElseIf ltmpValue = 34 Then
            RatioPos2Val = -2084322364
        ElseIf ltmpValue = 35 Then
            RatioPos2Val = -2086126972
        ElseIf ltmpValue = 36 Then
            RatioPos2Val = -2087831324
        ElseIf ltmpValue = 37 Then
            RatioPos2Val = -2089443549
        ElseIf ltmpValue = 38 Then
            RatioPos2Val = -2090970920
        ElseIf ltmpValue = 39 Then
            RatioPos2Val = -2092419964
        ElseIf ltmpValue = 40 Then
            RatioPos2Val = -2093796556
        ElseIf ltmpValue = 41 Then
            RatioPos2Val = -2095105998
        ElseIf ltmpValue = 42 Then
            RatioPos2Val = -2096353084
        ElseIf ltmpValue = 43 Then
            RatioPos2Val = -2097542167
        ElseIf ltmpValue = 44 Then
            RatioPos2Val = -2098677201
        ElseIf ltmpValue = 45 Then
            RatioPos2Val = -2099761789
        ElseIf ltmpValue = 46 Then
            RatioPos2Val = -2100799220
        ElseIf ltmpValue = 47 Then
            RatioPos2Val = -2101792506
        ElseIf ltmpValue = 48 Then
            RatioPos2Val = -2102744405
        ElseIf ltmpValue = 49 Then
            RatioPos2Val = -2103657451
        ElseIf ltmpValue = 50 Then
            ' Position 50 is 105226698752 / 50 = 2104533975.04, stored without the .04 as
            ' -2104533975.
            RatioPos2Val = -2104533975
        ElseIf ltmpValue = 51 Then
            RatioPos2Val = -2105376125
        ElseIf ltmpValue = 52 Then
            RatioPos2Val = -2106185885
        ElseIf ltmpValue = 53 Then
            RatioPos2Val = -2106965088
        ElseIf ltmpValue = 54 Then
            RatioPos2Val = -2107715432
        ElseIf ltmpValue = 55 Then
            RatioPos2Val = -2108438490
        ElseIf ltmpValue = 56 Then
            RatioPos2Val = -2109135725
        ElseIf ltmpValue = 57 Then
            RatioPos2Val = -2109808496
        ElseIf ltmpValue = 58 Then
            RatioPos2Val = -2110458067
        ElseIf ltmpValue = 59 Then
            RatioPos2Val = -2111085620
        ElseIf ltmpValue = 60 Then
            RatioPos2Val = -2111692253
        ElseIf ltmpValue = 61 Then
            RatioPos2Val = -2112278998
        ElseIf ltmpValue = 62 Then
            RatioPos2Val = -2112846814
        ElseIf ltmpValue = 63 Then
            RatioPos2Val = -2113396605
        ElseIf ltmpValue = 64 Then
            ' Position 64 is exact: -2147483648 + 33554432 = -2113929216.
            RatioPos2Val = -2113929216
        ElseIf ltmpValue = 65 Then
            RatioPos2Val = -2114445438
        ElseIf ltmpValue = 66 Then
            RatioPos2Val = -2114946016
        ElseIf ltmpValue = 67 Then
            RatioPos2Val = -2115431653
        ElseIf ltmpValue = 68 Then
            RatioPos2Val = -2115903006
        ElseIf ltmpValue = 69 Then
            RatioPos2Val = -2116360696
        ElseIf ltmpValue = 70 Then
            ' Position 70 is 2147483648 × 69 = 148176371712, divided by 70 is 2116805310.17,
            ' stored as -2116805310.
            RatioPos2Val = -2116805310
        ElseIf ltmpValue = 71 Then
            RatioPos2Val = -2117237399
        ElseIf ltmpValue = 72 Then
            RatioPos2Val = -2117657486
        ElseIf ltmpValue = 73 Then
            RatioPos2Val = -2118066063
        ElseIf ltmpValue = 74 Then
            RatioPos2Val = -2118463598
        ElseIf ltmpValue = 75 Then
            RatioPos2Val = -2118850532
        ElseIf ltmpValue = 76 Then
            RatioPos2Val = -2119227284
        ElseIf ltmpValue = 77 Then
            RatioPos2Val = -2119594249
        ElseIf ltmpValue = 78 Then
            RatioPos2Val = -2119951806
        ElseIf ltmpValue = 79 Then
            ' Position 79 is 2147483648 × 78 / 79 = 2120300310.68. The fraction is dropped rather
            ' than rounded up, giving -2120300310 instead of -2120300311.
            RatioPos2Val = -2120300310
        ElseIf ltmpValue = 80 Then
            RatioPos2Val = -2120640102
        ElseIf ltmpValue = 81 Then
            RatioPos2Val = -2120971504
        ElseIf ltmpValue = 82 Then
            RatioPos2Val = -2121294823
        ElseIf ltmpValue = 83 Then
            RatioPos2Val = -2121610351
        ElseIf ltmpValue = 84 Then
            RatioPos2Val = -2121918366
        ElseIf ltmpValue = 85 Then
            RatioPos2Val = -2122219134
        ElseIf ltmpValue = 86 Then
            RatioPos2Val = -2122512907
        ElseIf ltmpValue = 87 Then
            RatioPos2Val = -2122799927
        ElseIf ltmpValue = 88 Then
            RatioPos2Val = -2123080424
        ElseIf ltmpValue = 89 Then
            RatioPos2Val = -2123354618
        ElseIf ltmpValue = 90 Then
            RatioPos2Val = -2123622718
        ElseIf ltmpValue = 91 Then
            RatioPos2Val = -2123884926
        ElseIf ltmpValue = 92 Then
            RatioPos2Val = -2124141434
        ElseIf ltmpValue = 93 Then
            RatioPos2Val = -2124392425
        ElseIf ltmpValue = 94 Then
            RatioPos2Val = -2124638077
        ElseIf ltmpValue = 95 Then
            RatioPos2Val = -2124878556
        ElseIf ltmpValue = 96 Then
            RatioPos2Val = -2125114026
        ElseIf ltmpValue = 97 Then
            RatioPos2Val = -2125344641
        ElseIf ltmpValue = 98 Then
            RatioPos2Val = -2125570549
        ElseIf ltmpValue = 99 Then
            RatioPos2Val = -2125791893
        ElseIf ltmpValue = 100 Then
            ' Position 100 is 2126008811.52 truncated to -2126008811, the last and
            ' smallest-magnitude step of 216918 from position 99.
            RatioPos2Val = -2126008811
        Else
            ' Positions outside 1 to 100 return 1, which matches no table entry.
            RatioPos2Val = 1
        End If
        ' This runs for every position, including ones outside 1 to 100, so the text always shows
        ' the argument as given; position 4 shows "4:1".
        TxtRatio.Text = ltmpValue & ":1"
    End Function

    ''' <summary>
    ''' Converts a soft knee slider position from 0 to 48 to its raw device value, and writes the
    ''' knee in decibels to txtSoftKnee. Each step is 4194304, so the value is position × 4194304;
    ''' position 12 gives 50331648 and shows 6 dB. A step is half a decibel, so one decibel is
    ''' 8388608, and the top position, 48, is 24 dB at 201326592.
    ''' </summary>
    Private Function SoftKneePos2Val(ByVal ltmpValue As Integer) As Long
        ' The argument is compared as an Integer in order from 0 up. Every returned value fits in
        ' a signed 32-bit integer even though the return type is Long. Positions outside 0 to 48
        ' still reach the Format line, so the text is built from half the position while the
        ' returned value is 1.
        If ltmpValue = 0 Then
            ' Raw 0 is no soft knee. Its text is set by the override after the Format call, not by
            ' this branch.
            SoftKneePos2Val = 0
        ElseIf ltmpValue = 1 Then
            ' One step is 4194304, a half decibel. Every entry below is an exact multiple of it,
            ' so the value can be checked as position × 4194304.
            SoftKneePos2Val = 4194304
        ElseIf ltmpValue = 2 Then
            SoftKneePos2Val = 8388608
        ElseIf ltmpValue = 3 Then
            SoftKneePos2Val = 12582912
        ElseIf ltmpValue = 4 Then
            ' Position 4 is 4 × 4194304 = 16777216, which the text shows as 2 dB.
            SoftKneePos2Val = 16777216
        ElseIf ltmpValue = 5 Then
            SoftKneePos2Val = 20971520
        ElseIf ltmpValue = 6 Then
            SoftKneePos2Val = 25165824
        ElseIf ltmpValue = 7 Then
            SoftKneePos2Val = 29360128
        ElseIf ltmpValue = 8 Then
            SoftKneePos2Val = 33554432
        ElseIf ltmpValue = 9 Then
            SoftKneePos2Val = 37748736
        ElseIf ltmpValue = 10 Then
            SoftKneePos2Val = 41943040
        ElseIf ltmpValue = 11 Then
            SoftKneePos2Val = 46137344
        ElseIf ltmpValue = 12 Then
            SoftKneePos2Val = 50331648
        ElseIf ltmpValue = 13 Then
            SoftKneePos2Val = 54525952
        ElseIf ltmpValue = 14 Then
            SoftKneePos2Val = 58720256
        ElseIf ltmpValue = 15 Then
            SoftKneePos2Val = 62914560
        ElseIf ltmpValue = 16 Then
            ' Position 16 is 16 × 4194304 = 67108864, shown as 8 dB.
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
            ' Position 24 is 12 dB at 100663296, exactly half the top value of 201326592.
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
            ' Position 32 is 16 dB at 134217728, which is 16 × 8388608.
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
            ' Position 40 is 20 dB at 167772160, which is 40 × 4194304.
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
            ' Position 47 is 23.5 dB at 197132288, one step of 4194304 below the top entry.
            SoftKneePos2Val = 197132288
        ElseIf ltmpValue = 48 Then
            ' Position 48 is the highest accepted. 48 × 4194304 = 201326592, and the text shows 24
            ' dB.
            SoftKneePos2Val = 201326592
        Else
            ' Positions outside 0 to 48 return 1, which is not a multiple of 4194304 and so
            ' matches no position.
            SoftKneePos2Val = 1
        End If
        ' The / operator gives a Double, so odd positions give half decibels: position 3 shows
        ' "1.5 dB". The "##.#" pattern has no required digits, so position 1 shows ".5 dB" with no
        ' leading zero, and whole values such as 6 show with no decimal point. The decimal
        ' separator follows the current culture.
        txtSoftKnee.Text = Format(ltmpValue / 2, "##.#") & " dB"
        ' The "##.#" pattern renders zero as an empty string, which would leave " dB". This line
        ' replaces it so position 0 reads "0 dB", so it must stay after the Format call.
        If ltmpValue = 0 Then txtSoftKnee.Text = "0 dB"

    End Function

End Class
