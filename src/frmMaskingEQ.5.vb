' Holds one playback helper for the form: EQconv turns an EQ amount given in half steps from -18
' to 12 into an integer code that drops by one for each half step up.
Partial Public Class frmMaskingEQ
    Inherits Form

#Region "Functions enabling playback"

    'Function to convert EQ amount to gates/converts channel to db value
    Private Function EQconv(ByVal ltmpvalue As Single) As Integer
        ' The value starts at the Integer default 0, which is returned for any input no line below
        ' matches, such as 12.5, -18.5 or 0.25.
        Dim lConv As Integer
        ' Each line is an exact equality test, and at most one can match; together they follow 51
        ' minus twice the amount, so -18 gives 51 + 36 = 87 and 12 gives 51 - 24 = 27. Multiples
        ' of 0.5 in this range are exact in a Single, so a value like -17.5 matches without
        ' rounding.
        If ltmpvalue = -18 Then lConv = 87
        If ltmpvalue = -17.5 Then lConv = 86
        If ltmpvalue = -17 Then lConv = 85
        If ltmpvalue = -16.5 Then lConv = 84
        If ltmpvalue = -16 Then lConv = 83
        If ltmpvalue = -15.5 Then lConv = 82
        If ltmpvalue = -15 Then lConv = 81
        If ltmpvalue = -14.5 Then lConv = 80
        If ltmpvalue = -14 Then lConv = 79
        If ltmpvalue = -13.5 Then lConv = 78
        If ltmpvalue = -13 Then lConv = 77
        If ltmpvalue = -12.5 Then lConv = 76
        If ltmpvalue = -12 Then lConv = 75
        If ltmpvalue = -11.5 Then lConv = 74
        If ltmpvalue = -11 Then lConv = 73
        If ltmpvalue = -10.5 Then lConv = 72
        If ltmpvalue = -10 Then lConv = 71
        If ltmpvalue = -9.5 Then lConv = 70
        If ltmpvalue = -9 Then lConv = 69
        If ltmpvalue = -8.5 Then lConv = 68
        If ltmpvalue = -8 Then lConv = 67
        If ltmpvalue = -7.5 Then lConv = 66
        If ltmpvalue = -7 Then lConv = 65
        If ltmpvalue = -6.5 Then lConv = 64
        If ltmpvalue = -6 Then lConv = 63
        If ltmpvalue = -5.5 Then lConv = 62
        If ltmpvalue = -5 Then lConv = 61
        If ltmpvalue = -4.5 Then lConv = 60
        If ltmpvalue = -4 Then lConv = 59
        If ltmpvalue = -3.5 Then lConv = 58
        If ltmpvalue = -3 Then lConv = 57
        If ltmpvalue = -2.5 Then lConv = 56
        If ltmpvalue = -2 Then lConv = 55
        If ltmpvalue = -1.5 Then lConv = 54
        If ltmpvalue = -1 Then lConv = 53
        If ltmpvalue = -0.5 Then lConv = 52
        ' Zero sits mid-range and gives 51; positive amounts give codes below 51 and negative ones
        ' give codes above it.
        If ltmpvalue = 0 Then lConv = 51
        If ltmpvalue = 0.5 Then lConv = 50
        If ltmpvalue = 1 Then lConv = 49
        If ltmpvalue = 1.5 Then lConv = 48
        If ltmpvalue = 2 Then lConv = 47
        If ltmpvalue = 2.5 Then lConv = 46
        If ltmpvalue = 3 Then lConv = 45
        If ltmpvalue = 3.5 Then lConv = 44
        If ltmpvalue = 4 Then lConv = 43
        If ltmpvalue = 4.5 Then lConv = 42
        If ltmpvalue = 5 Then lConv = 41
        If ltmpvalue = 5.5 Then lConv = 40
        If ltmpvalue = 6 Then lConv = 39
        If ltmpvalue = 6.5 Then lConv = 38
        If ltmpvalue = 7 Then lConv = 37
        If ltmpvalue = 7.5 Then lConv = 36
        If ltmpvalue = 8 Then lConv = 35
        If ltmpvalue = 8.5 Then lConv = 34
        If ltmpvalue = 9 Then lConv = 33
        If ltmpvalue = 9.5 Then lConv = 32
        If ltmpvalue = 10 Then lConv = 31
        If ltmpvalue = 10.5 Then lConv = 30
        If ltmpvalue = 11 Then lConv = 29
        If ltmpvalue = 11.5 Then lConv = 28
        If ltmpvalue = 12 Then lConv = 27
        ' Every test runs with no early exit, but because the tests cannot overlap, this returns
        ' the one match or 0.
        Return lConv
    End Function


#End Region

End Class
