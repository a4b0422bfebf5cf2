' Sets up, tears down and drives the outputs mixer window. On the first activation after each
' opening, the Activated handler disables the main form's configuration-file menu items and sizes
' the window by device mode. It then either runs the demo (timers plus wav files played through
' the Windows MCI string interface) or shows a link, mirror or connection message. A user close is
' cancelled and turned into a hide, so one form instance is reused and its controls and setup flag
' are reset for the next opening. PlayWavs and StopWavs address the sounds by MCI alias name, so
' an alias opened in one must be spelled the same in the other.
Imports Microsoft.VisualBasic.PowerPacks.LineShape
Imports System.Net.Mail
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set on the first activation and cleared only in FormClosing, so each hide-and-show cycle
    ''' runs the setup once.
    ''' </summary>
    Private booOutputSetupDone As Boolean = False

    ''' <summary>
    ''' Activated fires every time this window regains focus, not only when it is first shown, so
    ''' a flag limits this setup to the first activation after each opening.
    ''' </summary>
    Private Sub frmOutput_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If booOutputSetupDone = True Then Exit Sub
        booOutputSetupDone = True

        'disable save options
        frmMain.LoadConfigurationFromFileToolStripMenuItem.Enabled = False
        frmMain.SaveConfigurationToFileToolStripMenuItem.Enabled = False
        frmMain.SaveSystemSettingsToDiskFileToolStripMenuItem.Enabled = False
        frmMain.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Enabled = False

        'set default selections for checkboxes
        chkVZSync.Checked = 0

        'set application form width
        If DeviceMode = "DS8000 v3" And booVirtualZones = True Then
            Me.Width = 740
        Else
            Me.Width = 595
        End If

        'demo header message and input sliders
        If booDemoMode = True Then 'disable always on top and set demo hints
            ' Demo mode drops always-on-top; the normal branch leaves TopMost untouched.
            Me.TopMost = 0
            'set linked box enable
            If frmMain.ComboBox1.Text <> "All Controllers" Then
                frmMain.chkLinkZone.Enabled = True
                frmMain.chkMirror.Enabled = True
            Else
                frmMain.chkLinkZone.Checked = 0
                frmMain.chkLinkZone.Enabled = False
            End If

            booOutActive = True
            TimerDemoVolume.Enabled = 0
            ' A demoCurrentDevice of 1 shows only the DS3008 description; any other value runs the
            ' full DS8000 demo with timers and audio.
            If demoCurrentDevice = 1 Then
                Me.txtOutputDemo.BackColor = Color.LightCyan
                Me.txtOutputDemo.Text = "DS3008: Each output has a 12 channel mixer providing 8 network audio channels and 4 masking channels with separate gain controls for network and analog outputs."
                labelDev.Text = demoCurrentDevice
            Else
                TimerDemoVolume.Enabled = False
                txtOutputDemo.Visible = 1
                Me.txtOutputDemo.BackColor = Color.LightCyan
                Me.txtOutputDemo.Text = "DS8000: Every individual speaker has a 12 channel mixer offering 8 network audio channels and 4 masking generator channels and a single gain control for the mixed speaker output."

                ' Sizes the window to fit the tab control and message box plus a 50 pixel margin,
                ' e.g. 400 + 40 + 50 = 490.
                Me.Height = TabControl1.Height + txtOutputDemo.Height + 50
                TimerCappuccino.Enabled = 1
                ' Each tick handler is called once directly after its timer is enabled, so it runs
                ' now instead of after the first interval.
                TimerCappuccino_Tick(sender, e)
                LevelMBCounter = 50
                TimerDemoMaskingB.Enabled = 1
                TimerDemoMaskingB_Tick(sender, e)
                TimerRock.Enabled = 1
                TimerRock_Tick(sender, e)
                TimerBlues.Enabled = 1
                TimerBlues_Tick(sender, e)
                TimerReggae.Enabled = 1
                TimerReggae_Tick(sender, e)
                TimerMozart.Enabled = 1
                TimerMozart_Tick(sender, e)
                TimerCountry.Enabled = 1
                TimerCountry_Tick(sender, e)
                ' Each level counter is preset before its tick handler is first called, so that
                ' first call reads the preset value.
                LevelP1Counter = 50
                TimerDoctorPage.Enabled = 1
                TimerDoctorPage_Tick(sender, e)
                LevelP2Counter = 6
                TimerExitAlarm.Enabled = 1
                TimerExitAlarm_Tick(sender, e)
                LevelMACounter = 50
                TimerDemoMaskingA.Enabled = 1
                TimerDemoMaskingA_Tick(sender, e)
                LevelMBCounter = 50
                TimerDemoMaskingB.Enabled = 1
                TimerDemoMaskingB_Tick(sender, e)

                TimerDemoVolume.Enabled = 1
                ' Opens and starts the demo audio only after every timer above is running.
                PlayWavs(sender, e)
                'do the link message for 8000:
                If booLinked = True Then
                    ' A linked zone takes precedence over a mirrored one; with neither, the DS8000
                    ' description set above stays in place.
                    txtOutputDemo.BackColor = Color.White
                    txtOutputDemo.ForeColor = Color.Blue
                    txtOutputDemo.Text = "LINKED TO: " & frmMain.ComboBox1.Text & ".    CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
                ElseIf booMirrored = True Then
                    txtOutputDemo.BackColor = Color.White
                    txtOutputDemo.ForeColor = Color.Red
                    txtOutputDemo.Text = "MIRRORED: " & frmMain.ComboBox1.Text & " !    A CHANGE TO ANY CONTROL WILL MIRROR ALL MIXER / VOLUME SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS!"
                End If

            End If
        Else
            Me.Text = "Outputs"
            ' Only DS3008 labels the column as an analog output; every other device mode calls it
            ' a speaker.
            If DeviceMode = "DS3008" Then
                lblAnalog.Text = "analog out"
            Else
                lblAnalog.Text = "Speaker"
            End If
            txtOutputDemo.Visible = 1
            Me.Height = TabControl1.Height + txtOutputDemo.Height + 50
            'do a linked and mirrored mode message:
            If booLinked = True Then
                ' Linked is checked before mirrored; with neither, the box shows the connected
                ' address, device mode and location code.
                txtOutputDemo.BackColor = Color.White
                txtOutputDemo.ForeColor = Color.Blue
                txtOutputDemo.Text = "LINKED TO: " & frmMain.ComboBox1.Text & ".    CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
            ElseIf booMirrored = True Then
                txtOutputDemo.BackColor = Color.White
                txtOutputDemo.ForeColor = Color.Red
                txtOutputDemo.Text = "MIRRORED: " & frmMain.ComboBox1.Text & " !    A CHANGE TO ANY CONTROL WILL MIRROR ALL MIXER / VOLUME SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS!"
            Else
                txtOutputDemo.BackColor = Color.LightCyan
                txtOutputDemo.ForeColor = Color.Black
                txtOutputDemo.Text = "connected to: " & strIP & "  " & DeviceMode & "     " & "Location: " & strLocCode
            End If

            If booVirtualZones Then
                ' Virtual zone data is fetched only outside demo mode and only when virtual zones
                ' are on.
                GetVirtualSpeakerZones()
            End If

            ' Set last in both branches; FormClosing clears it and then reads it in its
            ' all-windows-closed check.
            booOutActive = True

        End If


    End Sub

    Private Sub frmOutput_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

    End Sub

    Public Sub frmOutput_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user closes are cancelled and hidden; any other close reason returns early and lets
        ' the form close normally.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        'clean up variables and reset form on close
        chkVZSync.Checked = 0
        ' Restores the speaker label and re-enables every virtual zone combo box and label, so the
        ' next opening starts from the full state.
        lblSpkr1.Text = "1"

        cbVZ2.Enabled = 1
        cbVZ3.Enabled = 1
        cbVZ4.Enabled = 1
        cbVZ5.Enabled = 1
        cbVZ6.Enabled = 1
        cbVZ7.Enabled = 1
        cbVZ8.Enabled = 1
        cbVZ2_A.Enabled = 1
        cbVZ3_A.Enabled = 1
        cbVZ4_A.Enabled = 1
        cbVZ5_A.Enabled = 1
        cbVZ6_A.Enabled = 1
        cbVZ7_A.Enabled = 1
        cbVZ8_A.Enabled = 1
        Label19.Enabled = 1
        Label19.Enabled = 1
        Label20.Enabled = 1
        Label21.Enabled = 1
        Label22.Enabled = 1
        Label23.Enabled = 1
        Label24.Enabled = 1
        Label25.Enabled = 1
        Label26.Enabled = 1

        ' Stops this window's update timers while it is hidden.
        TimerOut1.Enabled = 0
        TimerOutMeters.Enabled = 0

        ' Cleared before the check below, so this window does not count itself as still open.
        booOutActive = 0
        booOutputSetupDone = False
        ' Cancelling the close keeps the form instance alive; the Hide below removes it from view
        ' and the next Activated reruns setup because the flag is now False.
        e.Cancel = 1

        If booDemoMode = True Then
            ' Demo mode stops the audio and timers; otherwise, in timer mode and when not muted,
            ' the main form's schedule timer is restarted and its status text turns green.
            StopWavs(sender, e)

        ElseIf booTimerMode = True Then
            If booMuted = False Then
                frmMain.TimerSchedules.Enabled = 1
                frmMain.txtTime.ForeColor = Color.Green
                frmMain.txtTime.Text = " Timers Active"
            End If
        End If

        ' Clears the main form's device info only when no input, output, generator, config or PoE
        ' limiter window is active; navigation unlocks and the meters are hidden only if the zone
        ' is neither linked nor mirrored.
        If booInputActive = False And booOutActive = False And booGenActive = False And booConfigActive = False And booPoELimiterActive = False Then
            frmMain.txtConDevInfo.Text = ""
            If booLinked = False And booMirrored = False Then
                frmMain.UnLockNavigation()
                frmMain.btnHideMeters_Click(sender, e)
            End If
            ' The big device list handler is run when that list is on.
            If booBigList = True Then frmMain.BigDeviceListToolStripMenuItem_Click(sender, e)
        End If

        ' Hide runs after the cleanup, so the reset controls are what appear when the form is next
        ' shown.
        Me.Hide()

        'refresh the network for the VZ added mode
        If booVirtualZonesAdded = True Then
            ' Refresh runs only after virtual zones were added, and the flag is cleared so it does
            ' not repeat on the next close.
            frmMain.btnRefreshNetwork_Click(sender, e)
            frmMain.btnRefreshNetwork_Click(sender, e)

            booVirtualZonesAdded = False
        End If
    End Sub

    Private Sub frmOutput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'exit if user hits the escape key
        If e.KeyCode = Keys.Escape Then
            ' Escape goes through Close, so it takes the same cancel-and-hide path as the window's
            ' close button.
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Silences all ten MCI aliases, closes the six music aliases, stops every demo timer and
    ''' resets the main form's timer status and input VU bars.
    ''' </summary>
    Sub StopWavs(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'stop demo  volume
        TimerDemoVolume.Enabled = 0

        'pause and stop message sounds
        mciSendString("setaudio soundmaskingA volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio soundmaskingB volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio doctorspage volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio cappuccino volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio lead-balloon volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio blue-chicago volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio mozart-mof volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio reggae-man volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio mozart volume to " & 0, Nothing, 0, Nothing)
        mciSendString("setaudio exitalarm volume to " & 0, Nothing, 0, Nothing)
        ' Only the music aliases are closed here; the masking, page and alarm aliases are just set
        ' to volume 0.
        mciSendString("close cappuccino", Nothing, 0, Nothing)
        mciSendString("close lead-balloon", Nothing, 0, Nothing)
        mciSendString("close blue-chicago", Nothing, 0, Nothing)
        mciSendString("close reggae-man", Nothing, 0, Nothing)
        mciSendString("close mozart", Nothing, 0, Nothing)
        mciSendString("close mozart-mof", Nothing, 0, Nothing)

        ' Turns off the main form's schedule timer and greys its status text, whatever mode it was
        ' in.
        frmMain.TimerSchedules.Enabled = 0
        frmMain.txtTime.ForeColor = Color.Gray
        frmMain.txtTime.Text = " Timer Status"

        TimerCappuccino.Enabled = 0
        TimerDoctorPage.Enabled = 0
        TimerRock.Enabled = 0
        TimerBlues.Enabled = 0
        TimerCountry.Enabled = 0
        TimerReggae.Enabled = 0
        TimerMozart.Enabled = 0
        TimerExitAlarm.Enabled = 0

        TimerDemoMaskingA.Enabled = 0
        TimerDemoMaskingB.Enabled = 0
        TimerMusicMeters.Enabled = 0

        ' Zero width empties the main form's two input VU bars.
        frmMain.VUin1.Width = 0
        frmMain.VUin2.Width = 0

    End Sub


    ''' <summary>
    ''' Starts the masking, page and alarm timers, then opens each wav from the application folder
    ''' by MCI alias, plays it at volume 0 and enables that sound's timer.
    ''' </summary>
    Sub PlayWavs(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'starts the background noises and cycles each element on a timer for demo control movement ability
        Dim intWait As Integer
        TimerDemoMaskingA.Enabled = 1
        ' The empty counting loop holds this thread for two million iterations before masking B
        ' starts.
        For intWait = 1 To 2000000
        Next intWait

        TimerDemoMaskingB.Enabled = 1
        LevelP1Counter = 50
        TimerDoctorPage.Enabled = 1
        TimerDoctorPage_Tick(sender, e)
        LevelP2Counter = 50
        TimerExitAlarm.Enabled = 1
        TimerExitAlarm_Tick(sender, e)
        'cappuccino
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\cappuccino.wav" & """ type mpegvideo alias cappuccino", Nothing, 0, Nothing)
        ' Volume is set to 0 between open and play, so each track starts silent.
        mciSendString("setaudio cappuccino volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play cappuccino", Nothing, 0, Nothing)
        ' Each alias is paired with one timer: cappuccino with TimerCappuccino, lead-balloon with
        ' TimerRock, blue-chicago with TimerBlues, reggae-man with TimerReggae, mozart with
        ' TimerMozart.
        TimerCappuccino.Enabled = 1
        'lead-balloon
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\lead-balloon.wav" & """ type mpegvideo alias lead-balloon", Nothing, 0, Nothing)
        mciSendString("setaudio lead-balloon volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play lead-balloon", Nothing, 0, Nothing)
        TimerRock.Enabled = 1
        'blue-chicago
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\blue-chicago.wav" & """ type mpegvideo alias blue-chicago", Nothing, 0, Nothing)
        mciSendString("setaudio blue-chicago volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play blue-chicago", Nothing, 0, Nothing)
        TimerBlues.Enabled = 1
        'reggae
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\reggae-man.wav" & """ type mpegvideo alias reggae-man", Nothing, 0, Nothing)
        mciSendString("setaudio reggae-man volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play reggae-man", Nothing, 0, Nothing)
        TimerReggae.Enabled = 1
        'moz
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\mozart.wav" & """ type mpegvideo alias mozart", Nothing, 0, Nothing)
        mciSendString("setaudio mozart volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play mozart", Nothing, 0, Nothing)
        TimerMozart.Enabled = 1
        'moz-mof
        retVal1 = mciSendString("open """ & Application.StartupPath() & "\mozart-mof.wav" & """ type mpegvideo alias mozart-mof", Nothing, 0, Nothing)
        mciSendString("setaudio mozart-mof volume to " & 0, Nothing, 0, Nothing)
        retVal1 = mciSendString("play mozart-mof", Nothing, 0, Nothing)
        ' The mozart-mof alias is paired with TimerCountry.
        TimerCountry.Enabled = 1
        ' The music meter timer starts only after all six tracks are opened and playing; StopWavs
        ' disables it again.
        Me.TimerMusicMeters.Enabled = 1
    End Sub


End Class
