' Converts between input gain in dB, slider positions and device values, and drives the input
' panel from user edits through to the device. Each lookup is a chain of exact-match tests over
' fixed tables. Slider positions run in reverse, so a larger position means a lower level. Control
' handlers check booInputLoaded, then set booInDirty and start TimerIn1. The next tick sends the
' whole input state to the unit through the routine chosen by DeviceMode, then clears the flag. A
' burst of slider moves therefore goes out as one update.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

#Region "Private Methods"

    ''' <summary>
    ''' Maps a dB value on the half-step grid from -18 to +12 to a slider position, following
    ''' position = 51 - 2 × dB. For example, -18 gives 51 + 36 = 87, 0 gives 51, and +12 gives 51 -
    ''' 24 = 27. The tests compare Single values exactly. Half steps can be held exactly in binary
    ''' floating point, so grid values match. Any value off the grid or outside the range fails
    ''' every test and returns the Integer default of 0.
    ''' </summary>
    Private Function EQconv(ByVal ltmpvalue As Single) As Integer
        If ltmpvalue = -18 Then EQconv = 87
        If ltmpvalue = -17.5 Then EQconv = 86
        If ltmpvalue = -17 Then EQconv = 85
        If ltmpvalue = -16.5 Then EQconv = 84
        If ltmpvalue = -16 Then EQconv = 83
        If ltmpvalue = -15.5 Then EQconv = 82
        If ltmpvalue = -15 Then EQconv = 81
        If ltmpvalue = -14.5 Then EQconv = 80
        If ltmpvalue = -14 Then EQconv = 79
        If ltmpvalue = -13.5 Then EQconv = 78
        If ltmpvalue = -13 Then EQconv = 77
        If ltmpvalue = -12.5 Then EQconv = 76
        If ltmpvalue = -12 Then EQconv = 75
        If ltmpvalue = -11.5 Then EQconv = 74
        If ltmpvalue = -11 Then EQconv = 73
        If ltmpvalue = -10.5 Then EQconv = 72
        If ltmpvalue = -10 Then EQconv = 71
        If ltmpvalue = -9.5 Then EQconv = 70
        If ltmpvalue = -9 Then EQconv = 69
        If ltmpvalue = -8.5 Then EQconv = 68
        If ltmpvalue = -8 Then EQconv = 67
        If ltmpvalue = -7.5 Then EQconv = 66
        If ltmpvalue = -7 Then EQconv = 65
        If ltmpvalue = -6.5 Then EQconv = 64
        If ltmpvalue = -6 Then EQconv = 63
        If ltmpvalue = -5.5 Then EQconv = 62
        If ltmpvalue = -5 Then EQconv = 61
        If ltmpvalue = -4.5 Then EQconv = 60
        If ltmpvalue = -4 Then EQconv = 59
        If ltmpvalue = -3.5 Then EQconv = 58
        If ltmpvalue = -3 Then EQconv = 57
        If ltmpvalue = -2.5 Then EQconv = 56
        If ltmpvalue = -2 Then EQconv = 55
        If ltmpvalue = -1.5 Then EQconv = 54
        If ltmpvalue = -1 Then EQconv = 53
        If ltmpvalue = -0.5 Then EQconv = 52
        If ltmpvalue = 0 Then EQconv = 51
        If ltmpvalue = 0.5 Then EQconv = 50
        If ltmpvalue = 1 Then EQconv = 49
        If ltmpvalue = 1.5 Then EQconv = 48
        If ltmpvalue = 2 Then EQconv = 47
        If ltmpvalue = 2.5 Then EQconv = 46
        If ltmpvalue = 3 Then EQconv = 45
        If ltmpvalue = 3.5 Then EQconv = 44
        If ltmpvalue = 4 Then EQconv = 43
        If ltmpvalue = 4.5 Then EQconv = 42
        If ltmpvalue = 5 Then EQconv = 41
        If ltmpvalue = 5.5 Then EQconv = 40
        If ltmpvalue = 6 Then EQconv = 39
        If ltmpvalue = 6.5 Then EQconv = 38
        If ltmpvalue = 7 Then EQconv = 37
        If ltmpvalue = 7.5 Then EQconv = 36
        If ltmpvalue = 8 Then EQconv = 35
        If ltmpvalue = 8.5 Then EQconv = 34
        If ltmpvalue = 9 Then EQconv = 33
        If ltmpvalue = 9.5 Then EQconv = 32
        If ltmpvalue = 10 Then EQconv = 31
        If ltmpvalue = 10.5 Then EQconv = 30
        If ltmpvalue = 11 Then EQconv = 29
        If ltmpvalue = 11.5 Then EQconv = 28
        If ltmpvalue = 12 Then EQconv = 27
    End Function
    ''' <summary>
    ''' Turns a slider position from 42 to 87 into the device value for that level. As a side effect
    ''' it writes the matching dB text into lblInLevel. Positions 87 down to 82 are coarse steps
    ''' (-100, -90, -50, -20, -15, -10). From 81 (-9.5) down to 42 (+10) the steps are 0.5 dB each;
    ''' for example, 62 gives 134217728 and the label "0.0". Positive whole numbers are built as "+"
    ''' &amp; n, so they show as "+1" rather than "+1.0". A position outside 42 to 87 returns 0 and
    ''' leaves the label as it was.
    ''' </summary>
    Private Function InSliderToVal(ByVal iTmp As Integer) As Long
        If iTmp = 87 Then
            InSliderToVal = 0
            lblInLevel.Text = "-100"
            Exit Function
        End If
        If iTmp = 86 Then
            InSliderToVal = 4294
            lblInLevel.Text = "-90"
            Exit Function
        End If
        If iTmp = 85 Then
            InSliderToVal = 425201
            lblInLevel.Text = "-50"
            Exit Function
        End If
        If iTmp = 84 Then
            InSliderToVal = 13421772
            lblInLevel.Text = "-20"
            Exit Function
        End If
        If iTmp = 83 Then
            InSliderToVal = 23867133
            lblInLevel.Text = "-15"
            Exit Function
        End If
        If iTmp = 82 Then
            InSliderToVal = 42442866
            lblInLevel.Text = "-10"
            Exit Function
        End If
        If iTmp = 81 Then
            InSliderToVal = 44957570
            lblInLevel.Text = "-9.5"
            Exit Function
        End If
        If iTmp = 80 Then
            InSliderToVal = 47622597
            lblInLevel.Text = "-9.0"
            Exit Function
        End If
        If iTmp = 79 Then
            InSliderToVal = 50444390
            lblInLevel.Text = "-8.5"
            Exit Function
        End If
        If iTmp = 78 Then
            InSliderToVal = 53433688
            lblInLevel.Text = "-8.0"
            Exit Function
        End If
        If iTmp = 77 Then
            InSliderToVal = 56599079
            lblInLevel.Text = "-7.5"
            Exit Function
        End If
        If iTmp = 76 Then
            InSliderToVal = 59953448
            lblInLevel.Text = "-7.0"
            Exit Function
        End If
        If iTmp = 75 Then
            InSliderToVal = 63505386
            lblInLevel.Text = "-6.5"
            Exit Function
        End If
        If iTmp = 74 Then
            InSliderToVal = 67267777
            lblInLevel.Text = "-6.0"
            Exit Function
        End If
        If iTmp = 73 Then
            InSliderToVal = 71253507
            lblInLevel.Text = "-5.5"
            Exit Function
        End If
        If iTmp = 72 Then
            InSliderToVal = 75475460
            lblInLevel.Text = "-5.0"
            Exit Function
        End If
        If iTmp = 71 Then
            InSliderToVal = 79948668
            lblInLevel.Text = "-4.5"
            Exit Function
        End If
        If iTmp = 70 Then
            InSliderToVal = 84686017
            lblInLevel.Text = "-4.0"
            Exit Function
        End If
        If iTmp = 69 Then
            InSliderToVal = 89702539
            lblInLevel.Text = "-3.5"
            Exit Function
        End If
        If iTmp = 68 Then
            InSliderToVal = 95019708
            lblInLevel.Text = "-3.0"
            Exit Function
        End If
        If iTmp = 67 Then
            InSliderToVal = 100648263
            lblInLevel.Text = "-2.5"
            Exit Function
        End If
        If iTmp = 66 Then
            InSliderToVal = 106613973
            lblInLevel.Text = "-2.0"
            Exit Function
        End If
        If iTmp = 65 Then
            InSliderToVal = 112929722
            lblInLevel.Text = "-1.5"
            Exit Function
        End If
        If iTmp = 64 Then
            InSliderToVal = 119621281
            lblInLevel.Text = "-1.0"
            Exit Function
        End If
        If iTmp = 63 Then
            InSliderToVal = 126710125
            lblInLevel.Text = "-0.5"
            Exit Function
        End If
        If iTmp = 62 Then
            InSliderToVal = 134217728
            lblInLevel.Text = "0.0"
            Exit Function
        End If
        If iTmp = 61 Then
            InSliderToVal = 142169859
            lblInLevel.Text = "+0.5"
            Exit Function
        End If
        If iTmp = 60 Then
            InSliderToVal = 150594438
            lblInLevel.Text = "+" & 1
            Exit Function
        End If
        If iTmp = 59 Then
            InSliderToVal = 159517232
            lblInLevel.Text = "+1.5"
            Exit Function
        End If
        If iTmp = 58 Then
            InSliderToVal = 168970455
            lblInLevel.Text = "+" & 2
            Exit Function
        End If
        If iTmp = 57 Then
            InSliderToVal = 178982024
            lblInLevel.Text = "+2.5"
            Exit Function
        End If
        If iTmp = 56 Then
            InSliderToVal = 189588446
            lblInLevel.Text = "+" & 3
            Exit Function
        End If
        If iTmp = 55 Then
            InSliderToVal = 200821933
            lblInLevel.Text = "+3.5"
            Exit Function
        End If
        If iTmp = 54 Then
            InSliderToVal = 212721140
            lblInLevel.Text = "+" & 4
            Exit Function
        End If
        If iTmp = 53 Then
            InSliderToVal = 225324721
            lblInLevel.Text = "+4.5"
            Exit Function
        End If
        If iTmp = 52 Then
            InSliderToVal = 238675627
            lblInLevel.Text = "+" & 5
            Exit Function
        End If
        If iTmp = 51 Then
            InSliderToVal = 252818954
            lblInLevel.Text = "+5.5"
            Exit Function
        End If
        If iTmp = 50 Then
            InSliderToVal = 267799800
            lblInLevel.Text = "+" & 6
            Exit Function
        End If
        If iTmp = 49 Then
            InSliderToVal = 283667557
            lblInLevel.Text = "+6.5"
            Exit Function
        End If
        If iTmp = 48 Then
            InSliderToVal = 300475912
            lblInLevel.Text = "+" & 7
            Exit Function
        End If
        If iTmp = 47 Then
            InSliderToVal = 318280698
            lblInLevel.Text = "+7.5"
            Exit Function
        End If
        If iTmp = 46 Then
            InSliderToVal = 337139900
            lblInLevel.Text = "+" & 8
            Exit Function
        End If
        If iTmp = 45 Then
            InSliderToVal = 357115793
            lblInLevel.Text = "+8.5"
            Exit Function
        End If
        If iTmp = 44 Then
            InSliderToVal = 378277097
            lblInLevel.Text = "+" & 9
            Exit Function
        End If
        If iTmp = 43 Then
            InSliderToVal = 400690383
            lblInLevel.Text = "+9.5"
            Exit Function
        End If
        If iTmp = 42 Then
            InSliderToVal = 424432963
            lblInLevel.Text = "+" & 10
            Exit Function
        End If

    End Function
    ''' <summary>
    ''' Reverses InSliderToVal. It needs an exact match on one of the 46 table values, so
    ''' InValToSlider(InSliderToVal(p)) = p for every p from 42 to 87. Any other value, including
    ''' one read back that sits between two entries, returns the Integer default of 0. That is not a
    ''' valid position. Both tables must be edited together to keep the round trip intact.
    ''' </summary>
    Private Function InValToSlider(ByVal tVal As Long) As Integer
        If tVal = 0 Then InValToSlider = 87
        If tVal = 4294 Then InValToSlider = 86
        If tVal = 425201 Then InValToSlider = 85
        If tVal = 13421772 Then InValToSlider = 84
        If tVal = 23867133 Then InValToSlider = 83
        If tVal = 42442866 Then InValToSlider = 82
        If tVal = 44957570 Then InValToSlider = 81
        If tVal = 47622597 Then InValToSlider = 80
        If tVal = 50444390 Then InValToSlider = 79
        If tVal = 53433688 Then InValToSlider = 78
        If tVal = 56599079 Then InValToSlider = 77
        If tVal = 59953448 Then InValToSlider = 76
        If tVal = 63505386 Then InValToSlider = 75
        If tVal = 67267777 Then InValToSlider = 74
        If tVal = 71253507 Then InValToSlider = 73
        If tVal = 75475460 Then InValToSlider = 72
        If tVal = 79948668 Then InValToSlider = 71
        If tVal = 84686017 Then InValToSlider = 70
        If tVal = 89702539 Then InValToSlider = 69
        If tVal = 95019708 Then InValToSlider = 68
        If tVal = 100648263 Then InValToSlider = 67
        If tVal = 106613973 Then InValToSlider = 66
        If tVal = 112929722 Then InValToSlider = 65
        If tVal = 119621281 Then InValToSlider = 64
        If tVal = 126710125 Then InValToSlider = 63
        If tVal = 134217728 Then InValToSlider = 62
        If tVal = 142169859 Then InValToSlider = 61
        If tVal = 150594438 Then InValToSlider = 60
        If tVal = 159517232 Then InValToSlider = 59
        If tVal = 168970455 Then InValToSlider = 58
        If tVal = 178982024 Then InValToSlider = 57
        If tVal = 189588446 Then InValToSlider = 56
        If tVal = 200821933 Then InValToSlider = 55
        If tVal = 212721140 Then InValToSlider = 54
        If tVal = 225324721 Then InValToSlider = 53
        If tVal = 238675627 Then InValToSlider = 52
        If tVal = 252818954 Then InValToSlider = 51
        If tVal = 267799800 Then InValToSlider = 50
        If tVal = 283667557 Then InValToSlider = 49
        If tVal = 300475912 Then InValToSlider = 48
        If tVal = 318280698 Then InValToSlider = 47
        If tVal = 337139900 Then InValToSlider = 46
        If tVal = 357115793 Then InValToSlider = 45
        If tVal = 378277097 Then InValToSlider = 44
        If tVal = 400690383 Then InValToSlider = 43
        If tVal = 424432963 Then InValToSlider = 42

    End Function

    ''' <summary>
    ''' Maps the same -18 to +12 half-step dB grid that EQconv uses to a device value, which rises
    ''' with each step. For example, 0 dB gives 536870912 and +12 gives 2137321597. As in EQconv,
    ''' the Single input must exactly match a grid value. Anything else returns the Long default of
    ''' 0.
    ''' </summary>
    Private Function dB2Value(ByVal ltmpvalue As Single) As Long
        If ltmpvalue = -18 Then dB2Value = 67588043
        If ltmpvalue = -17.5 Then dB2Value = 71592886
        If ltmpvalue = -17 Then dB2Value = 75835031
        If ltmpvalue = -16.5 Then dB2Value = 80328540
        If ltmpvalue = -16 Then dB2Value = 85088305
        If ltmpvalue = -15.5 Then dB2Value = 90130104
        If ltmpvalue = -15 Then dB2Value = 95470648
        If ltmpvalue = -14.5 Then dB2Value = 101127640
        If ltmpvalue = -14 Then dB2Value = 107119829
        If ltmpvalue = -13.5 Then dB2Value = 113467078
        If ltmpvalue = -13 Then dB2Value = 120190425
        If ltmpvalue = -12.5 Then dB2Value = 127312156
        If ltmpvalue = -12 Then dB2Value = 134855875
        If ltmpvalue = -11.5 Then dB2Value = 142846588
        If ltmpvalue = -11 Then dB2Value = 151310781
        If ltmpvalue = -10.5 Then dB2Value = 160276508
        If ltmpvalue = -10 Then dB2Value = 169773489
        If ltmpvalue = -9.5 Then dB2Value = 179833200
        If ltmpvalue = -9 Then dB2Value = 190488987
        If ltmpvalue = -8.5 Then dB2Value = 201776170
        If ltmpvalue = -8 Then dB2Value = 213732159
        If ltmpvalue = -7.5 Then dB2Value = 226395586
        If ltmpvalue = -7 Then dB2Value = 239811427
        If ltmpvalue = -6.5 Then dB2Value = 254021147
        If ltmpvalue = -6 Then dB2Value = 269072847
        If ltmpvalue = -5.5 Then dB2Value = 285016415
        If ltmpvalue = -5 Then dB2Value = 301904700
        If ltmpvalue = -4.5 Then dB2Value = 319793678
        If ltmpvalue = -4 Then dB2Value = 338742644
        If ltmpvalue = -3.5 Then dB2Value = 358814408
        If ltmpvalue = -3 Then dB2Value = 380075498
        If ltmpvalue = -2.5 Then dB2Value = 402596388
        If ltmpvalue = -2 Then dB2Value = 426451723
        If ltmpvalue = -1.5 Then dB2Value = 451720577
        If ltmpvalue = -1 Then dB2Value = 478486703
        If ltmpvalue = -0.5 Then dB2Value = 506838823
        If ltmpvalue = 0 Then dB2Value = 536870912
        If ltmpvalue = 0.5 Then dB2Value = 568682513
        If ltmpvalue = 1 Then dB2Value = 602379070
        If ltmpvalue = 1.5 Then dB2Value = 638072274
        If ltmpvalue = 2 Then dB2Value = 675880433
        If ltmpvalue = 2.5 Then dB2Value = 715928867
        If ltmpvalue = 3 Then dB2Value = 758350319
        If ltmpvalue = 3.5 Then dB2Value = 803285401
        If ltmpvalue = 4 Then dB2Value = 850883053
        If ltmpvalue = 4.5 Then dB2Value = 901301044
        If ltmpvalue = 5 Then dB2Value = 954706488
        If ltmpvalue = 5.5 Then dB2Value = 1011276404
        If ltmpvalue = 6 Then dB2Value = 1071198298
        If ltmpvalue = 6.5 Then dB2Value = 1134670788
        If ltmpvalue = 7 Then dB2Value = 1201904259
        If ltmpvalue = 7.5 Then dB2Value = 1273121564
        If ltmpvalue = 8 Then dB2Value = 1348558759
        If ltmpvalue = 8.5 Then dB2Value = 1428465889
        If ltmpvalue = 9 Then dB2Value = 1513107814
        If ltmpvalue = 9.5 Then dB2Value = 1602765089
        If ltmpvalue = 10 Then dB2Value = 1697734891
        If ltmpvalue = 10.5 Then dB2Value = 1798332008
        If ltmpvalue = 11 Then dB2Value = 1904889878
        If ltmpvalue = 11.5 Then dB2Value = 2017761700
        If ltmpvalue = 12 Then dB2Value = 2137321597

    End Function


    ''' <summary>
    ''' Runs on every repaint. It paints a horizontal WhiteSmoke-to-SteelBlue gradient over the
    ''' whole form, and the brush is disposed straight away so each paint does not leak a GDI
    ''' object. Then it realigns the sliders and places the scale labels beside two slider tracks.
    ''' </summary>
    Private Sub frmInput_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim rec = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim lgbrush As Brush
        lgbrush = New LinearGradientBrush(rec, Color.WhiteSmoke, Color.SteelBlue, LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(lgbrush, rec)
        lgbrush.Dispose()

        ' The scale labels below are positioned from LineShape15 and LineShape7, so the slider
        ' alignment has to run first.
        AlignSliders3008()

        'align lables on sliders

        lblPlus12.Top = LineShape15.Y2 + lblPlus12.Height

        ' The division gives a Double. Option Strict Off lets it convert to the Integer Top
        ' property with rounding.
        lblMinus18.Top = LineShape15.Y1 + lblMinus18.Height / 2

        ' Splits the gap between the top and bottom labels into quarters, with small fixed nudges.
        ' For example, if lblPlus12.Top = 40 and lblMinus18.Top = 240, the span is 200 and a
        ' quarter is 50. That puts +10 at 85, 0 at 135 and -10 at 188.
        lblplus10.Top = lblPlus12.Top + (lblMinus18.Top - lblPlus12.Top) / 4 - 5
        lblZero.Top = lblPlus12.Top + 2 * ((lblMinus18.Top - lblPlus12.Top) / 4) - 5
        lblMinus10.Top = lblPlus12.Top + 3 * ((lblMinus18.Top - lblPlus12.Top) / 4) - 2

        ' Same layout as above for the second slider track, which is measured from LineShape7.
        lblPlus12_2.Top = LineShape7.Y2 + lblPlus12_2.Height

        lblMinus18_2.Top = LineShape7.Y1 + lblMinus18_2.Height / 2

        lblplus10_2.Top = lblPlus12_2.Top + (lblMinus18_2.Top - lblPlus12_2.Top) / 4 - 5
        lblZero_2.Top = lblPlus12_2.Top + 2 * ((lblMinus18_2.Top - lblPlus12_2.Top) / 4) - 5
        lblMinus10_2.Top = lblPlus12_2.Top + 3 * ((lblMinus18_2.Top - lblPlus12_2.Top) / 4) - 2

    End Sub

    ''' <summary>
    ''' Chooses the input channel being edited from the combo text. "Input n" and "Network n" both
    ''' map to channel n, and the channel's button is highlighted after btnClear runs.
    ''' iCurrentInChannel is what the rest of the form reads as the current channel.
    ''' </summary>
    Private Sub cmbInputNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputNo.SelectedIndexChanged
        btnClear()
        GroupBox4.Visible = True

        If cmbInputNo.Text = "Input 1" Or cmbInputNo.Text = "Network 1" Then
            btn1.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 1
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 2" Or cmbInputNo.Text = "Network 2" Then
            btn2.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 2
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 3" Or cmbInputNo.Text = "Network 3" Then
            btn3.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 3
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 4" Or cmbInputNo.Text = "Network 4" Then
            btn4.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 4
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 5" Or cmbInputNo.Text = "Network 5" Then
            btn5.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 5
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 6" Or cmbInputNo.Text = "Network 6" Then
            btn6.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 6
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 7" Or cmbInputNo.Text = "Network 7" Then
            btn7.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 7
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 8" Or cmbInputNo.Text = "Network 8" Then
            btn8.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 8
            ShowEq()
        ElseIf cmbInputNo.Text = "Input 7 & 8" Or cmbInputNo.Text = "Network 7 & 8" Then
            btn7.BackColor = System.Drawing.Color.PowderBlue
            btn8.BackColor = System.Drawing.Color.PowderBlue
            iCurrentInChannel = 0
            If DeviceMode = "DS8000 v1" Then
                ShowEq()
            Else
                HideEq()
            End If
        End If
        ' Reloads the panel from the device for the new channel. Any mode that begins with the six
        ' characters "DS8000" uses GetInputs8000. This runs even when the text matched no branch,
        ' and iCurrentInChannel then keeps its previous value.
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            GetInputs8000()
        Else
            GetInputs()
        End If


    End Sub

    ''' <summary>
    ''' Gives the dB text for a slider position using the same table as InSliderToVal. It does not
    ''' touch any control, and every value is written with one decimal place and no "+" sign (60
    ''' gives "1.0"). A position outside 42 to 87 returns "?".
    ''' </summary>
    Private Function InSliderTodB(ByVal iTmp As Integer) As String
        If iTmp = 87 Then
            InSliderTodB = "-100"
            Exit Function
        End If
        If iTmp = 86 Then
            InSliderTodB = "-90"
            Exit Function
        End If
        If iTmp = 85 Then
            InSliderTodB = "-50"
            Exit Function
        End If
        If iTmp = 84 Then
            InSliderTodB = "-20"
            Exit Function
        End If
        If iTmp = 83 Then
            InSliderTodB = "-15"
            Exit Function
        End If
        If iTmp = 82 Then
            InSliderTodB = "-10"
            Exit Function
        End If
        If iTmp = 81 Then
            InSliderTodB = "-9.5"
            Exit Function
        End If
        If iTmp = 80 Then
            InSliderTodB = "-9.0"
            Exit Function
        End If
        If iTmp = 79 Then
            InSliderTodB = "-8.5"
            Exit Function
        End If
        If iTmp = 78 Then
            InSliderTodB = "-8.0"
            Exit Function
        End If
        If iTmp = 77 Then
            InSliderTodB = "-7.5"
            Exit Function
        End If
        If iTmp = 76 Then
            InSliderTodB = "-7.0"
            Exit Function
        End If
        If iTmp = 75 Then
            InSliderTodB = "-6.5"
            Exit Function
        End If
        If iTmp = 74 Then
            InSliderTodB = "-6.0"
            Exit Function
        End If
        If iTmp = 73 Then
            InSliderTodB = "-5.5"
            Exit Function
        End If
        If iTmp = 72 Then
            InSliderTodB = "-5.0"
            Exit Function
        End If
        If iTmp = 71 Then
            InSliderTodB = "-4.5"
            Exit Function
        End If
        If iTmp = 70 Then
            InSliderTodB = "-4.0"
            Exit Function
        End If
        If iTmp = 69 Then
            InSliderTodB = "-3.5"
            Exit Function
        End If
        If iTmp = 68 Then
            InSliderTodB = "-3.0"
            Exit Function
        End If
        If iTmp = 67 Then
            InSliderTodB = "-2.5"
            Exit Function
        End If
        If iTmp = 66 Then
            InSliderTodB = "-2.0"
            Exit Function
        End If
        If iTmp = 65 Then
            InSliderTodB = "-1.5"
            Exit Function
        End If
        If iTmp = 64 Then
            InSliderTodB = "-1.0"
            Exit Function
        End If
        If iTmp = 63 Then
            InSliderTodB = "-0.5"
            Exit Function
        End If
        If iTmp = 62 Then
            InSliderTodB = "0.0"
            Exit Function
        End If
        If iTmp = 61 Then
            InSliderTodB = "0.5"
            Exit Function
        End If
        If iTmp = 60 Then
            InSliderTodB = "1.0"
            Exit Function
        End If
        If iTmp = 59 Then
            InSliderTodB = "1.5"
            Exit Function
        End If
        If iTmp = 58 Then
            InSliderTodB = "2.0"
            Exit Function
        End If
        If iTmp = 57 Then
            InSliderTodB = "2.5"
            Exit Function
        End If
        If iTmp = 56 Then
            InSliderTodB = "3.0"
            Exit Function
        End If
        If iTmp = 55 Then
            InSliderTodB = "3.5"
            Exit Function
        End If
        If iTmp = 54 Then
            InSliderTodB = "4.0"
            Exit Function
        End If
        If iTmp = 53 Then
            InSliderTodB = "4.5"
            Exit Function
        End If
        If iTmp = 52 Then
            InSliderTodB = "5.0"
            Exit Function
        End If
        If iTmp = 51 Then
            InSliderTodB = "5.5"
            Exit Function
        End If
        If iTmp = 50 Then
            InSliderTodB = "6.0"
            Exit Function
        End If
        If iTmp = 49 Then
            InSliderTodB = "6.5"
            Exit Function
        End If
        If iTmp = 48 Then
            InSliderTodB = "7.0"
            Exit Function
        End If
        If iTmp = 47 Then
            InSliderTodB = "7.5"
            Exit Function
        End If
        If iTmp = 46 Then
            InSliderTodB = "8.0"
            Exit Function
        End If
        If iTmp = 45 Then
            InSliderTodB = "8.5"
            Exit Function
        End If
        If iTmp = 44 Then
            InSliderTodB = "9.0"
            Exit Function
        End If
        If iTmp = 43 Then
            InSliderTodB = "9.5"
            Exit Function
        End If
        If iTmp = 42 Then
            InSliderTodB = "10.0"
            Exit Function
        End If

        InSliderTodB = "?"
        Exit Function
    End Function


    ''' <summary>
    ''' On focus, resets the highlight colours and clears iHighlighted, so no control stays marked
    ''' as selected.
    ''' </summary>
    Private Sub Slider_Input_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ResetDefaultColor()
        iHighlighted = 0
    End Sub


    ''' <summary>
    ''' Like the other handlers below, this one does nothing until booInputLoaded is set. It only
    ''' marks the panel dirty, and the actual send to the device happens on the next TimerIn1 tick.
    ''' </summary>
    Private Sub TrkThreshold_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrkThreshold.Scroll

        If booInputLoaded Then

            Dim tmpvalue As Long
            tmpvalue = ThresholdPos2Val(TrkThreshold.Value)

            booInDirty = True
            TimerIn1.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Shows the attack time from the slider position. Position 1 shows "1 ms", and positions 2 to
    ''' 99 show (value - 1) × 10 ms, so 5 shows "40 ms". Any other position shows "1 sec".
    ''' </summary>
    Private Sub trkAttack_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkAttack.Scroll

        If booInputLoaded Then

            If trkAttack.Value = 1 Then
                txtAttack.Text = "1 ms"
            ElseIf trkAttack.Value > 1 And trkAttack.Value < 100 Then
                txtAttack.Text = (trkAttack.Value - 1) * 10 & " ms"
            Else
                txtAttack.Text = "1 sec"
            End If
            booInDirty = True
            TimerIn1.Enabled = True

            ' The raw slider position is also kept in its own text box, separate from the display
            ' text.
            txtAttackSroll.Text = trkAttack.Value

        End If
    End Sub
    Private Sub trkSoftKnee_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkSoftKnee.Scroll

        If booInputLoaded Then

            ' Each slider step is half a dB, so position 7 shows "3.5 dB".
            txtSoftKnee.Text = Format(trkSoftKnee.Value / 2, "##.#") & " dB"
            booInDirty = True
            TimerIn1.Enabled = True

        End If
    End Sub

    Private Sub trkRatio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRatio.Scroll
        If booInputLoaded Then
            ' The ratio text is the raw position shown as n:1. The monitor box holds the separate
            ' value from RatioPos2Val.
            TxtRatio.Text = " " & trkRatio.Value & ":1"
            txtRatioMon.Text = RatioPos2Val(trkRatio.Value)

            booInDirty = True
            TimerIn1.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Restores fixed default positions. Setting Value in code does not raise the TrackBar Scroll
    ''' event, so the matching text boxes are filled in by hand here. The release monitor value is
    ''' written directly as the constant that goes with "100 ms". This handler marks the panel dirty
    ''' without checking booInputLoaded, but the tick still ignores the flag until loading has
    ''' finished.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        TrkThreshold.Value = 49
        trkRatio.Value = 50
        TxtRatio.Text = " " & trkRatio.Value & ":1"
        txtRatioMon.Text = RatioPos2Val(trkRatio.Value)
        trkSoftKnee.Value = 6
        txtSoftKnee.Text = Format(trkSoftKnee.Value / 2, "##.#") & " dB"
        trkAttack.Value = 1
        txtAttack.Text = "1 ms"

        trkRelease.Value = 3
        txtRelease.Text = "100 ms"
        txtReleaseMon.Text = 7146361

        booInDirty = True
        TimerIn1.Enabled = True
    End Sub


    ''' <summary>
    ''' Unlike Scroll, CheckedChanged also fires when a value is set in code. The booInputLoaded
    ''' guard stops the panel from being marked dirty while it is being filled from the device.
    ''' </summary>
    Private Sub chkByPassCL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkByPassCL.CheckedChanged
        If booInputLoaded Then

            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    Private Sub trkRelease_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRelease.Scroll
        If booInputLoaded Then
            ' The display value comes from ReleasePos2Val and is stored before the dirty flag is
            ' set, so the tick handler sees the new value.
            txtReleaseMon.Text = ReleasePos2Val(trkRelease.Value)
            booInDirty = True
            TimerIn1.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' Switching between analog and network input only flags the change; the source is sent with
    ''' the rest of the panel on the next tick.
    ''' </summary>
    Private Sub btnAnalogIN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalogIN.CheckedChanged
        If booInputLoaded Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    Private Sub btnNetworkIN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkIN.CheckedChanged
        If booInputLoaded Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' Sends the edited input settings once per burst of changes. Nothing is sent until loading has
    ''' finished and something is flagged dirty.
    ''' </summary>
    Private Sub TimerIn1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerIn1.Tick

        If booInputLoaded Then
            If booInDirty = True Then

                'dont set Input panel if unit isnt detected

                If DeviceMode = Nothing Then

                    Exit Sub
                End If

                ' Picks the send routine for the exact mode string. A mode that matches none of
                ' these strings sends nothing, but it still clears the dirty flag below.
                If DeviceMode = "DS8000 v1" Then

                    SetInputs8000v1()

                ElseIf DeviceMode = "DS8000 v2" Then

                    SetInputs8000v2()
                ElseIf DeviceMode = "DS8000 v3" Then

                    SetInputs8000v3()
                ElseIf DeviceMode = "DS3002 v1" Or DeviceMode = "DS3002 v2" Or DeviceMode = "DS3008 v1" Or DeviceMode = "DS3008 v2" Then

                    SetInputLevels()

                End If

                ' Stopping the timer and clearing the flag after the send means a later edit
                ' starts a new cycle. An edit made during the send sets the flag again and is not
                ' lost.
                TimerIn1.Enabled = False


                booInDirty = False

                ' Marks the device's overall settings as changed. The firmware save button is
                ' enabled only for security level 1 or higher, and only when the unit is not
                ' locked by a remote session.
                booDSPDirty = True

                If iSecurityLevel >= 1 Then
                    If Not booLockedByRemote Then
                        frmMain.btnSaveFirm.Enabled = True
                    End If
                End If
                frmMain.SetDirty(strIP)
                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

#End Region


End Class
