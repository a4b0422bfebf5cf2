' Presents a form for choosing one or all speaker channels for PoE limiting, and labels the
' current connection as linked, mirrored or plain. Closing by the user is turned into hiding, and
' main navigation is restored only when no other editor form is active and the zone is neither
' linked nor mirrored.
Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

    Private WithEvents Manager1 As Dart.Snmp.Manager

    ''' <summary>
    ''' Clears the active flag and stops the meter timer before closing, so the closing handler
    ''' already sees this form as inactive.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        booPoELimiterActive = False

        Me.TimerPoECompMeter.Enabled = False

        Me.Close()

    End Sub

    Private Sub frmPoElimiter_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Linked wins over mirrored, and both banners apply only in "DS8000 v3" mode.
        If booLinked = True And DeviceMode = "DS8000 v3" Then
            lblSyncInfo.BackColor = Color.White
            lblSyncInfo.ForeColor = Color.Blue
            lblSyncInfo.Text = frmMain.ComboBox1.Text & " IS LINKED: CHANGING A SLIDER CONTROL WILL SET ALL MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
        ElseIf booMirrored = True And DeviceMode = "DS8000 v3" Then
            lblSyncInfo.BackColor = Color.White
            lblSyncInfo.ForeColor = Color.Red
            lblSyncInfo.Text = frmMain.ComboBox1.Text & " is MIRRORED!    A CHANGE TO ANY CONTROL WILL MIRROR ALL GENERATOR / EQUALIZER SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS"
        Else
            lblSyncInfo.BackColor = Color.LightCyan
            lblSyncInfo.ForeColor = Color.Black
            lblSyncInfo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode
        End If


    End Sub

    Private Sub frmPoElimiter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user-initiated closes are cancelled and turned into a hide; other close reasons
        ' proceed normally.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub

        booPoELimiterActive = False
        e.Cancel = True

        ' This form's flag was cleared just above, so the outcome rests on the other forms' flags.
        If booInputActive = False And booOutActive = False And booGenActive = False And booConfigActive = False And booPoELimiterActive = False Then
            If booLinked = False And booMirrored = False Then
                frmMain.UnLockNavigation()
                frmMain.btnHideMeters_Click(sender, e)
                frmMain.txtConDevInfo.Text = ""
            End If
        End If

        Me.Hide()

    End Sub

    Private Sub frmPoElimiter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim i As Integer = 1

        ' Runs for i = 1 through 8, adding "Speaker 1" to "Speaker 8" before the combined entry.
        Do Until i = 9
            cmbPoELimiterCh.Items.Add("Speaker " & i)
            i += 1
        Loop
        cmbPoELimiterCh.Items.Add("Speakers 1-8")
        cmbPoELimiterCh.Text = "Speaker 1"

    End Sub


End Class
