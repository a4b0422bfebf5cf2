' Runs the input-processing form's lifecycle and equaliser display. On load it sets the highlight
' colours and width, runs SetupInput and sets booInputLoaded. On each activation it sizes the form
' and fills txtInputDemo with a message for demo, linked, mirrored or normal connected state. A
' user close is turned into a hide that clears booInputActive and may resume frmMain's schedule
' timer. When no other panel flag is set, it also restores frmMain's navigation and display.
' ShowEq reveals the equaliser graphics, showing the eighth band only for the DS8000 v2 and v3
' modes.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    Private Sub frmInput_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        txtInputDemo.Visible = True
        ' Height is the tab control plus the status box plus a 50-pixel margin, for example 400 +
        ' 40 + 50 = 490.
        Me.Height = TabControl2.Height + txtInputDemo.Height + 50
        ' Demo mode is tested first and linked before mirrored, so if both booLinked and
        ' booMirrored are set, only the LINKED message is shown.
        If booDemoMode = True Then
            Me.TopMost = False
            txtInputDemo.Text = "Eight channel Input processing provides independant gain control and equalization per channel. Input controls have no effect in Demo Mode"
            ' Passes the activation's sender and args straight into the button handler to reuse
            ' its behaviour.
            Call Button2S_Click(sender, e)
            SliderInputLevel8000.Location = New Point(20, 50)
        Else
            If booLinked = True Then
                txtInputDemo.BackColor = Color.White
                txtInputDemo.ForeColor = Color.Blue
                txtInputDemo.Text = "LINKED: " & frmMain.ComboBox1.Text & ".    CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE CONTROL GROUP!"
            Else
                If booMirrored = True Then
                    txtInputDemo.BackColor = Color.White
                    txtInputDemo.ForeColor = Color.Red
                    txtInputDemo.Text = "MIRRORED: " & frmMain.ComboBox1.Text & "!     A CHANGE TO ANY CONTROL WILL MIRROR ALL VOLUME / MIXER SETTINGS FOR THE ENTIRE CONTROL GROUP TO THE CURRENTLY DISPLAYED SETTINGS!"
                Else
                    txtInputDemo.BackColor = Color.LightCyan
                    txtInputDemo.ForeColor = Color.Black
                    txtInputDemo.Text = "connected to: " & strIP & "  " & DeviceMode & "     Location: " & strLocCode
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A user close is cancelled and the form hidden, so the same instance and its control values
    ''' survive for the next show.
    ''' </summary>
    Private Sub frmInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes for any other reason, such as application exit, skip the cleanup and let the form
        ' close for real.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        ' cancel closing form and hide
        TimerIn1.Enabled = False
        ' Cleared before the combined flag test below, so this form no longer counts as an open
        ' panel.
        booInputActive = False
        e.Cancel = True
        ' The schedule timer is re-enabled only when timer mode is on and output is not muted.
        If booTimerMode = True And booMuted = False Then
            frmMain.TimerSchedules.Enabled = True
            frmMain.txtTime.ForeColor = Color.Green
            frmMain.txtTime.Text = " Timers Active"
        End If
        'reset variable to remove flashing frmInput indicator
        If booInputActive = False And booOutActive = False And booGenActive = False And booConfigActive = False And booPoELimiterActive = False Then
            frmMain.txtConDevInfo.Text = ""
            ' Navigation unlock and the meter reset are skipped while a linked or mirrored group
            ' is selected.
            If booLinked = False And booMirrored = False Then
                frmMain.UnLockNavigation()
                'reset Main to previous state
                frmMain.btnHideMeters_Click(sender, e)
            End If
            If booBigList = True Then
                frmMain.BigDeviceListToolStripMenuItem_Click(sender, e)

            End If
        End If
        ' e.Cancel is already True, so hiding keeps this instance and its control values for the
        ' next show.
        Me.Hide()
    End Sub
    Private Sub frmInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The arrow keys act only when iHighlighted is 3, while Escape below works in every state.
        If iHighlighted = 3 Then
            If e.KeyCode = Keys.Up Then
                Call Button3_Click(sender, e)
            ElseIf e.KeyCode = Keys.Down Then
                Call Button1_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            ' Close goes through the FormClosing handler above rather than being handled here.
            Me.Close()
        End If
    End Sub
    Private Sub frmInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillclr = Color.DeepSkyBlue
        fillGrad = Color.Red
        hlightClr = Color.Yellow

        ' The width is fixed before SetupInput runs.
        Me.Width = 595
        Call SetupInput()

        ' Set only after SetupInput has completed.
        booInputLoaded = True
        ' Unlike the Activated handler, the demo path here also calls Button2_Click.
        If booDemoMode = True Then
            txtInputDemo.Text = "Eight channel Input processing provides independant gain control and equalization per channel. Input controls have no effect in Demo Mode"
            Call Button2S_Click(sender, e)
            Call Button2_Click(sender, e)
            SliderInputLevel8000.Location = New Point(20, 50)
        End If
    End Sub
    ''' <summary>
    ''' Makes every equaliser line, rectangle, label and value box visible. Then it sets the
    ''' eighth-band controls from DeviceMode and hides txtNoEq and TextBox8.
    ''' </summary>
    Sub ShowEq()

        LineShape1.Visible = True
        LineShape2.Visible = True
        LineShape3.Visible = True
        LineShape4.Visible = True
        LineShape5.Visible = True
        LineShape6.Visible = True
        LineShape8.Visible = True
        LineShape11.Visible = True
        LineShape12.Visible = True
        LineShape13.Visible = True
        LineShape21.Visible = True
        LineShape22.Visible = True
        LineShape23.Visible = True
        LineShape24.Visible = True
        LineShape25.Visible = True

        RectangleShape2.Visible = True
        RectangleShape3.Visible = True
        RectangleShape4.Visible = True
        RectangleShape5.Visible = True
        RectangleShape6.Visible = True
        RectangleShape7.Visible = True

        Rec1.Visible = True
        Rec2.Visible = True
        Rec3.Visible = True
        Rec4.Visible = True
        Rec5.Visible = True
        Rec6.Visible = True
        Rec7.Visible = True
        Rec8.Visible = True
        Label26.Visible = True
        Label27.Visible = True
        Label28.Visible = True
        Label29.Visible = True
        Label30.Visible = True
        Label31.Visible = True
        Label32.Visible = True
        Label33.Visible = True

        Label21.Visible = True
        Label22.Visible = True
        Label23.Visible = True
        Label24.Visible = True
        Label25.Visible = True

        lbl125.Visible = True
        lbl250.Visible = True
        lbl500.Visible = True
        lbl1k.Visible = True
        lbl2k.Visible = True
        lbl4k.Visible = True


        txtEQ1S.Visible = True
        txtEQ2S.Visible = True
        txtEQ3S.Visible = True
        txtEQ4S.Visible = True
        txtEQ5S.Visible = True
        txtEQ6S.Visible = True

        txt4EQ1.Visible = True
        txt4EQ2.Visible = True
        txt4EQ3.Visible = True
        txt4EQ4.Visible = True
        txt4EQ5.Visible = True
        txt4EQ6.Visible = True
        txt4EQ7.Visible = True
        txt4EQ8.Visible = True

        ' "DS8000 v1" hides the eighth band, while v2 and v3 show it. Any other DeviceMode leaves
        ' these four controls in whatever state they were already in.
        If DeviceMode = "DS8000 v1" Then
            txtEQ8S.Visible = False
            lbl8k.Visible = False
            LineShape7.Visible = False
            RectangleShape8.Visible = False
        ElseIf DeviceMode = "DS8000 v2" Then
            txtEQ8S.Visible = True
            lbl8k.Visible = True
            LineShape7.Visible = True
            RectangleShape8.Visible = True
        ElseIf DeviceMode = "DS8000 v3" Then
            txtEQ8S.Visible = True
            lbl8k.Visible = True
            LineShape7.Visible = True
            RectangleShape8.Visible = True
        End If
        Button2S.Visible = True
        lblPlus12_2.Visible = True
        lblplus10_2.Visible = True
        lblZero_2.Visible = True
        lblMinus10_2.Visible = True
        lblMinus18_2.Visible = True
        ' These two boxes are hidden last, after all the equaliser controls have been made
        ' visible.
        txtNoEq.Visible = False
        TextBox8.Visible = False
    End Sub

End Class
