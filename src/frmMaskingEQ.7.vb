' Handles generator and speaker selection on the masking equaliser form, and delays writing
' generator settings by using a timer. The C, D and A&B buttons and the cmbGenNo combo each clear
' the highlights, colour the chosen target light green, record it in PreviousGenSelection or
' PreviousSpkSelection, and then reload the values with GetSoundmasking. The roll-off radio button
' only sets booGenDirty and starts TimerGen1. The next tick pushes the values with
' SetSoundmasking, passes the dirty state on to booDSPDirty and frmMain, and stops the timer.
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    Private Sub btnGenC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenC.Click

        ' In demo mode the button only explains what it does. The selection state and highlights
        ' are left untouched.
        If booDemoMode = True Then
            MsgBox("This control is used to select generator C. It has no effect in Demo Mode.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Privacy Manager Demo Mode")
            Exit Sub
        End If
        ' ButtonClear runs before the highlight, so only the chosen generator button stays green.
        ButtonClear()
        btnGenC.BackColor = Color.LightGreen
        ' Keeps the combo box text in step with the button, so both controls show the same target.
        cmbGenNo.Text = "Generator C"
        PreviousGenSelection = "Generator C"
        ' Settings are read only after PreviousGenSelection and the combo text have been set.
        GetSoundmasking()

    End Sub

    Private Sub btnGenD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenD.Click

        If booDemoMode = True Then
            MsgBox("This control is used to select generator D. It has no effect in Demo Mode.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Privacy Manager Demo Mode")
            Exit Sub
        End If

        ButtonClear()
        btnGenD.BackColor = Color.LightGreen
        cmbGenNo.Text = "Generator D"
        PreviousGenSelection = "Generator D"
        GetSoundmasking()

    End Sub

    Private Sub btnGenAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenAB.Click

        If booDemoMode = True Then
            MsgBox("This control is used to select generators A and B. It has no effect in Demo Mode.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Privacy Manager Demo Mode")
            Exit Sub
        End If

        ButtonClear()
        btnGenAB.BackColor = Color.LightGreen
        cmbGenNo.Text = "Generators A & B"
        PreviousGenSelection = "Generators A & B"
        GetSoundmasking()

    End Sub

    Private Sub cmbGenNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGenNo.SelectedIndexChanged

        ' Both clearing routines run first, so any selection removes every earlier generator and
        ' speaker highlight before the matching ones are lit.
        ButtonClear()
        btnClear()

        If cmbGenNo.Text = "Generators A & B" Then
            btnGenAB.BackColor = Color.LightGreen
            PreviousGenSelection = "Generators A & B"
            ' The A & B entry passes 0 to SetGenLinking and the A-D entry passes 1. The single C
            ' and D entries do not call SetGenLinking.
            SetGenLinking(0)

        ElseIf cmbGenNo.Text = "Generator C" Then
            btnGenC.BackColor = Color.LightGreen
            PreviousGenSelection = "Generators C"

        ElseIf cmbGenNo.Text = "Generator D" Then
            btnGenD.BackColor = Color.LightGreen
            PreviousGenSelection = "Generators D"

        ElseIf cmbGenNo.Text = "Generators A-D" Then
            btnGenAB.BackColor = Color.LightGreen
            btnGenC.BackColor = Color.LightGreen
            btnGenD.BackColor = Color.LightGreen
            PreviousGenSelection = "Generators A-D"
            SetGenLinking(1)

        ElseIf cmbGenNo.Text = "Speaker 1" Then
            btn1.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 1"
            ' LabelA shows the chosen speaker number. The all-speakers entry shows an asterisk
            ' instead.
            LabelA.Text = "1"

        ElseIf cmbGenNo.Text = "Speaker 2" Then
            btn2.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 2"
            LabelA.Text = "2"

        ElseIf cmbGenNo.Text = "Speaker 3" Then
            PreviousSpkSelection = "Speaker 3"
            btn3.BackColor = Color.LightGreen
            LabelA.Text = "3"

        ElseIf cmbGenNo.Text = "Speaker 4" Then
            btn4.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 4"
            LabelA.Text = "4"

        ElseIf cmbGenNo.Text = "Speaker 5" Then
            btn5.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 5"
            LabelA.Text = "5"

        ElseIf cmbGenNo.Text = "Speaker 6" Then
            btn6.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 6"
            LabelA.Text = "6"

        ElseIf cmbGenNo.Text = "Speaker 7" Then
            btn7.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 7"
            LabelA.Text = "7"

        ElseIf cmbGenNo.Text = "Speaker 8" Then
            btn8.BackColor = Color.LightGreen
            PreviousSpkSelection = "Speaker 8"
            LabelA.Text = "8"

        ElseIf cmbGenNo.Text = "Speakers 1-8" Then
            btn1.BackColor = Color.LightGreen
            btn2.BackColor = Color.LightGreen
            btn3.BackColor = Color.LightGreen
            btn4.BackColor = Color.LightGreen
            btn5.BackColor = Color.LightGreen
            btn6.BackColor = Color.LightGreen
            btn7.BackColor = Color.LightGreen
            btn8.BackColor = Color.LightGreen
            LabelA.Text = "*"
            PreviousSpkSelection = "Speakers 1-8"
        End If

        ' Runs for every entry, including text that matches no branch. In that case the highlights
        ' stay cleared and only the read happens.
        GetSoundmasking()


    End Sub

    Private Sub TimerGen1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGen1.Tick
        ' Ticks with nothing pending do nothing. The timer is switched off once a write has gone
        ' out.
        If booGenDirty Then
            SetSoundmasking()
            TimerGen1.Enabled = False
            booGenDirty = False
            booDSPDirty = True
            ' Saving to firmware is enabled only at security level 1 or higher and when the form
            ' is not locked by a remote session. Otherwise the save button keeps its current
            ' state.
            If iSecurityLevel >= 1 AndAlso booLockedByRemote = False Then
                frmMain.btnSaveFirm.Enabled = True
            End If
            frmMain.SetDirty(strIP)
        End If
    End Sub

    Private Sub rb_6RollOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_6RollOff.CheckedChanged
        ' The filter setting and the graph are updated at once, while the write waits for the
        ' timer tick.
        lowPassLevel()
        RefreshGraph()
        ' CheckedChanged fires both when a radio button becomes checked and when it becomes
        ' unchecked, so switching options can run this handler twice. The flag and the timer merge
        ' those runs into one SetSoundmasking call.
        booGenDirty = True
        TimerGen1.Enabled = True
    End Sub

End Class
