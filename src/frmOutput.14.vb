' Maps the network-output slider's position to a control value and a level label, converts a
' position index to a control value through a separate table, and lets one of eight buttons pick
' the output channel. OutNetwork_Convert reads SliderNetOut's vertical pixel position, writes the
' matched value into txtOutNetworkLevel and its text into lblNetLevel, then enables TimerOut1 and
' sets booOutDirty. Pos2ValOut uses its own integer scale and returns the value rather than
' writing to a control. The button handlers share btnClear, which resets the highlight before one
' button is marked and cmbOutCh gets a channel name chosen by DeviceMode.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Convert value in dB to Total Control Value
    ''' </summary>
    Private Sub OutNetwork_Convert()
        ' The result comes only from an exact match on SliderNetOut.Location.Y, from 106 at the
        ' bottom up to 32 at the top, and moving up one pixel picks a larger value. For example, Y
        ' = 100 writes 5368709 with the label "-40", and Y = 99 writes 16977468 with "-30". The
        ' numbers are assigned to the Text property, so txtOutNetworkLevel holds their decimal
        ' text.
        If SliderNetOut.Location.Y = 106 Then
            ' Y = 106 is the lowest position in the table. It writes 0 with the label "-100".
            txtOutNetworkLevel.Text = 0
            lblNetLevel.Text = "-100"
        ElseIf SliderNetOut.Location.Y = 105 Then
            ' From Y = 105 to 99 each one-pixel step moves the label by 10, from "-90" to "-30".
            txtOutNetworkLevel.Text = 17179
            lblNetLevel.Text = "-90"
        ElseIf SliderNetOut.Location.Y = 104 Then
            txtOutNetworkLevel.Text = 53687
            lblNetLevel.Text = "-80"
        ElseIf SliderNetOut.Location.Y = 103 Then
            txtOutNetworkLevel.Text = 169651
            lblNetLevel.Text = "-70"
        ElseIf SliderNetOut.Location.Y = 102 Then
            txtOutNetworkLevel.Text = 536870
            lblNetLevel.Text = "-60"
        ElseIf SliderNetOut.Location.Y = 101 Then
            txtOutNetworkLevel.Text = 1697585
            lblNetLevel.Text = "-50"
        ElseIf SliderNetOut.Location.Y = 100 Then
            txtOutNetworkLevel.Text = 5368709
            lblNetLevel.Text = "-40"
        ElseIf SliderNetOut.Location.Y = 99 Then
            txtOutNetworkLevel.Text = 16977468
            lblNetLevel.Text = "-30"
        ElseIf SliderNetOut.Location.Y = 98 Then
            ' From Y = 98 to 94 the label moves in steps of 2, from "-28" to "-20". From Y = 93
            ' upward it moves in steps of 0.5, and those labels always show one decimal place.
            txtOutNetworkLevel.Text = 21373367
            lblNetLevel.Text = "-28"
        ElseIf SliderNetOut.Location.Y = 97 Then
            txtOutNetworkLevel.Text = 26907433
            lblNetLevel.Text = "-26"
        ElseIf SliderNetOut.Location.Y = 96 Then
            txtOutNetworkLevel.Text = 33874407
            lblNetLevel.Text = "-24"
        ElseIf SliderNetOut.Location.Y = 95 Then
            txtOutNetworkLevel.Text = 42645267
            lblNetLevel.Text = "-22"
        ElseIf SliderNetOut.Location.Y = 94 Then
            txtOutNetworkLevel.Text = 53687091
            lblNetLevel.Text = "-20"
        ElseIf SliderNetOut.Location.Y = 93 Then
            ' Y = 93 writes 56868051 for "-19.5". This value is close to, but not equal to, the
            ' -19.5 entry in Pos2ValOut (56868251), because the two tables are kept separately and
            ' editing one does not change the other.
            txtOutNetworkLevel.Text = 56868051
            lblNetLevel.Text = "-19.5"
        ElseIf SliderNetOut.Location.Y = 92 Then
            txtOutNetworkLevel.Text = 60237990
            lblNetLevel.Text = "-19.0"
        ElseIf SliderNetOut.Location.Y = 91 Then
            txtOutNetworkLevel.Text = 63807107
            lblNetLevel.Text = "-18.5"
        ElseIf SliderNetOut.Location.Y = 90 Then
            txtOutNetworkLevel.Text = 67588289
            lblNetLevel.Text = "-18.0"
        ElseIf SliderNetOut.Location.Y = 89 Then
            txtOutNetworkLevel.Text = 71592809
            lblNetLevel.Text = "-17.5"
        ElseIf SliderNetOut.Location.Y = 88 Then
            txtOutNetworkLevel.Text = 75835163
            lblNetLevel.Text = "-17.0"
        ElseIf SliderNetOut.Location.Y = 87 Then
            txtOutNetworkLevel.Text = 80328773
            lblNetLevel.Text = "-16.5"
        ElseIf SliderNetOut.Location.Y = 86 Then
            txtOutNetworkLevel.Text = 85088133
            lblNetLevel.Text = "-16.0"
        ElseIf SliderNetOut.Location.Y = 85 Then
            txtOutNetworkLevel.Text = 90129888
            lblNetLevel.Text = "-15.5"
        ElseIf SliderNetOut.Location.Y = 84 Then
            txtOutNetworkLevel.Text = 95470680
            lblNetLevel.Text = "-15.0"
        ElseIf SliderNetOut.Location.Y = 83 Then
            txtOutNetworkLevel.Text = 101127689
            lblNetLevel.Text = "-14.5"
        ElseIf SliderNetOut.Location.Y = 82 Then
            txtOutNetworkLevel.Text = 107119705
            lblNetLevel.Text = "-14.0"
        ElseIf SliderNetOut.Location.Y = 81 Then
            txtOutNetworkLevel.Text = 113467130
            lblNetLevel.Text = "-13.5"
        ElseIf SliderNetOut.Location.Y = 80 Then
            txtOutNetworkLevel.Text = 120190364
            lblNetLevel.Text = "-13.0"
        ElseIf SliderNetOut.Location.Y = 79 Then
            txtOutNetworkLevel.Text = 127311957
            lblNetLevel.Text = "-12.5"
        ElseIf SliderNetOut.Location.Y = 78 Then
            txtOutNetworkLevel.Text = 134856067
            lblNetLevel.Text = "-12.0"
        ElseIf SliderNetOut.Location.Y = 77 Then
            txtOutNetworkLevel.Text = 142846854
            lblNetLevel.Text = "-11.5"
        ElseIf SliderNetOut.Location.Y = 76 Then
            txtOutNetworkLevel.Text = 151310624
            lblNetLevel.Text = "-11.0"
        ElseIf SliderNetOut.Location.Y = 75 Then
            txtOutNetworkLevel.Text = 160276368
            lblNetLevel.Text = "-10.5"
        ElseIf SliderNetOut.Location.Y = 74 Then
            ' Y = 74 writes 190488778 with the label "-9.0". From here up to Y = 32 each pixel
            ' again moves the label by 0.5.
            txtOutNetworkLevel.Text = 190488778
            lblNetLevel.Text = "-9.0"
        ElseIf SliderNetOut.Location.Y = 73 Then
            txtOutNetworkLevel.Text = 201775952
            lblNetLevel.Text = "-8.5"
        ElseIf SliderNetOut.Location.Y = 72 Then
            txtOutNetworkLevel.Text = 213732068
            lblNetLevel.Text = "-8.0"
        ElseIf SliderNetOut.Location.Y = 71 Then
            txtOutNetworkLevel.Text = 226396852
            lblNetLevel.Text = "-7.5"
        ElseIf SliderNetOut.Location.Y = 70 Then
            txtOutNetworkLevel.Text = 239811646
            lblNetLevel.Text = "-7.0"
        ElseIf SliderNetOut.Location.Y = 69 Then
            txtOutNetworkLevel.Text = 254021008
            lblNetLevel.Text = "-6.5"
        ElseIf SliderNetOut.Location.Y = 68 Then
            txtOutNetworkLevel.Text = 269072721
            lblNetLevel.Text = "-6.0"
        ElseIf SliderNetOut.Location.Y = 67 Then
            txtOutNetworkLevel.Text = 285016177
            lblNetLevel.Text = "-5.5"
        ElseIf SliderNetOut.Location.Y = 66 Then
            txtOutNetworkLevel.Text = 301904525
            lblNetLevel.Text = "-5.0"
        ElseIf SliderNetOut.Location.Y = 65 Then
            txtOutNetworkLevel.Text = 319793601
            lblNetLevel.Text = "-4.5"
        ElseIf SliderNetOut.Location.Y = 64 Then
            txtOutNetworkLevel.Text = 338742460
            lblNetLevel.Text = "-4.0"
        ElseIf SliderNetOut.Location.Y = 63 Then
            txtOutNetworkLevel.Text = 358814452
            lblNetLevel.Text = "-3.5"
        ElseIf SliderNetOut.Location.Y = 62 Then
            txtOutNetworkLevel.Text = 380075614
            lblNetLevel.Text = "-3.0"
        ElseIf SliderNetOut.Location.Y = 61 Then
            txtOutNetworkLevel.Text = 402596275
            lblNetLevel.Text = "-2.5"
        ElseIf SliderNetOut.Location.Y = 60 Then
            txtOutNetworkLevel.Text = 426451597
            lblNetLevel.Text = "-2.0"
        ElseIf SliderNetOut.Location.Y = 59 Then
            txtOutNetworkLevel.Text = 451720501
            lblNetLevel.Text = "-1.5"
        ElseIf SliderNetOut.Location.Y = 58 Then
            txtOutNetworkLevel.Text = 478486737
            lblNetLevel.Text = "-1.0"
        ElseIf SliderNetOut.Location.Y = 57 Then
            txtOutNetworkLevel.Text = 506838890
            lblNetLevel.Text = "-0.5"
        ElseIf SliderNetOut.Location.Y = 56 Then
            ' Y = 56 is the "0.0" point and writes 536870912. Every position above it gets a "+"
            ' label and a larger value.
            txtOutNetworkLevel.Text = 536870912
            lblNetLevel.Text = "0.0"
        ElseIf SliderNetOut.Location.Y = 55 Then
            ' Positive labels carry an explicit "+" sign, so the label text is built for display
            ' rather than for parsing back.
            txtOutNetworkLevel.Text = 568682661
            lblNetLevel.Text = "+0.5"
        ElseIf SliderNetOut.Location.Y = 54 Then
            txtOutNetworkLevel.Text = 602378826
            lblNetLevel.Text = "+1.0"
        ElseIf SliderNetOut.Location.Y = 53 Then
            txtOutNetworkLevel.Text = 638072152
            lblNetLevel.Text = "+1.5"
        ElseIf SliderNetOut.Location.Y = 52 Then
            txtOutNetworkLevel.Text = 675880212
            lblNetLevel.Text = "+2.0"
        ElseIf SliderNetOut.Location.Y = 51 Then
            txtOutNetworkLevel.Text = 715928635
            lblNetLevel.Text = "+2.5"
        ElseIf SliderNetOut.Location.Y = 50 Then
            txtOutNetworkLevel.Text = 758350564
            lblNetLevel.Text = "+3.0"
        ElseIf SliderNetOut.Location.Y = 49 Then
            txtOutNetworkLevel.Text = 803285585
            lblNetLevel.Text = "+3.5"
        ElseIf SliderNetOut.Location.Y = 48 Then
            txtOutNetworkLevel.Text = 850882950
            lblNetLevel.Text = "+4.0"
        ElseIf SliderNetOut.Location.Y = 47 Then
            txtOutNetworkLevel.Text = 901301034
            lblNetLevel.Text = "+4.5"
        ElseIf SliderNetOut.Location.Y = 46 Then
            txtOutNetworkLevel.Text = 954706268
            lblNetLevel.Text = "+5.0"
        ElseIf SliderNetOut.Location.Y = 45 Then
            txtOutNetworkLevel.Text = 1011276356
            lblNetLevel.Text = "+5.5"
        ElseIf SliderNetOut.Location.Y = 44 Then
            txtOutNetworkLevel.Text = 1071198129
            lblNetLevel.Text = "+6.0"
        ElseIf SliderNetOut.Location.Y = 43 Then
            txtOutNetworkLevel.Text = 1134670766
            lblNetLevel.Text = "+6.5"
        ElseIf SliderNetOut.Location.Y = 42 Then
            txtOutNetworkLevel.Text = 1201904184
            lblNetLevel.Text = "+7.0"
        ElseIf SliderNetOut.Location.Y = 41 Then
            txtOutNetworkLevel.Text = 1273121722
            lblNetLevel.Text = "+7.5"
        ElseIf SliderNetOut.Location.Y = 40 Then
            txtOutNetworkLevel.Text = 1348558527
            lblNetLevel.Text = "+8.0"
        ElseIf SliderNetOut.Location.Y = 39 Then
            txtOutNetworkLevel.Text = 1428465857
            lblNetLevel.Text = "+8.5"
        ElseIf SliderNetOut.Location.Y = 38 Then
            txtOutNetworkLevel.Text = 1513107851
            lblNetLevel.Text = "+9.0"
        ElseIf SliderNetOut.Location.Y = 37 Then
            txtOutNetworkLevel.Text = 1602765293
            lblNetLevel.Text = "+9.5"
        ElseIf SliderNetOut.Location.Y = 36 Then
            txtOutNetworkLevel.Text = 1697735073
            lblNetLevel.Text = "+10.0"
        ElseIf SliderNetOut.Location.Y = 35 Then
            txtOutNetworkLevel.Text = 1798331797
            lblNetLevel.Text = "+10.5"
        ElseIf SliderNetOut.Location.Y = 34 Then
            txtOutNetworkLevel.Text = 1904889936
            lblNetLevel.Text = "+11.0"
        ElseIf SliderNetOut.Location.Y = 33 Then
            txtOutNetworkLevel.Text = 2017761677
            lblNetLevel.Text = "+11.5"
        ElseIf SliderNetOut.Location.Y = 32 Then
            ' Y = 32 is the top of the table and writes 2137321755, the largest value here. It is
            ' still below the Integer maximum of 2147483647, so the literal stays an Integer.
            txtOutNetworkLevel.Text = 2137321755
            lblNetLevel.Text = "+12.0"
        Else
            ' Any Y outside 32 to 106 reaches this branch, for example 31 or 107 after the slider
            ' is moved too far. It shows a critical message box and sets the text to 0, but
            ' lblNetLevel is not touched and keeps its previous text.
            MsgBox("Improper Value in Module OutNetworkScroll", MsgBoxStyle.Critical, "SoldevanPro")
            txtOutNetworkLevel.Text = 0
        End If

        ' These two assignments come after the whole If chain, so they run on every path,
        ' including the error branch. After an improper position the timer is still enabled and
        ' the flag still set, with txtOutNetworkLevel holding 0.
        TimerOut1.Enabled = True
        booOutDirty = True

    End Sub

    ''' <summary>
    ''' Convert value in dB to Total Control Value
    ''' </summary>
    Private Function Pos2ValOut(ByVal ltmpvalue As Integer) As Long

        ' In demo mode this branch is empty, so the function returns the Long default of 0
        ' whatever ltmpvalue is.
        If booDemoMode = True Then
        ElseIf ltmpvalue = 90 Then
            ' The input scale runs downward from 90 to 38, and a smaller input gives a larger
            ' value. The trailing comment on each line gives the level for that entry. For
            ' example, 84 returns 5368709 (-40) and 78 returns 53687091 (-20).
            Pos2ValOut = 0 'Off
        ElseIf ltmpvalue = 89 Then
            ' Input 89 returns 16977 here, while the slider table's "-90" entry is 17179. Values
            ' for the same level can differ between the two tables.
            Pos2ValOut = 16977 '-90
        ElseIf ltmpvalue = 88 Then
            Pos2ValOut = 53687 '-80
        ElseIf ltmpvalue = 87 Then
            Pos2ValOut = 169773 '-70
        ElseIf ltmpvalue = 86 Then
            Pos2ValOut = 536870 '-60
        ElseIf ltmpvalue = 85 Then
            Pos2ValOut = 1697734 '-50
        ElseIf ltmpvalue = 84 Then
            Pos2ValOut = 5368709 '-40
        ElseIf ltmpvalue = 83 Then
            ' From 83 down to 79 the level steps by 2. From 78 down to 38 it steps by 0.5, so each
            ' input below 78 is one half-step higher than the input above it.
            Pos2ValOut = 16977348 '-30
        ElseIf ltmpvalue = 82 Then
            Pos2ValOut = 21373215 '-28
        ElseIf ltmpvalue = 81 Then
            Pos2ValOut = 26907284 '-26
        ElseIf ltmpvalue = 80 Then
            Pos2ValOut = 33874264 '-24
        ElseIf ltmpvalue = 79 Then
            Pos2ValOut = 42645172 '-22
        ElseIf ltmpvalue = 78 Then
            Pos2ValOut = 53687091 '-20
        ElseIf ltmpvalue = 77 Then
            Pos2ValOut = 56868251 '-19.5
        ElseIf ltmpvalue = 76 Then
            Pos2ValOut = 60237907 '-19
        ElseIf ltmpvalue = 75 Then
            Pos2ValOut = 63807227 '-18.5
        ElseIf ltmpvalue = 74 Then
            Pos2ValOut = 67588043 '-18
        ElseIf ltmpvalue = 73 Then
            Pos2ValOut = 71592886 '-17.5
        ElseIf ltmpvalue = 72 Then
            Pos2ValOut = 75835031 '-17
        ElseIf ltmpvalue = 71 Then
            Pos2ValOut = 80328540 '-16.5
        ElseIf ltmpvalue = 70 Then
            Pos2ValOut = 85088305 '-16
        ElseIf ltmpvalue = 69 Then
            Pos2ValOut = 90130104 '-15.5
        ElseIf ltmpvalue = 68 Then
            Pos2ValOut = 95470648 '-15
        ElseIf ltmpvalue = 67 Then
            Pos2ValOut = 101127640 '-14.5
        ElseIf ltmpvalue = 66 Then
            Pos2ValOut = 107119829 '-14
        ElseIf ltmpvalue = 65 Then
            Pos2ValOut = 113467078 '-13.5
        ElseIf ltmpvalue = 64 Then
            Pos2ValOut = 120190425 '-13
        ElseIf ltmpvalue = 63 Then
            Pos2ValOut = 127312156 '-12.5
        ElseIf ltmpvalue = 62 Then
            Pos2ValOut = 134855875 '-12
        ElseIf ltmpvalue = 61 Then
            Pos2ValOut = 142846588 '-11.5
        ElseIf ltmpvalue = 60 Then
            Pos2ValOut = 151310781 '-11
        ElseIf ltmpvalue = 59 Then
            Pos2ValOut = 160276508 '-10.5
        ElseIf ltmpvalue = 58 Then
            ' Input 58 returns 169773489 for -10. The 0.5 step is continuous through this area.
            Pos2ValOut = 169773489 '-10
        ElseIf ltmpvalue = 57 Then
            Pos2ValOut = 179833200 '-9.5
        ElseIf ltmpvalue = 56 Then
            Pos2ValOut = 190488987 '-9
        ElseIf ltmpvalue = 55 Then
            Pos2ValOut = 201776170 '-8.5
        ElseIf ltmpvalue = 54 Then
            Pos2ValOut = 213732159 '-8
        ElseIf ltmpvalue = 53 Then
            Pos2ValOut = 226396586 '-7.5
        ElseIf ltmpvalue = 52 Then
            Pos2ValOut = 239811427 '-7
        ElseIf ltmpvalue = 51 Then
            Pos2ValOut = 254021147 '-6.5
        ElseIf ltmpvalue = 50 Then
            Pos2ValOut = 269072847 '-6
        ElseIf ltmpvalue = 49 Then
            Pos2ValOut = 285016415 '-5.5
        ElseIf ltmpvalue = 48 Then
            Pos2ValOut = 301904700 '-5
        ElseIf ltmpvalue = 47 Then
            Pos2ValOut = 319793678 '-4.5
        ElseIf ltmpvalue = 46 Then
            Pos2ValOut = 338742644 '-4
        ElseIf ltmpvalue = 45 Then
            Pos2ValOut = 358814408 '-3.5
        ElseIf ltmpvalue = 44 Then
            Pos2ValOut = 380075498 '-3
        ElseIf ltmpvalue = 43 Then
            Pos2ValOut = 402596388 '-2.5
        ElseIf ltmpvalue = 42 Then
            Pos2ValOut = 426451723 '-2
        ElseIf ltmpvalue = 41 Then
            Pos2ValOut = 451720577 '-1.5
        ElseIf ltmpvalue = 40 Then
            Pos2ValOut = 478486703 '-1
        ElseIf ltmpvalue = 39 Then
            Pos2ValOut = 506838823 '-0.5
        ElseIf ltmpvalue = 38 Then
            ' Input 38 is the top of this scale and returns 536870912 for 0. This table has no
            ' positive levels, unlike the slider table, which reaches +12.0.
            Pos2ValOut = 536870912 '0
        Else
            ' Any input outside 38 to 90 that is not in demo mode shows a critical message box,
            ' and Exit Function leaves the result at its default of 0. That is the same value that
            ' input 90 ("Off") returns, so the return value alone does not show that an error
            ' occurred.
            MsgBox("Improper Value in Module Pos2ValOut", MsgBoxStyle.Critical, "Privacy Manager Error")
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Resets all eight channel buttons to WhiteSmoke. Each click handler below calls this before
    ''' coloring its own button LightSlateGray, so after any click only the clicked button keeps
    ''' that highlight.
    ''' </summary>
    Private Sub btnClear()
        btn1.BackColor = System.Drawing.Color.WhiteSmoke
        btn2.BackColor = System.Drawing.Color.WhiteSmoke
        btn3.BackColor = System.Drawing.Color.WhiteSmoke
        btn4.BackColor = System.Drawing.Color.WhiteSmoke
        btn5.BackColor = System.Drawing.Color.WhiteSmoke
        btn6.BackColor = System.Drawing.Color.WhiteSmoke
        btn7.BackColor = System.Drawing.Color.WhiteSmoke
        btn8.BackColor = System.Drawing.Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' All eight handlers follow the same three steps: clear every highlight, highlight the clicked
    ''' button, then write a channel name into cmbOutCh. The name uses the button's number, and its
    ''' wording depends on the device-mode check.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click

        btnClear()
        btn1.BackColor = System.Drawing.Color.LightSlateGray

        ' Mid(DeviceMode, 1, 6) takes the first six characters of DeviceMode. If DeviceMode is
        ' shorter than six characters, Mid returns the whole string, the comparison fails and the
        ' "Output n" name is used.
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 1"
        Else
            cmbOutCh.Text = "Output 1"
        End If

    End Sub

    ''' <summary>
    ''' The Handles btn2.Click clause is what connects this method to btn2. The spelling of the
    ''' method name plays no part, so renaming it does not change which button it serves.
    ''' </summary>
    Private Sub bnt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click

        btnClear()
        btn2.BackColor = System.Drawing.Color.LightSlateGray

        ' The prefix check uses the same literal as btn1_Click. Changing it in one handler only
        ' switches naming for that one button, so all eight checks must stay the same for the
        ' names to match across buttons.
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 2"
        Else
            cmbOutCh.Text = "Output 2"
        End If


    End Sub

    ''' <summary>
    ''' Button 3 maps to channel 3 under both naming schemes. The button number and the channel
    ''' number stay equal for every button.
    ''' </summary>
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click

        btnClear()
        btn3.BackColor = System.Drawing.Color.LightSlateGray

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 3"
        Else
            cmbOutCh.Text = "Output 3"
        End If


    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click

        btnClear()
        btn4.BackColor = System.Drawing.Color.LightSlateGray

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 4"
        Else
            cmbOutCh.Text = "Output 4"
        End If


    End Sub

    ''' <summary>
    ''' Handlers 5 to 8 differ from 1 to 4 only in the number. DeviceMode is read again on each
    ''' click, so a change to it takes effect on the next click.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click

        btnClear()
        btn5.BackColor = System.Drawing.Color.LightSlateGray

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 5"
        Else
            cmbOutCh.Text = "Output 5"
        End If
    End Sub

    ''' <summary>
    ''' Button 6 sets "Speaker 6" or "Output 6". The text is assigned directly and does not check
    ''' whether cmbOutCh contains an item with that text.
    ''' </summary>
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click

        btnClear()
        btn6.BackColor = System.Drawing.Color.LightSlateGray

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 6"
        Else
            cmbOutCh.Text = "Output 6"
        End If
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click

        btnClear()
        btn7.BackColor = System.Drawing.Color.LightSlateGray

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 7"
        Else
            cmbOutCh.Text = "Output 7"
        End If
    End Sub

    ''' <summary>
    ''' Button 8 is the last of the eight handled by btnClear. A ninth button would need its own
    ''' reset line in btnClear as well as a handler like this one, or its highlight would never be
    ''' cleared.
    ''' </summary>
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click

        btnClear()
        btn8.BackColor = System.Drawing.Color.LightSlateGray

        ' The comparison is case-sensitive under the default Option Compare Binary, so a lowercase
        ' prefix in DeviceMode selects the "Output" name.
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            cmbOutCh.Text = "Speaker 8"
        Else
            cmbOutCh.Text = "Output 8"
        End If
    End Sub
End Class
