' Converts between numbered positions and stored numeric values for two settings, using lookup
' tables written as If/ElseIf chains. The ratio pair maps positions 1 to 100 onto a fixed list of
' integers and back, and the position-to-value direction also writes an "N:1" label into TxtRatio.
' The release pair maps positions 1 to 21 onto another list, and both of its directions write a
' time label into txtRelease. Each Pos2Val function is the exact inverse of its Val2Pos partner
' over the table range, so any entry added, removed or changed in one chain must be mirrored in
' the other. Option Strict Off lets the String parameters be compared directly against numeric
' literals.
Option Strict Off
Option Explicit On

Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the position whose stored value equals ltmpValue by testing each table entry in turn.
    ''' It inverts RatioPos2Val, so RatioVal2Pos(RatioPos2Val(n)) returns n for every n from 1 to
    ''' 100. The parameter is a String compared with numeric literals under Option Strict Off, so
    ''' the text is converted to a number for each test: "0" and "0.0" both match the first entry.
    ''' Text that cannot be read as a number raises an InvalidCastException instead of reaching the
    ''' Else branch.
    ''' </summary>
    Private Function RatioVal2Pos(ByVal ltmpValue As String) As Integer
        ' Position 1 is the only entry whose value is zero. Every later entry is negative and
        ' lower than the one before, so a value matches at most one branch, and the order of the
        ' tests does not change the result.
        If ltmpValue = 0 Then 'db
            RatioVal2Pos = 1
        ElseIf ltmpValue = -1073741824 Then
            RatioVal2Pos = 2
        ElseIf ltmpValue = -1431655765 Then
            RatioVal2Pos = 3
        ElseIf ltmpValue = -1610612736 Then
            RatioVal2Pos = 4
        ElseIf ltmpValue = -1717986918 Then
            RatioVal2Pos = 5
        ElseIf ltmpValue = -1789569706 Then
            RatioVal2Pos = 6
        ElseIf ltmpValue = -1840700269 Then
            RatioVal2Pos = 7
        ElseIf ltmpValue = -1879048192 Then
            RatioVal2Pos = 8
        ElseIf ltmpValue = -1908874353 Then
            RatioVal2Pos = 9
        ElseIf ltmpValue = -1932735283 Then
            RatioVal2Pos = 10
        ElseIf ltmpValue = -1952257861 Then
            RatioVal2Pos = 11
        ElseIf ltmpValue = -1968526677 Then
            RatioVal2Pos = 12
        ElseIf ltmpValue = -1982292598 Then
            RatioVal2Pos = 13
        ElseIf ltmpValue = -1994091958 Then
            RatioVal2Pos = 14
        ElseIf ltmpValue = -2004318071 Then
            RatioVal2Pos = 15
        ElseIf ltmpValue = -2013265920 Then
            RatioVal2Pos = 16
        ElseIf ltmpValue = -2021161080 Then
            RatioVal2Pos = 17
        ElseIf ltmpValue = -2028179000 Then
            RatioVal2Pos = 18
        ElseIf ltmpValue = -2034458192 Then
            RatioVal2Pos = 19
        ElseIf ltmpValue = -2040109465 Then
            RatioVal2Pos = 20
        ElseIf ltmpValue = -2045222521 Then
            RatioVal2Pos = 21
        ElseIf ltmpValue = -2049870754 Then
            RatioVal2Pos = 22
        ElseIf ltmpValue = -2054114793 Then
            RatioVal2Pos = 23
        ElseIf ltmpValue = -2058005162 Then
            RatioVal2Pos = 24
        ElseIf ltmpValue = -2061584302 Then
            RatioVal2Pos = 25
        ElseIf ltmpValue = -2064888123 Then
            RatioVal2Pos = 26
        ElseIf ltmpValue = -2067947216 Then
            RatioVal2Pos = 27
        ElseIf ltmpValue = -2070787803 Then
            RatioVal2Pos = 28
        ElseIf ltmpValue = -2073432487 Then
            RatioVal2Pos = 29
        ElseIf ltmpValue = -2075900859 Then
            RatioVal2Pos = 30
        ElseIf ltmpValue = -2078209981 Then
            RatioVal2Pos = 31
        ElseIf ltmpValue = -2080374784 Then
            RatioVal2Pos = 32
        ElseIf ltmpValue = -2082408385 Then
            RatioVal2Pos = 33
        ElseIf ltmpValue = -2084322364 Then
            RatioVal2Pos = 34
        ElseIf ltmpValue = -2086126972 Then
            RatioVal2Pos = 35
        ElseIf ltmpValue = -2087831324 Then
            RatioVal2Pos = 36
        ElseIf ltmpValue = -2089443549 Then
            RatioVal2Pos = 37
        ElseIf ltmpValue = -2090970920 Then
            RatioVal2Pos = 38
        ElseIf ltmpValue = -2092419964 Then
            RatioVal2Pos = 39
        ElseIf ltmpValue = -2093796556 Then
            RatioVal2Pos = 40
        ElseIf ltmpValue = -2095105998 Then
            RatioVal2Pos = 41
        ElseIf ltmpValue = -2096353084 Then
            RatioVal2Pos = 42
        ElseIf ltmpValue = -2097542167 Then
            RatioVal2Pos = 43
        ElseIf ltmpValue = -2098677201 Then
            RatioVal2Pos = 44
        ElseIf ltmpValue = -2099761789 Then
            RatioVal2Pos = 45
        ElseIf ltmpValue = -2100799220 Then
            RatioVal2Pos = 46
        ElseIf ltmpValue = -2101792506 Then
            RatioVal2Pos = 47
        ElseIf ltmpValue = -2102744405 Then
            RatioVal2Pos = 48
        ElseIf ltmpValue = -2103657451 Then
            RatioVal2Pos = 49
        ElseIf ltmpValue = -2104533975 Then
            RatioVal2Pos = 50
        ElseIf ltmpValue = -2105376125 Then
            RatioVal2Pos = 51
        ElseIf ltmpValue = -2106185885 Then
            RatioVal2Pos = 52
        ElseIf ltmpValue = -2106965088 Then
            RatioVal2Pos = 53
        ElseIf ltmpValue = -2107715432 Then
            RatioVal2Pos = 54
        ElseIf ltmpValue = -2108438490 Then
            RatioVal2Pos = 55
        ElseIf ltmpValue = -2109135725 Then
            RatioVal2Pos = 56
        ElseIf ltmpValue = -2109808496 Then
            RatioVal2Pos = 57
        ElseIf ltmpValue = -2110458067 Then
            RatioVal2Pos = 58
        ElseIf ltmpValue = -2111085620 Then
            RatioVal2Pos = 59
        ElseIf ltmpValue = -2111692253 Then
            RatioVal2Pos = 60
        ElseIf ltmpValue = -2112278998 Then
            RatioVal2Pos = 61
        ElseIf ltmpValue = -2112846814 Then
            RatioVal2Pos = 62
        ElseIf ltmpValue = -2113396605 Then
            RatioVal2Pos = 63
        ElseIf ltmpValue = -2113929216 Then
            RatioVal2Pos = 64
        ElseIf ltmpValue = -2114445438 Then
            RatioVal2Pos = 65
        ElseIf ltmpValue = -2114946016 Then
            RatioVal2Pos = 66
        ElseIf ltmpValue = -2115431653 Then
            RatioVal2Pos = 67
        ElseIf ltmpValue = -2115903006 Then
            RatioVal2Pos = 68
        ElseIf ltmpValue = -2116360696 Then
            RatioVal2Pos = 69
        ElseIf ltmpValue = -2116805310 Then
            RatioVal2Pos = 70
        ElseIf ltmpValue = -2117237399 Then
            RatioVal2Pos = 71
        ElseIf ltmpValue = -2117657486 Then
            RatioVal2Pos = 72
        ElseIf ltmpValue = -2118066063 Then
            RatioVal2Pos = 73
        ElseIf ltmpValue = -2118463598 Then
            RatioVal2Pos = 74
        ElseIf ltmpValue = -2118850532 Then
            RatioVal2Pos = 75
        ElseIf ltmpValue = -2119227284 Then
            RatioVal2Pos = 76
        ElseIf ltmpValue = -2119594249 Then
            RatioVal2Pos = 77
        ElseIf ltmpValue = -2119951806 Then
            RatioVal2Pos = 78
        ElseIf ltmpValue = -2120300310 Then
            RatioVal2Pos = 79
        ElseIf ltmpValue = -2120640102 Then
            RatioVal2Pos = 80
        ElseIf ltmpValue = -2120971504 Then
            RatioVal2Pos = 81
        ElseIf ltmpValue = -2121294823 Then
            RatioVal2Pos = 82
        ElseIf ltmpValue = -2121610351 Then
            RatioVal2Pos = 83
        ElseIf ltmpValue = -2121918366 Then
            RatioVal2Pos = 84
        ElseIf ltmpValue = -2122219134 Then
            RatioVal2Pos = 85
        ElseIf ltmpValue = -2122512907 Then
            RatioVal2Pos = 86
        ElseIf ltmpValue = -2122799927 Then
            RatioVal2Pos = 87
        ElseIf ltmpValue = -2123080424 Then
            RatioVal2Pos = 88
        ElseIf ltmpValue = -2123354618 Then
            RatioVal2Pos = 89
        ElseIf ltmpValue = -2123622718 Then
            RatioVal2Pos = 90
        ElseIf ltmpValue = -2123884926 Then
            RatioVal2Pos = 91
        ElseIf ltmpValue = -2124141434 Then
            RatioVal2Pos = 92
        ElseIf ltmpValue = -2124392425 Then
            RatioVal2Pos = 93
        ElseIf ltmpValue = -2124638077 Then
            RatioVal2Pos = 94
        ElseIf ltmpValue = -2124878556 Then
            RatioVal2Pos = 95
        ElseIf ltmpValue = -2125114026 Then
            RatioVal2Pos = 96
        ElseIf ltmpValue = -2125344641 Then
            RatioVal2Pos = 97
        ElseIf ltmpValue = -2125570549 Then
            RatioVal2Pos = 98
        ElseIf ltmpValue = -2125791893 Then
            RatioVal2Pos = 99
        ElseIf ltmpValue = -2126008811 Then
            ' Position 100 holds the lowest value in the table, so no value below it can be
            ' matched.
            RatioVal2Pos = 100
        Else
            RatioVal2Pos = 1
        End If

    End Function

    ''' <summary>
    ''' Returns the stored value for a position, mirroring RatioVal2Pos, and as a side effect writes
    ''' the position followed by ":1" into TxtRatio. The result is declared Long although every
    ''' table entry fits in an Integer. Passing the result back into RatioVal2Pos turns it into text
    ''' under Option Strict Off, and that text is then compared numerically again. Example: position
    ''' 4 returns -1610612736 and sets TxtRatio to "4:1"; feeding -1610612736 to RatioVal2Pos then
    ''' returns 4.
    ''' </summary>
    Private Function RatioPos2Val(ByVal ltmpValue As Integer) As Long


        ' Each branch pairs with the branch of the same position in RatioVal2Pos. The two chains
        ' must list the same numbers against the same positions, or the round trip between them
        ' breaks for the entries that differ.
        If ltmpValue = 1 Then
            ' Position 1 maps to zero, which RatioVal2Pos turns back into 1 through its first
            ' branch.
            RatioPos2Val = 0
        ElseIf ltmpValue = 2 Then
            RatioPos2Val = -1073741824
        ElseIf ltmpValue = 3 Then
            RatioPos2Val = -1431655765
        ElseIf ltmpValue = 4 Then
            RatioPos2Val = -1610612736
        ElseIf ltmpValue = 5 Then
            RatioPos2Val = -1717986918
        ElseIf ltmpValue = 6 Then
            RatioPos2Val = -1789569706
        ElseIf ltmpValue = 7 Then
            RatioPos2Val = -1840700269
        ElseIf ltmpValue = 8 Then
            RatioPos2Val = -1879048192
        ElseIf ltmpValue = 9 Then
            RatioPos2Val = -1908874353
        ElseIf ltmpValue = 10 Then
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
            RatioPos2Val = -2126008811
        Else
            ' Positions outside 1 to 100, including 0 and negative numbers, return 1, a value that
            ' is not in the table. RatioVal2Pos maps that 1 to position 1 through its Else branch,
            ' not back to the input position.
            RatioPos2Val = 1
        End If
        ' Runs after the chain for every input, in range or not, so a position of 150 still shows
        ' "150:1" even though the returned value is the fallback 1. The & operator turns the
        ' Integer into text, so 12 gives "12:1".
        TxtRatio.Text = ltmpValue & ":1"
    End Function

    ''' <summary>
    ''' Maps a position from 1 to 21 to its stored release value and writes the matching time label
    ''' into txtRelease. The labels run 10 ms, 50 ms, then 100 ms to 900 ms in steps of 100 ms, then
    ''' 1 sec to 10 sec in steps of 1 sec. The stored values fall as the time grows, from 70402889
    ''' at 10 ms down to 71581 at 10 sec. As in ReleaseVal2Pos, the String parameter is compared
    ''' numerically under Option Strict Off, so non-numeric text raises an InvalidCastException.
    ''' </summary>
    Private Function ReleasePos2Val(ByVal ltmpValue As String) As Integer
        ' Example: position 12 returns 715708 and shows "1 sec"; passing 715708 to ReleaseVal2Pos
        ' returns 12 and writes the same label again.
        If ltmpValue = 1 Then
            ReleasePos2Val = 70402889
            txtRelease.Text = "10 ms"
        ElseIf ltmpValue = 2 Then
            ReleasePos2Val = 14268941
            txtRelease.Text = "50 ms"
        ElseIf ltmpValue = 3 Then
            ReleasePos2Val = 7146361
            txtRelease.Text = "100 ms"
        ElseIf ltmpValue = 4 Then
            ReleasePos2Val = 3576158
            txtRelease.Text = "200 ms"
        ElseIf ltmpValue = 5 Then
            ReleasePos2Val = 2384767
            txtRelease.Text = "300 ms"
        ElseIf ltmpValue = 6 Then
            ReleasePos2Val = 1788824
            txtRelease.Text = "400 ms"
        ElseIf ltmpValue = 7 Then
            ReleasePos2Val = 1431178
            txtRelease.Text = "500 ms"
        ElseIf ltmpValue = 8 Then
            ReleasePos2Val = 1192715
            txtRelease.Text = "600 ms"
        ElseIf ltmpValue = 9 Then
            ReleasePos2Val = 1022367
            txtRelease.Text = "700 ms"
        ElseIf ltmpValue = 10 Then
            ReleasePos2Val = 894598
            txtRelease.Text = "800 ms"
        ElseIf ltmpValue = 11 Then
            ReleasePos2Val = 795217
            txtRelease.Text = "900 ms"
        ElseIf ltmpValue = 12 Then
            ' Position 12 is where the labels switch from milliseconds to seconds. ReleaseVal2Pos
            ' uses identical text for value 715708, so any edit to this label must be repeated
            ' there.
            ReleasePos2Val = 715708
            txtRelease.Text = "1 sec"
        ElseIf ltmpValue = 13 Then
            ReleasePos2Val = 357884
            txtRelease.Text = "2 sec"
        ElseIf ltmpValue = 14 Then
            ReleasePos2Val = 238596
            txtRelease.Text = "3 sec"
        ElseIf ltmpValue = 15 Then
            ReleasePos2Val = 178949
            txtRelease.Text = "4 sec"
        ElseIf ltmpValue = 16 Then
            ReleasePos2Val = 143160
            txtRelease.Text = "5 sec"
        ElseIf ltmpValue = 17 Then
            ReleasePos2Val = 119301
            txtRelease.Text = "6 sec"
        ElseIf ltmpValue = 18 Then
            ReleasePos2Val = 102258
            txtRelease.Text = "7 sec"
        ElseIf ltmpValue = 19 Then
            ReleasePos2Val = 89476
            txtRelease.Text = "8 sec"
        ElseIf ltmpValue = 20 Then
            ReleasePos2Val = 79534
            txtRelease.Text = "9 sec"
        ElseIf ltmpValue = 21 Then
            ReleasePos2Val = 71581
            txtRelease.Text = "10 sec"
        Else
            ReleasePos2Val = 1
        End If
    End Function
    ''' <summary>
    ''' Inverse of ReleasePos2Val: finds the position whose stored value equals ltmpValue and writes
    ''' the same label as the forward function, so either direction leaves txtRelease matching the
    ''' chosen entry. Entries are compared exactly, so a value between two table entries is not
    ''' rounded to the nearer one. Any change to a value or label here must be copied to the branch
    ''' for the same position in ReleasePos2Val.
    ''' </summary>
    Private Function ReleaseVal2Pos(ByVal ltmpValue As String) As Integer
        ' The branches run in order of increasing time and decreasing value, starting with the
        ' shortest release time. Every value is distinct, so at most one branch can match.
        If ltmpValue = 70402889 Then 'db
            ReleaseVal2Pos = 1
            txtRelease.Text = "10 ms"
        ElseIf ltmpValue = 14268941 Then
            ReleaseVal2Pos = 2
            txtRelease.Text = "50 ms"
        ElseIf ltmpValue = 7146361 Then
            ReleaseVal2Pos = 3
            txtRelease.Text = "100 ms"
        ElseIf ltmpValue = 3576158 Then
            ReleaseVal2Pos = 4
            txtRelease.Text = "200 ms"
        ElseIf ltmpValue = 2384767 Then
            ReleaseVal2Pos = 5
            txtRelease.Text = "300 ms"
        ElseIf ltmpValue = 1788824 Then
            ReleaseVal2Pos = 6
            txtRelease.Text = "400 ms"
        ElseIf ltmpValue = 1431178 Then
            ReleaseVal2Pos = 7
            txtRelease.Text = "500 ms"
        ElseIf ltmpValue = 1192715 Then
            ReleaseVal2Pos = 8
            txtRelease.Text = "600 ms"
        ElseIf ltmpValue = 1022367 Then
            ReleaseVal2Pos = 9
            txtRelease.Text = "700 ms"
        ElseIf ltmpValue = 894598 Then
            ReleaseVal2Pos = 10
            txtRelease.Text = "800 ms"
        ElseIf ltmpValue = 795217 Then
            ReleaseVal2Pos = 11
            txtRelease.Text = "900 ms"
        ElseIf ltmpValue = 715708 Then
            ReleaseVal2Pos = 12
            txtRelease.Text = "1 sec"
        ElseIf ltmpValue = 357884 Then
            ReleaseVal2Pos = 13
            txtRelease.Text = "2 sec"
        ElseIf ltmpValue = 238596 Then
            ReleaseVal2Pos = 14
            txtRelease.Text = "3 sec"
        ElseIf ltmpValue = 178949 Then
            ReleaseVal2Pos = 15
            txtRelease.Text = "4 sec"
        ElseIf ltmpValue = 143160 Then
            ReleaseVal2Pos = 16
            txtRelease.Text = "5 sec"
        ElseIf ltmpValue = 119301 Then
            ReleaseVal2Pos = 17
            txtRelease.Text = "6 sec"
        ElseIf ltmpValue = 102258 Then
            ReleaseVal2Pos = 18
            txtRelease.Text = "7 sec"
        ElseIf ltmpValue = 89476 Then
            ReleaseVal2Pos = 19
            txtRelease.Text = "8 sec"
        ElseIf ltmpValue = 79534 Then
            ReleaseVal2Pos = 20
            txtRelease.Text = "9 sec"
        ElseIf ltmpValue = 71581 Then
            ReleaseVal2Pos = 21
            txtRelease.Text = "10 sec"
        Else
            ReleaseVal2Pos = 1

        End If

    End Function
End Class
