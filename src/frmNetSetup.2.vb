' Settings form code that copies global settings into the form's controls on load and fills the
' fixed choice lists. It also splits the stored IP range strings into per-octet boxes. The form
' marks setup as active while it is open. On OK it re-enables the main form's schedule timer when
' scheduling is on and not muted, closes, and applies pending remote screen changes. Demo mode
' locks most groups each time the form activates, and typing a start octet copies it into the
' matching end box.
Option Compare Text

Partial Public Class frmNetSetup
    Inherits System.Windows.Forms.Form

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Timers are turned back on only when schedule mode is set and output is not muted, and
        ' the main form then shows "Timers Active" in green.
        If booTimerMode And (booMuted = False) Then
            frmMain.TimerSchedules.Enabled = True
            frmMain.txtTime.ForeColor = Color.Green
            frmMain.txtTime.Text = " Timers Active"
        End If
        ' The rest of this handler still runs after Close returns, so the remote screen is
        ' adjusted once the form has been closed.
        Me.Close()
        If booChangedRemoteSettings Then
            frmMain.RemoteScreenAdjust()
            ' The flag is cleared so a later OK does no further adjustment unless remote settings
            ' change again.
            booChangedRemoteSettings = False
        End If
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, so in demo mode the fixed last-octet
    ''' values and the disabled groups are imposed again every time, not just once.
    ''' </summary>
    Private Sub frmNetSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If booDemoMode Then
            txtIPStart4.Text = "5"
            txtIPEnd4.Text = "12"
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            grpAdvanced.Enabled = False
            gBoxStartUp.Enabled = False
            grpSetup.Enabled = False
            GroupBox3.Enabled = False
            GroupBox4.Enabled = False
            grpContactClosures.Enabled = False
            GroupBox5.Enabled = False
        End If
    End Sub

    Private Sub frmNetSetup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This is paired with Load, which sets the flag, so it is true only while this form is
        ' open.
        booSetupActive = False
    End Sub


    Public Sub frmNetSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim start_comma3 As Integer
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim strTemp4 As String
        Dim strRight4 As String
        Dim post_comma3 As Integer
        booSetupActive = True
        ' Mid$ is 1-based, so starting at 4 drops the first three characters of each port entry; a
        ' six-character entry is listed as its last three.
        For x = 0 To UBound(myPort)
            cmbCommPort.Items.Add(Mid$(myPort(x), 4))
        Next
        ' The "t" format gives the short time of day in the current culture.
        lblTime.Text = Format$(Now, "t")    ' show the current time

        Label29.ForeColor = Color.Firebrick
        Label29.Text = "Contact closure control requires an" & vbCr & "external hardware device."
        Label35.ForeColor = Color.Firebrick

        ' file options
        txtRemotePath.Text = strRemoteDataPath
        cmbMonInterval.Text = sysMonitorInterval
        cmbCmdInterval.Text = sysCommandInterval

        cbCCDevice.Text = CCHardwareType
        ListViewProfiles.View = View.Details
        ListViewProfiles.LabelEdit = False
        ListViewProfiles.AllowColumnReorder = False
        ListViewProfiles.CheckBoxes = False
        ListViewProfiles.FullRowSelect = True
        ListViewProfiles.GridLines = True
        ListViewProfiles.Sorting = SortOrder.None
        ListViewProfiles.MultiSelect = False
        cmbEndTime.Items.Clear()
        cmbAttenuation.Items.Clear()
        ListViewMasking.Visible = True
        ' Indexes 1 through 96 are read, so TimeOfDayChoices must have at least 97 elements; the
        ' same list feeds all three time combos.
        For x = 1 To 96
            cmbStartTime.Items.Add(TimeOfDayChoices(x))
            cmbEndTime.Items.Add(TimeOfDayChoices(x))
            cmbProfileTime.Items.Add(TimeOfDayChoices(x))
        Next x

        cmbAttenuation.Items.Add(10)
        cmbAttenuationStartUp.Items.Add(10)
        cmbAttenuationStartUp.Items.Add(20)
        cmbAttenuationStartUp.Text = "10"
        cmbDaysDuration.Items.Add(10)
        cmbDaysDuration.Items.Add(20)
        cmbDaysDuration.Text = "10"
        cmbDuration.Items.Add(10)
        cmbDuration.Items.Add(20)
        cmbDays.Items.Add("Daily")
        cmbDays.Items.Add("Mon-Fri")
        cmbDays.Items.Add("Monday")
        cmbDays.Items.Add("Tuesday")
        cmbDays.Items.Add("Wednesday")
        cmbDays.Items.Add("Thursday")
        cmbDays.Items.Add("Friday")
        cmbDays.Items.Add("Saturday")
        cmbDays.Items.Add("Sunday")
        cmbAdvanced.Items.Add("Yes")
        cmbAdvanced.Items.Add("No")
        cmbProfileDay.Items.Add("Daily")
        cmbProfileDay.Items.Add("Mon-Fri")
        cmbProfileDay.Items.Add("Monday")
        cmbProfileDay.Items.Add("Tuesday")
        cmbProfileDay.Items.Add("Wednesday")
        cmbProfileDay.Items.Add("Thursday")
        cmbProfileDay.Items.Add("Friday")
        cmbProfileDay.Items.Add("Saturday")
        cmbProfileDay.Items.Add("Sunday")
        cmbProfileEnabled.Items.Add("True")
        cmbProfileEnabled.Items.Add("False")
        ' Each checkbox simply mirrors its global flag; nothing is saved here.
        If booLoudspeakerZonesOnly Then chkShowVirtualOnly.Checked = True Else chkShowVirtualOnly.Checked = False
        If booUsePasswords Then chkPasswords.Checked = True Else chkPasswords.Checked = False
        If booTimerMode Then chkEnableSchedule.Checked = True Else chkEnableSchedule.Checked = False
        If booShowDebug Then chkShowDebug.Checked = True Else chkShowDebug.Checked = False
        If booEQKeyRepeat Then chkRepeatEQ.Checked = True Else chkRepeatEQ.Checked = False
        If booEQKeyRepeat Then chkRepeatEQ.Checked = True Else chkRepeatEQ.Checked = False
        If booShowLimiterControls Then chkShowLimiter.Checked = True Else chkShowLimiter.Checked = False
        If booVirtualZones Then chkVSZones.Checked = True Else chkVSZones.Checked = False

        ' Port, baud rate and interval are filled in both branches, so stored values are shown
        ' even while contact closure is off.
        If booEnableContactClosure Then
            chkContactClosure.Checked = True
            cmbCommPort.Text = iCommPort
            cmbBaudRate.Text = iBaudRate
            cmbInterval.Text = iContactInterval
        Else
            chkContactClosure.Checked = False
            cmbCommPort.Text = iCommPort
            cmbBaudRate.Text = iBaudRate
            cmbInterval.Text = iContactInterval
        End If
        If booSoftStart Then chkSoftStart.Checked = True Else chkSoftStart.Checked = False
        If booLoadProfileOnPowerUp Then chkLoadProfileOnStart.Checked = True Else chkLoadProfileOnStart.Checked = False
        ' The second range's group is editable only when the second range is in use.
        If booUseSecondIPRange Then
            chkUse2ndIP.Checked = True
            grpSecondIP.Enabled = True
        Else
            chkUse2ndIP.Checked = False
            grpSecondIP.Enabled = False
        End If
        If booEnableMonitorData Then chkEnableRemote.Checked = True Else chkEnableRemote.Checked = False
        If booEnableRemoteControl Then chkEnableControlData.Checked = True Else chkEnableControlData.Checked = False

        ' IP range
        ListViewMasking.ForeColor = Color.DarkGreen
        ListViewProfiles.ForeColor = Color.DarkBlue
        ' Any parse failure jumps straight to the message, which skips the exceptions, passwords,
        ' button states and the schedule and profile lists below.
        Try
            start_comma3 = InStr(1, strStartingIP, ".")
            strTemp1 = Mid$(strStartingIP, 1, start_comma3 - 1)
            txtIPStart1.Text = strTemp1
            strRight4 = Mid$(strStartingIP, start_comma3 + 1)
            start_comma3 = InStr(1, strRight4, ".")
            strTemp2 = Mid$(strRight4, 1, start_comma3 - 1)
            txtIPStart2.Text = strTemp2
            strRight4 = Mid$(strRight4, start_comma3 + 1)
            start_comma3 = InStr(1, strRight4, ".")
            strTemp3 = Mid$(strRight4, 1, start_comma3 - 1)
            txtIPStart3.Text = strTemp3
            strRight4 = Mid$(strRight4, start_comma3 + 1)
            strTemp4 = strRight4
            txtIPStart4.Text = strTemp4
            post_comma3 = InStrRev(strEndingIP, ".", -1, CompareMethod.Binary)
            txtIPEnd4.Text = Mid$(strEndingIP, post_comma3 + 1)
            ' The second range is parsed the same way.
            start_comma3 = InStr(1, strStartingIP2, ".")
            strTemp1 = Mid$(strStartingIP2, 1, start_comma3 - 1)
            txtIP2Start1.Text = strTemp1
            strRight4 = Mid$(strStartingIP2, start_comma3 + 1)
            start_comma3 = InStr(1, strRight4, ".")
            strTemp2 = Mid$(strRight4, 1, start_comma3 - 1)
            txtIP2Start2.Text = strTemp2
            strRight4 = Mid$(strRight4, start_comma3 + 1)
            start_comma3 = InStr(1, strRight4, ".")
            strTemp3 = Mid$(strRight4, 1, start_comma3 - 1)
            txtIP2Start3.Text = strTemp3
            strRight4 = Mid$(strRight4, start_comma3 + 1)
            strTemp4 = strRight4
            txtIP2Start4.Text = strTemp4
            post_comma3 = InStrRev(strEndingIP2, ".", -1, CompareMethod.Binary)
            txtIP2End4.Text = Mid$(strEndingIP2, post_comma3 + 1)
            txtExceptions.Text = strExceptionIPs
            txtExceptions2.Text = strExceptionIPs2
            txtBasicPassword.Text = strPassword1
            txtAdminPassword.Text = strPassword2
            ' Once every control has been filled, the edit flags are cleared and the save buttons
            ' disabled, so the form opens with nothing pending to save.
            booEditSoftStart = False
            btnSave.Enabled = False
            btnSaveSettings.Enabled = False
            booSavePrefs = False
            GetSoftStartInfo()
            DisplayMaskingSchedules()
            DisplayProfiles()
            btnSaveSoftStart.Enabled = False
            Button2.Enabled = False
            btnSavePasswords.Enabled = False
        Catch
            MsgBox("error during initialization", MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub


    Private Sub frmNetSetup_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The rectangle covers the whole form size, and Using disposes the gradient brush after
        ' each paint.
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Using b As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.WhiteSmoke, Color.Blue, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(b, r)
        End Using
    End Sub

    ''' <summary>
    ''' The end address shares the start's first three octets, so each start box is copied into its
    ''' end box and only the last end octet is entered separately.
    ''' </summary>
    Private Sub txtIPStart1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPStart1.TextChanged
        txtIPEnd1.Text = txtIPStart1.Text
    End Sub

    Private Sub txtIPStart2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPStart2.TextChanged
        txtIPEnd2.Text = txtIPStart2.Text
    End Sub

    Private Sub txtIPStart3_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPStart3.TextChanged
        txtIPEnd3.Text = txtIPStart3.Text
    End Sub

End Class
