' Runs the demo-mode audio output. A change to txt8 turns its pot-setting text into a level in
' Label8. A volume timer adds the shared offset in lblDemoMixVol to each channel's level label,
' clamps the sum and sends it as a volume to named audio aliases through mciSendString. Two page
' timers step a half-unit counter that sets random VU bar widths on frmMain; when booIs8000 is set
' they close, reopen, set the volume of and replay their WAV file once the counter reaches its
' last band. Two music timers reopen and replay their file on every tick. The ch*Adj and mask *Adj
' labels are shared state: the volume timer writes them, and the restart handlers read them, so a
' restart uses the level from the last volume tick.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

#Region "    Windows API Calls"
#End Region

    ''' <summary>
    ''' The match is on the exact text, so a setting not in the table (such as "-20.5" or "-22.0")
    ''' leaves Label8 at its previous value. Outside demo mode Label8 is never touched here.
    ''' </summary>
    Private Sub txt8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt8.TextChanged
        'Changes the value of a hidden label8 based on the pot setting
        If booDemoMode = True Then
            ' Each step down lowers the level, from 700 at "0.0" to 0 at "-100". For example,
            ' "-3.0" gives 575 and "-16.0" gives 100.
            If txt8.Text = "0.0" Then Label8.Text = 700
            If txt8.Text = "-0.5" Then Label8.Text = 675
            If txt8.Text = "-1.0" Then Label8.Text = 650
            If txt8.Text = "-1.5" Then Label8.Text = 640
            If txt8.Text = "-2.0" Then Label8.Text = 625
            If txt8.Text = "-2.5" Then Label8.Text = 600
            If txt8.Text = "-3.0" Then Label8.Text = 575
            If txt8.Text = "-3.5" Then Label8.Text = 560
            If txt8.Text = "-4.0" Then Label8.Text = 550
            If txt8.Text = "-4.5" Then Label8.Text = 540
            If txt8.Text = "-5.0" Then Label8.Text = 525
            If txt8.Text = "-5.5" Then Label8.Text = 515
            If txt8.Text = "-6.0" Then Label8.Text = 500
            If txt8.Text = "-6.5" Then Label8.Text = 485
            If txt8.Text = "-7.0" Then Label8.Text = 475
            If txt8.Text = "-7.5" Then Label8.Text = 460
            If txt8.Text = "-8.0" Then Label8.Text = 450
            If txt8.Text = "-8.5" Then Label8.Text = 430
            If txt8.Text = "-9.0" Then Label8.Text = 425
            If txt8.Text = "-9.5" Then Label8.Text = 415
            If txt8.Text = "-10.0" Then Label8.Text = 400
            If txt8.Text = "-10.5" Then Label8.Text = 375
            If txt8.Text = "-11.0" Then Label8.Text = 350
            If txt8.Text = "-11.5" Then Label8.Text = 325
            If txt8.Text = "-12.0" Then Label8.Text = 300
            If txt8.Text = "-12.5" Then Label8.Text = 275
            If txt8.Text = "-13.0" Then Label8.Text = 250
            If txt8.Text = "-13.5" Then Label8.Text = 225
            If txt8.Text = "-14.0" Then Label8.Text = 200
            If txt8.Text = "-14.5" Then Label8.Text = 175
            If txt8.Text = "-15.0" Then Label8.Text = 150
            If txt8.Text = "-15.5" Then Label8.Text = 125
            If txt8.Text = "-16.0" Then Label8.Text = 100
            If txt8.Text = "-16.5" Then Label8.Text = 95
            If txt8.Text = "-17.0" Then Label8.Text = 90
            If txt8.Text = "-17.5" Then Label8.Text = 85
            If txt8.Text = "-18.0" Then Label8.Text = 80
            If txt8.Text = "-18.5" Then Label8.Text = 75
            If txt8.Text = "-19.0" Then Label8.Text = 70
            If txt8.Text = "-19.5" Then Label8.Text = 65
            If txt8.Text = "-20.0" Then Label8.Text = 60
            ' Below -20 the settings are whole numbers written without ".0", and they must match
            ' in that form.
            If txt8.Text = "-22" Then Label8.Text = 55
            If txt8.Text = "-24" Then Label8.Text = 50
            If txt8.Text = "-26" Then Label8.Text = 45
            If txt8.Text = "-28" Then Label8.Text = 40
            If txt8.Text = "-30" Then Label8.Text = 35
            If txt8.Text = "-40" Then Label8.Text = 30
            If txt8.Text = "-50" Then Label8.Text = 25
            If txt8.Text = "-60" Then Label8.Text = 20
            If txt8.Text = "-70" Then Label8.Text = 15
            If txt8.Text = "-80" Then Label8.Text = 10
            ' "05" is stored as text, but the volume timer reads it with CInt, so it acts as 5.
            If txt8.Text = "-90" Then Label8.Text = "05"
            If txt8.Text = "-100" Then Label8.Text = 0
        End If
    End Sub


    ''' <summary>
    ''' Each tick recomputes every channel's adjusted volume from its level label plus
    ''' lblDemoMixVol, clamped to 0..1000. It then either mutes the aliases or sends the new
    ''' volumes, depending on demoCurrentDevice and booOutActive. If neither condition holds, no
    ''' volume is sent and the aliases keep their last volume.
    ''' </summary>
    Private Sub TimerDemoVolume_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDemoVolume.Tick
        Dim myA As String
        Dim myB As String
        Dim myC As Integer = 0
        Dim myD As Integer = 0
        Dim myF As Integer = 0
        Dim myG As Integer = 0
        Dim myH As Integer = 0
        Dim myI As Integer = 0
        Dim myJ As Integer = 0
        Dim myK As Integer = 0
        'This timer checks the current level of volume for each audio file
        SetOutputs8000Demo()
        'Sound Masking channel
        myA = lblMaskADemo.Text()
        myB = lblMaskBDemo.Text()

        ' A level of 0 or less always gives 0, so a positive mix offset cannot make a silent
        ' channel audible. For example, Label1=0 with mix=200 still gives ch1Adj=0.
        If CInt(lblMaskADemo.Text) > 0 Then
            'Adjust Volume
            myA = CInt(lblMaskADemo.Text) + CInt(lblDemoMixVol.Text)
            ' myA is a String, so it is converted with CDbl for the comparisons. The 0..1000 range
            ' is the range MCI setaudio volume accepts.
            If CDbl(myA) < 0 Then myA = 0
            If CDbl(myA) > 1000 Then myA = 1000
            lblMaskAAdj.Text = myA
        Else
            lblMaskAAdj.Text = 0
        End If

        If CInt(lblMaskBDemo.Text) > 0 Then
            'Adjust Volume
            myB = CInt(lblMaskBDemo.Text) + CInt(lblDemoMixVol.Text)
            If CDbl(myB) < 0 Then myB = 0
            If CDbl(myB) > 1000 Then myB = 1000
            lblMaskBAdj.Text = myB
        Else
            lblMaskBAdj.Text = 0
        End If

        'Adjust power for each label
        If CInt(Label1.Text) > 0 Then
            'Adjust Volume
            myC = CInt(Label1.Text) + CInt(lblDemoMixVol.Text)
            If myC < 0 Then myC = 0
            If myC > 1000 Then myC = 1000
            ch1Adj.Text = myC
        Else
            ch1Adj.Text = 0
        End If
        If CInt(Label2.Text) > 0 Then
            'Adjust Volume
            myD = CInt(Label2.Text) + CInt(lblDemoMixVol.Text)
            If myD < 0 Then myD = 0
            If myD > 1000 Then myD = 1000
            ch2Adj.Text = myD
        Else
            ch2Adj.Text = 0
        End If
        ' Channels 3 and 7 add a further quarter of (level + mix), giving 1.25 times the sum
        ' before clamping. For example, Label3=400 with mix=-100 gives 300 + 75 = 375. At 800 or
        ' above with no negative mix the result clamps to 1000.
        If CInt(Label3.Text) > 0 Then
            'Adjust Volume
            myF = CInt(Label3.Text) + CInt(lblDemoMixVol.Text) + ((CInt(Label3.Text) + CInt(lblDemoMixVol.Text)) / 4)
            If myF < 0 Then myF = 0
            If myF > 1000 Then myF = 1000
            ch3Adj.Text = myF
        Else
            ch3Adj.Text = 0
        End If
        If CInt(Label4.Text) > 0 Then
            'Adjust Volume
            myG = CInt(Label4.Text) + CInt(lblDemoMixVol.Text)
            If myG < 0 Then myG = 0
            If myG > 1000 Then myG = 1000
            ch4Adj.Text = myG
        Else
            ch4Adj.Text = 0
        End If
        If CInt(Label5.Text) > 0 Then
            'Adjust Volume
            myH = CInt(Label5.Text) + CInt(lblDemoMixVol.Text)
            If myH < 0 Then myH = 0
            If myH > 1000 Then myH = 1000
            ch5Adj.Text = myH
        Else
            ch5Adj.Text = 0
        End If
        If CInt(Label6.Text) > 0 Then
            'Adjust Volume
            myI = CInt(Label6.Text) + CInt(lblDemoMixVol.Text)
            If myI < 0 Then myI = 0
            If myI > 1000 Then myI = 1000
            ch6Adj.Text = myI
        Else
            ch6Adj.Text = 0
        End If
        If CInt(Label7.Text) > 0 Then
            'Adjust Volume
            myJ = CInt(Label7.Text) + CInt(lblDemoMixVol.Text) + ((CInt(Label7.Text) + CInt(lblDemoMixVol.Text)) / 4)
            If myJ < 0 Then myJ = 0
            If myJ > 1000 Then myJ = 1000
            ch7Adj.Text = myJ
        Else
            ch7Adj.Text = 0
        End If
        If CInt(Label8.Text) > 0 Then
            'Adjust Volume
            myK = CInt(Label8.Text) + CInt(lblDemoMixVol.Text)
            If myK < 0 Then myK = 0
            If myK > 1000 Then myK = 1000
            ch8Adj.Text = myK
        Else
            ch8Adj.Text = 0
        End If

        ' This branch sets eight aliases to 0. The soundmaskingA and soundmaskingB aliases are not
        ' set in this branch.
        If demoCurrentDevice = 1 Then
            mciSendString("setaudio doctorspage volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio cappuccino volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio lead-balloon volume to 0", vbNullString, CInt(0), CInt(0))   '*******************ADDED MOZART SEP 07
            mciSendString("setaudio mozart-mof volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio blue-chicago volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio reggae-man volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio mozart volume to 0", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio exitalarm volume to " & 0, vbNullString, CInt(0), CInt(0))
        ElseIf booOutActive = True Then
            ' Channel-to-alias mapping: ch1 doctorspage, ch2 exitalarm, ch3 cappuccino, ch4
            ' lead-balloon, ch5 blue-chicago, ch6 reggae-man, ch7 mozart, ch8 mozart-mof, plus the
            ' two masking channels.
            mciSendString("setaudio doctorspage volume to " & ch1Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio exitalarm volume to " & ch2Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio soundmaskingA volume to " & lblMaskAAdj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio cappuccino volume to " & ch3Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio lead-balloon volume to " & ch4Adj.Text, vbNullString, CInt(0), CInt(0))   '*********************ADDED MOZART SEP 07
            mciSendString("setaudio blue-chicago volume to " & ch5Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio reggae-man volume to " & ch6Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio soundmaskingB volume to " & lblMaskBAdj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio mozart volume to " & ch7Adj.Text, vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio mozart-mof volume to " & ch8Adj.Text, vbNullString, CInt(0), CInt(0))
        End If
    End Sub


    ''' <summary>
    ''' The counter rises by 0.5 per tick. Starting from 0, the file restarts at 5.5, that is every
    ''' 11 ticks, while booIs8000 is set.
    ''' </summary>
    Private Sub TimerExitAlarm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerExitAlarm.Tick
        'Create the exit1 VU level on the main screen
        LevelP2Counter = LevelP2Counter + 0.5
        txtPageCtr2.Text = LevelP2Counter
        txtPageCtr2.Refresh()
        ' Int(31*Rnd()) gives 0..30, so this band sets a width of 30..60. The next two bands give
        ' 30..50 and 35..40. The counter values between bands (2.0, 3.5, 5.0) fall to the Else
        ' branch and set the width to 0.
        If LevelP2Counter >= 0.5 And LevelP2Counter <= 1.5 Then
            frmMain.VUin2.Width = CInt(Int(31 * Rnd())) + 30
        ElseIf LevelP2Counter >= 2.5 And LevelP2Counter <= 3.0 Then
            frmMain.VUin2.Width = CInt(Int(21 * Rnd())) + 30
        ElseIf LevelP2Counter >= 4.0 And LevelP2Counter <= 4.5 Then
            frmMain.VUin2.Width = CInt(Int(6 * Rnd())) + 35
        ElseIf LevelP2Counter >= 5.5 Then
            ' If booIs8000 is False, the counter is not reset and keeps growing past 5.5. Every
            ' later tick lands here and leaves the VU width unchanged.
            If booIs8000 = True Then
                ' Closing first frees the alias so the open with the same alias can succeed. The
                ' volume is set after the open, because the reopened device does not keep the
                ' earlier volume.
                retVal1 = mciSendString("close exitalarm", vbNullString, CInt(0), CInt(0))
                retVal1 = mciSendString("open """ & Application.StartupPath & "\ExitAlarm.wav"" type mpegvideo alias exitalarm", vbNullString, CInt(0), CInt(0))
                mciSendString("setaudio exitalarm volume to " & ch2Adj.Text, vbNullString, CInt(0), CInt(0))
                retVal1 = mciSendString("play exitalarm", vbNullString, CInt(0), CInt(0))
                TextBox3.Text = "restarted exitalarm"
                LevelP2Counter = 0
            End If
        Else
            ' Reached only for counter values in the gaps between bands. A zero width shows
            ' silence between bursts.
            frmMain.VUin2.Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Works like the exit-alarm timer on a longer cycle. It restarts at 30, that is after 60 ticks
    ''' from 0. The bar is zero for 6..8.5, 17..21 and 27.5..29.5.
    ''' </summary>
    Public Sub TimerDoctorPage_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDoctorPage.Tick
        'Create the doctor page VU level on the main screen
        LevelP1Counter = LevelP1Counter + 0.5
        txtPageCtr1.Text = LevelP1Counter
        txtPageCtr1.Refresh()
        ' Unlike the exit-alarm timer, the first band starts at 0, so a counter of exactly 0 also
        ' gets a bar.
        If LevelP1Counter >= 0 And LevelP1Counter <= 5.5 Then
            frmMain.VUin1.Width = CInt(Int(31 * Rnd())) + 30
        ElseIf LevelP1Counter >= 9 And LevelP1Counter <= 16.5 Then
            frmMain.VUin1.Width = CInt(Int(21 * Rnd())) + 30
        ElseIf LevelP1Counter >= 21.5 And LevelP1Counter <= 27.0 Then
            frmMain.VUin1.Width = CInt(Int(6 * Rnd())) + 35
        ElseIf LevelP1Counter >= 30.0 Then
            If booIs8000 = True Then
                ' The counter is reset before reopening. The next tick then shows 0.5 and starts
                ' the first band again.
                retVal1 = mciSendString("close doctorspage", vbNullString, CInt(0), CInt(0))
                LevelP1Counter = 0
                retVal1 = mciSendString("open """ & Application.StartupPath & "\doctorspage.wav"" type mpegvideo alias doctorspage", vbNullString, CInt(0), CInt(0))
                mciSendString("setaudio doctorspage volume to " & ch1Adj.Text, vbNullString, CInt(0), CInt(0))
                retVal1 = mciSendString("play doctorspage", vbNullString, CInt(0), CInt(0))
                TextBox3.Text = "restarted doctor page"
                TextBox3.Refresh()
            End If
        Else
            frmMain.VUin1.Width = 0
        End If
    End Sub

    '*********************************ADDED SEP 07************************
    Private Sub TimerMozart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMozart.Tick
        'This timer is used for the mozart music START
        retVal1 = mciSendString("close mozart", vbNullString, CInt(0), CInt(0))
        ' The file is reopened from the application folder under the same alias on every tick, so
        ' the timer interval sets how often the piece restarts. The volume comes from the raw
        ' Label7 level, not ch7Adj. With booOutActive set, the next volume tick replaces it with
        ' ch7Adj.
        retVal1 = mciSendString("open """ & Application.StartupPath & "\mozart.wav"" type mpegvideo alias mozart", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio mozart volume to " & Label7.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play mozart", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted mozart"
    End Sub

    Private Sub TimerReggae_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerReggae.Tick
        'This timer is used for the reggae-man music START
        retVal1 = mciSendString("close reggae-man", vbNullString, CInt(0), CInt(0))
        ' Same close, open, volume and play sequence as the mozart timer. Here the volume is the
        ' already adjusted ch6Adj from the last volume tick.
        retVal1 = mciSendString("open """ & Application.StartupPath & "\reggae-man.wav"" type mpegvideo alias reggae-man", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio reggae-man volume to " & ch6Adj.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play reggae-man", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted reggae-man"
    End Sub


End Class
