' Sends pending output settings to the device once per change, on a timer tick, and converts a
' level position into decibel text. Other code sets booOutDirty and enables TimerOut1. On the next
' tick the handler picks the setter that matches DeviceMode, then turns the timer off and clears
' the flag. It also raises booDSPDirty and tells frmMain, through SetDirty, that this form's strIP
' has changed. PosTodB returns the dB string for a position. As a side effect, it writes a related
' value into lblDemoMixVol.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''Sets outputs on DS8000 after change and timer
    Private Sub TimerOut1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOut1.Tick
        ' In demo mode the handler returns at once and leaves booOutDirty and the timer untouched,
        ' so later ticks keep arriving and nothing is sent.
        If booDemoMode Then Exit Sub
        ' The flag is cleared once the outputs are sent, so a change produces a single send and
        ' not one per tick.
        If booOutDirty Then
            ' The setter is chosen by exact string match on DeviceMode; any other value, including
            ' an empty one, falls through to SetOutputs.
            If (DeviceMode = "DS8000 v1") Then
                SetOutputs8000v1()
            ElseIf DeviceMode = "DS8000 v2" Then
                SetOutputs8000v2()
            ElseIf DeviceMode = "DS8000 v3" Then
                SetOutputs8000v3()
            Else
                SetOutputs()
            End If
            ' The timer is switched off after one send, so a further send needs both booOutDirty
            ' set and the timer enabled again.
            Me.TimerOut1.Enabled = False
            booOutDirty = False
            booDSPDirty = True
            ' The save button is enabled only when iSecurityLevel is at least 1 and
            ' booLockedByRemote is False; in every other case it keeps whatever state it already
            ' had, because this code never disables it.
            If iSecurityLevel >= 1 Then
                If booLockedByRemote = False Then
                    frmMain.btnSaveFirm.Enabled = True
                End If
            End If
            ' The main form is notified with this form's strIP after the send and the flag updates
            ' have happened.
            frmMain.SetDirty(strIP)
        End If
    End Sub
    ''' <summary>
    ''' Lower positions mean higher gain: 106 gives "-100" and 32 gives "+12.0". Every matched case
    ''' sets both the returned text and lblDemoMixVol, so calling this function also changes the
    ''' label.
    ''' </summary>
    Private Function PosTodB(ByVal ltmpPos As Long) As String
        ' Matching is on the exact Long value, so only whole positions from 32 to 106 hit a case.
        Select Case ltmpPos
            ' From 106 down to 101 each step is 10 dB, running from "-100" to "-50", and the label
            ' shows ten times the dB value, for example "-1000".
            Case 106
                PosTodB = "-100"
                lblDemoMixVol.Text = "-1000"
            Case 105
                PosTodB = "-90"
                lblDemoMixVol.Text = "-900"
            Case 104
                PosTodB = "-80"
                lblDemoMixVol.Text = "-800"
            Case 103
                PosTodB = "-70"
                lblDemoMixVol.Text = "-700"
            Case 102
                PosTodB = "-60"
                lblDemoMixVol.Text = "-600"
            Case 101
                PosTodB = "-50"
                lblDemoMixVol.Text = "-500"
            ' Positions 57 to 93 step by 0.5 dB, except 1.5 dB from 74 to 75 as in OutMain_Convert;
            ' for example 80 gives "-13.0" and the label "-130", ten times the dB value.
            Case 100
                PosTodB = "-40"
                lblDemoMixVol.Text = "-400"
            ' Positions 99 to 94 step 2 dB after the -30 at 99. For example, 96 returns "-24.0"
            ' and the label "-240".
            Case 99
                PosTodB = "-30"
                lblDemoMixVol.Text = "-300"
            Case 98
                PosTodB = "-28.0"
                lblDemoMixVol.Text = "-280"
            Case 97
                PosTodB = "-26.0"
                lblDemoMixVol.Text = "-260"
            Case 96
                PosTodB = "-24.0"
                lblDemoMixVol.Text = "-240"
            Case 95
                PosTodB = "-22.0"
                lblDemoMixVol.Text = "-220"
            Case 94
                PosTodB = "-20.0"
                lblDemoMixVol.Text = "-200"
            Case 93
                PosTodB = "-19.5"
                lblDemoMixVol.Text = "-195"
            Case 92
                PosTodB = "-19.0"
                lblDemoMixVol.Text = "-190"
            Case 91
                PosTodB = "-18.5"
                lblDemoMixVol.Text = "-185"
            Case 90
                PosTodB = "-18.0"
                lblDemoMixVol.Text = "-180"
            Case 89
                PosTodB = "-17.5"
                lblDemoMixVol.Text = "-175"
            Case 88
                PosTodB = "-17.0"
                lblDemoMixVol.Text = "-170"
            Case 87
                PosTodB = "-16.5"
                lblDemoMixVol.Text = "-165"
            Case 86
                PosTodB = "-16.0"
                lblDemoMixVol.Text = "-160"
            Case 85
                PosTodB = "-15.5"
                lblDemoMixVol.Text = "-155"
            Case 84
                PosTodB = "-15.0"
                lblDemoMixVol.Text = "-150"
            Case 83
                PosTodB = "-14.5"
                lblDemoMixVol.Text = "-145"
            Case 82
                PosTodB = "-14.0"
                lblDemoMixVol.Text = "-140"
            Case 81
                PosTodB = "-13.5"
                lblDemoMixVol.Text = "-135"
            Case 80
                PosTodB = "-13.0"
                lblDemoMixVol.Text = "-130"
            Case 79
                PosTodB = "-12.5"
                lblDemoMixVol.Text = "-125"
            Case 78
                PosTodB = "-12.0"
                lblDemoMixVol.Text = "-120"
            Case 77
                PosTodB = "-11.5"
                lblDemoMixVol.Text = "-115"
            Case 76
                PosTodB = "-11.0"
                lblDemoMixVol.Text = "-110"
            Case 75
                PosTodB = "-10.5"
                lblDemoMixVol.Text = "-105"
            Case 74
                PosTodB = "-9.0"
                lblDemoMixVol.Text = "-90"
            Case 73
                PosTodB = "-8.5"
                lblDemoMixVol.Text = "-85"
            Case 72
                PosTodB = "-8.0"
                lblDemoMixVol.Text = "-80"
            Case 71
                PosTodB = "-7.5"
                lblDemoMixVol.Text = "-75"
            Case 70
                PosTodB = "-7.0"
                lblDemoMixVol.Text = "-70"
            Case 69
                PosTodB = "-6.5"
                lblDemoMixVol.Text = "-65"
            Case 68
                PosTodB = "-6.0"
                lblDemoMixVol.Text = "-60"
            Case 67
                PosTodB = "-5.5"
                lblDemoMixVol.Text = "-55"
            Case 66
                PosTodB = "-5.0"
                lblDemoMixVol.Text = "-50"
            Case 65
                PosTodB = "-4.5"
                lblDemoMixVol.Text = "-45"
            Case 64
                PosTodB = "-4.0"
                lblDemoMixVol.Text = "-40"
            Case 63
                PosTodB = "-3.5"
                lblDemoMixVol.Text = "-35"
            Case 62
                PosTodB = "-3.0"
                lblDemoMixVol.Text = "-30"
            Case 61
                PosTodB = "-2.5"
                lblDemoMixVol.Text = "-25"
            Case 60
                PosTodB = "-2.0"
                lblDemoMixVol.Text = "-20"
            Case 59
                PosTodB = "-1.5"
                lblDemoMixVol.Text = "-15"
            Case 58
                PosTodB = "-1.0"
                lblDemoMixVol.Text = "-10"
            Case 57
                PosTodB = "-0.5"
                lblDemoMixVol.Text = "-5"
            ' Position 56 is the zero point and the only result with no sign; every positive
            ' result carries an explicit "+".
            Case 56
                PosTodB = "0.0"
                lblDemoMixVol.Text = "0"
            ' From 55 up to 32 each step adds 0.5 dB. On this side the label is not ten times the
            ' dB value: from 55 to 44 it rises by 15 per step, so 50 returns "+3.0" with the label
            ' "90".
            Case 55
                PosTodB = "+0.5"
                lblDemoMixVol.Text = "15"
            Case 54
                PosTodB = "+1.0"
                lblDemoMixVol.Text = "30"
            Case 53
                PosTodB = "+1.5"
                lblDemoMixVol.Text = "45"
            Case 52
                PosTodB = "+2.0"
                lblDemoMixVol.Text = "60"
            Case 51
                PosTodB = "+2.5"
                lblDemoMixVol.Text = "75"
            Case 50
                PosTodB = "+3.0"
                lblDemoMixVol.Text = "90"
            Case 49
                PosTodB = "+3.5"
                lblDemoMixVol.Text = "105"
            Case 48
                PosTodB = "+4.0"
                lblDemoMixVol.Text = "120"
            Case 47
                PosTodB = "+4.5"
                lblDemoMixVol.Text = "135"
            Case 46
                PosTodB = "+5.0"
                lblDemoMixVol.Text = "150"
            Case 45
                PosTodB = "+5.5"
                lblDemoMixVol.Text = "165"
            Case 44
                PosTodB = "+6.0"
                lblDemoMixVol.Text = "180"
            Case 43
                PosTodB = "+6.5"
                lblDemoMixVol.Text = "205"
            Case 42
                PosTodB = "+7.0"
                lblDemoMixVol.Text = "220"
            Case 41
                PosTodB = "+7.5"
                lblDemoMixVol.Text = "235"
            Case 40
                PosTodB = "+8.0"
                lblDemoMixVol.Text = "250"
            Case 39
                PosTodB = "+8.5"
                lblDemoMixVol.Text = "265"
            Case 38
                PosTodB = "+9.0"
                lblDemoMixVol.Text = "280"
            Case 37
                PosTodB = "+9.5"
                lblDemoMixVol.Text = "295"
            Case 36
                PosTodB = "+10.0"
                lblDemoMixVol.Text = "310"
            Case 35
                PosTodB = "+10.5"
                lblDemoMixVol.Text = "325"
            Case 34
                PosTodB = "+11.0"
                lblDemoMixVol.Text = "340"
            Case 33
                PosTodB = "+11.5"
                lblDemoMixVol.Text = "355"
            Case 32
                PosTodB = "+12.0"
                lblDemoMixVol.Text = "370"
            ' A position outside 32 to 106 returns "?" and leaves lblDemoMixVol as it was.
            Case Else
                PosTodB = "?"
        End Select

    End Function

End Class
