' Edits the timed settings kept in shared state: seven masking schedule rows in UserSchedules,
' eight profile rows in ProfileSchedules, one soft-start record, and two IP scan ranges. Schedule
' and profile editing follow the same cycle. Edit reads the 1-based row number from the selected
' list item and loads that row into the controls. Save writes the controls back into the array,
' rewrites the whole .dat file in the startup folder, has frmMain reload it and redraws the list;
' Cancel only hides the editor. Checkbox handlers set shared Boolean flags, and most then call
' PutConfig so the change is stored at once, while several also update controls on frmMain so its
' status text and menu check match the flags.
Partial Public Class frmNetSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no Handles clause, unlike chkEnableSchedule_CheckedChanged_1. Turning the box on while
    ''' booMuted is True sets only the flag and leaves frmMain's time text and menu check unchanged;
    ''' turning it off always updates frmMain.
    ''' </summary>
    Private Sub chkEnableSchedule_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkEnableSchedule.Checked = True Then
            booTimerMode = True
            If booMuted = False Then
                My.Forms.frmMain.txtTime.ForeColor = Color.DarkGreen
                My.Forms.frmMain.txtTime.Text = " Timers Active"
                My.Forms.frmMain.ShowScheduleInformationToolStripMenuItem.Checked = True
            End If
        Else
            booTimerMode = False
            My.Forms.frmMain.txtTime.ForeColor = Color.DimGray
            My.Forms.frmMain.txtTime.Text = " Timers OFF"
            My.Forms.frmMain.ShowScheduleInformationToolStripMenuItem.Checked = False
        End If


    End Sub


    ''' <summary>
    ''' Copies the soft-start globals into the editing controls; the numeric values become text
    ''' through implicit conversion.
    ''' </summary>
    Private Sub GetSoftStartInfo()
        DTPSoftStartDate.Value = dtSoftStart
        cmbAttenuationStartUp.Text = iSoftStartAttenuation
        cmbDaysDuration.Text = iSoftStartDuration
    End Sub
    ''' <summary>
    ''' Loads the row at MaskScheduleIndex into the editor, using column 1 for the ID, 3 for days, 4
    ''' and 5 for start and end times, 6 for attenuation, 7 for duration and 8 for the advanced
    ''' flag.
    ''' </summary>
    Private Sub GetLine()
        Dim s As String
        ' Clearing the combo texts first means a control does not keep text from the previously
        ' edited row if the new value is not taken.
        cmbDays.Text = ""
        cmbEndTime.Text = ""
        cmbStartTime.Text = ""
        txtID.Text = UserSchedules(MaskScheduleIndex, 1)
        cmbDays.Text = UserSchedules(MaskScheduleIndex, 3)
        Dim strDateTime As String = UserSchedules(MaskScheduleIndex, 4)
        s = Format(strDateTime, "Short Time")
        cmbStartTime.Text = s

        strDateTime = UserSchedules(MaskScheduleIndex, 5)
        s = Format(strDateTime, "Short Time")
        cmbEndTime.Text = s
        cmbAttenuation.Text = UserSchedules(MaskScheduleIndex, 6)
        cmbDuration.Text = UserSchedules(MaskScheduleIndex, 7)
        ' The flag is compared numerically, so only a stored 1 shows "Yes" and reveals the
        ' advanced button.
        If UserSchedules(MaskScheduleIndex, 8) = 1 Then
            cmbAdvanced.Text = "Yes"
            btnAdvanced.Visible = True
        Else
            cmbAdvanced.Text = "No"
            btnAdvanced.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Loads the row at ProfileIndex using column 1 for the ID, 2 for the description, 3 for
    ''' save-firmware, 4 for the time, 5 for the day and 6 for the enabled text.
    ''' </summary>
    Private Sub GetLineProfile()
        Dim s As String
        cmbProfileDay.Text = ""
        cmbProfileEnabled.Text = ""
        cmbProfileSaveFirmware.Text = ""
        ProfileID.Text = ProfileSchedules(ProfileIndex, 1)
        txtDescriptionProfile.Text = ProfileSchedules(ProfileIndex, 2)
        cmbProfileSaveFirmware.Text = ProfileSchedules(ProfileIndex, 3)
        Dim strDateTime As String = ProfileSchedules(ProfileIndex, 4)
        s = Format(strDateTime, "Short Time")
        cmbProfileTime.Text = s
        cmbProfileDay.Text = ProfileSchedules(ProfileIndex, 5)
        cmbProfileEnabled.Text = ProfileSchedules(ProfileIndex, 6)
        ' The time and day controls are usable only when the enabled text is exactly "True";
        ' cmbProfileEnabled_SelectedIndexChanged keeps the same rule while the user edits.
        If cmbProfileEnabled.Text = "True" Then
            cmbProfileTime.Enabled = True
            cmbProfileDay.Enabled = True
        Else
            cmbProfileTime.Enabled = False
            cmbProfileDay.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; chkSoftStart is wired to chkSoftStart_CheckedChanged_1 instead. Marks
    ''' the soft-start settings as edited whichever way the box changes.
    ''' </summary>
    Private Sub chkSoftStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkSoftStart.Checked = True Then
            booSoftStart = True
        Else
            booSoftStart = False
            My.Forms.frmMain.txtTime.Text = ""
        End If
        booEditSoftStart = True
    End Sub

    Private Sub oldbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any change marks the IP settings dirty and enables Button2, which saves them and then clears
    ''' the flag and disables itself.
    ''' </summary>
    Private Sub chkUse2ndIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse2ndIP.CheckedChanged
        If chkUse2ndIP.Checked = True Then
            booUseSecondIPRange = True
            grpSecondIP.Enabled = True
        Else
            booUseSecondIPRange = False
            grpSecondIP.Enabled = False
        End If
        booIPDirty = True
        Button2.Enabled = True

    End Sub

    ''' <summary>
    ''' Copying each of the first three start octets into the matching end box keeps the second
    ''' range within the same first three octets as the user types; the fourth octet is not
    ''' mirrored, so typing into a start box overwrites an end value entered earlier.
    ''' </summary>
    Private Sub txtIP2Start1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2Start1.TextChanged
        txtIP2End1.Text = txtIP2Start1.Text
    End Sub

    Private Sub txtIP2Start2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2Start2.TextChanged
        txtIP2End2.Text = txtIP2Start2.Text
    End Sub

    Private Sub txtIP2Start3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2Start3.TextChanged
        txtIP2End3.Text = txtIP2Start3.Text
    End Sub

    Private Sub cmbDaysDuration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        booEditSoftStart = True
    End Sub


    Private Sub cmbAttenuationStartUp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        booEditSoftStart = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            strExceptionIPs = txtExceptions.Text
            strExceptionIPs2 = txtExceptions2.Text
            strStartingIP = txtIPStart1.Text + "." + txtIPStart2.Text + "." + txtIPStart3.Text + "." + txtIPStart4.Text
            strEndingIP = txtIPEnd1.Text + "." + txtIPEnd2.Text + "." + txtIPEnd3.Text + "." + txtIPEnd4.Text
            strStartingIP2 = txtIP2Start1.Text + "." + txtIP2Start2.Text + "." + txtIP2Start3.Text + "." + txtIP2Start4.Text
            strEndingIP2 = txtIP2End1.Text + "." + txtIP2End2.Text + "." + txtIP2End3.Text + "." + txtIP2End4.Text
            PutConfig()
            ' The device monitor table on frmMain is refilled only when monitoring is enabled.
            If booEnableMonitorData Then
                My.Forms.frmMain.FillDevMonTable()
            End If
            ' If anything in the Try throws, the exception is ignored and these two lines are
            ' skipped, so Button2 stays enabled and booIPDirty stays True.
            Button2.Enabled = False
            booIPDirty = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turning soft start on also forces timer mode and ticks chkEnableSchedule. If that box was
    ''' unticked, its own handler runs and calls PutConfig before this one does. Turning soft start
    ''' off does not switch timers off.
    ''' </summary>
    Private Sub chkSoftStart_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoftStart.CheckedChanged
        If chkSoftStart.Checked = True Then
            booSoftStart = True
            booTimerMode = True
            chkEnableSchedule.Checked = True
        Else
            booSoftStart = False
        End If
        PutConfig()
    End Sub
    ''' <summary>
    ''' Rebuilds the seven masking rows. Each item's text comes from Str, which puts a leading space
    ''' before a positive number, so row 3 shows " 3"; btnEdit_Click converts that text back into
    ''' MaskScheduleIndex.
    ''' </summary>
    Public Sub DisplayMaskingSchedules()
        Dim I As Integer
        Dim itmA As ListViewItem
        Dim s As String
        ListViewMasking.Items.Clear()
        ListViewMasking.Refresh()
        For I = 1 To 7
            itmA = New ListViewItem(Str(I), 0)
            itmA.SubItems.Add(UserSchedules(I, 3))
            itmA.SubItems.Add(UserSchedules(I, 4))
            itmA.SubItems.Add(UserSchedules(I, 5))
            itmA.SubItems.Add(UserSchedules(I, 6))
            itmA.SubItems.Add(UserSchedules(I, 7))
            ' A stored "0" shows as No and any other value as Yes.
            If UserSchedules(I, 8) = "0" Then s = "No" Else s = "Yes"
            itmA.SubItems.Add(s)
            ListViewMasking.Items.AddRange(New ListViewItem() {itmA})
        Next
        'adjust the columns width
        ListViewMasking.Columns(0).Width = 30
        ListViewMasking.Columns(1).Width = 90
        ListViewMasking.Columns(2).Width = 90
        ListViewMasking.Columns(3).Width = 90
        ListViewMasking.Columns(4).Width = 70
        ListViewMasking.Columns(5).Width = 70
        ListViewMasking.Refresh()
    End Sub
    ''' <summary>
    ''' Rebuilds the eight profile rows from columns 2 to 6, then shows the profile that frmMain
    ''' reports as currently timed.
    ''' </summary>
    Private Sub DisplayProfiles()
        Dim I As Integer
        Dim itmA As ListViewItem
        ListViewProfiles.Items.Clear()
        ListViewProfiles.Refresh()
        For I = 1 To 8
            itmA = New ListViewItem(Str(I), 0)
            itmA.SubItems.Add(ProfileSchedules(I, 2))
            itmA.SubItems.Add(ProfileSchedules(I, 3))
            itmA.SubItems.Add(ProfileSchedules(I, 4))
            itmA.SubItems.Add(ProfileSchedules(I, 5))
            itmA.SubItems.Add(ProfileSchedules(I, 6))
            ListViewProfiles.Items.AddRange(New ListViewItem() {itmA})
        Next

        'adjust the columns width
        ListViewProfiles.Columns(0).Width = 30
        ListViewProfiles.Columns(1).Width = 110
        ListViewProfiles.Columns(2).Width = 90
        ListViewProfiles.Columns(3).Width = 80
        ListViewProfiles.Columns(4).Width = 90
        ListViewProfiles.Columns(5).Width = 60
        ListViewProfiles.Refresh()
        lblCurrentProfile.Text = My.Forms.frmMain.GetCurrentTimedProfile
    End Sub

    ''' <summary>
    ''' The selected item's text, such as " 4", converts to ProfileIndex 4. Navigation is disabled
    ''' while the editor is open so the index cannot move, and the list shrinks to 110 to make room
    ''' for the edit group.
    ''' </summary>
    Private Sub btnEditProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditProfile.Click
        If ListViewProfiles.SelectedItems.Count = 0 Then Exit Sub
        ProfileIndex = ListViewProfiles.SelectedItems(0).Text
        Button9.Enabled = False
        btnDownProfile.Enabled = False
        btnCancelProfile.Enabled = True
        btnSaveProfile.Enabled = True
        ListViewProfiles.Height = 110
        grpBoxProfile.Visible = True
        GetLineProfile()
    End Sub

    ''' <summary>
    ''' Moves the focus and selection one row down and stops at the last row; with eight rows,
    ''' focused index 7 stays at 7.
    ''' </summary>
    Private Sub btnDownProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownProfile.Click
        Dim CurrentItem As Integer
        ListViewProfiles.Focus()
        CurrentItem = ListViewProfiles.FocusedItem.Index
        CurrentItem += 1
        If CurrentItem > ListViewProfiles.Items.Count - 1 Then CurrentItem = ListViewProfiles.Items.Count - 1
        ListViewProfiles.Items(CurrentItem).Focused = True
        ListViewProfiles.Items(CurrentItem).Selected = True
        ListViewProfiles.Focus()
    End Sub

    ''' <summary>
    ''' Moves one row up and stops at the first row, so index 0 stays at 0.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim CurrentItem As Integer
        ListViewProfiles.Focus()
        CurrentItem = ListViewProfiles.FocusedItem.Index
        CurrentItem -= 1
        If CurrentItem < 0 Then CurrentItem = 0
        ListViewProfiles.Items(CurrentItem).Focused = True
        ListViewProfiles.Items(CurrentItem).Selected = True
        ListViewProfiles.Focus()
    End Sub

    ''' <summary>
    ''' Only the controls change; ProfileSchedules is untouched, so any values typed in the editor
    ''' are dropped.
    ''' </summary>
    Private Sub btnCancelProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelProfile.Click
        Button9.Enabled = True
        btnDownProfile.Enabled = True
        btnCancelProfile.Enabled = False
        btnSaveProfile.Enabled = False
        ListViewProfiles.Height = 180
        grpBoxProfile.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the editor into the ProfileIndex row, then rewrites Profiles.dat from all eight rows.
    ''' </summary>
    Private Sub btnSaveProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProfile.Click
        Dim I As Integer
        Dim s As String
        ProfileSchedules(ProfileIndex, 1) = ProfileID.Text
        ProfileSchedules(ProfileIndex, 2) = txtDescriptionProfile.Text
        ProfileSchedules(ProfileIndex, 3) = cmbProfileSaveFirmware.Text
        ProfileSchedules(ProfileIndex, 4) = cmbProfileTime.Text
        ProfileSchedules(ProfileIndex, 5) = cmbProfileDay.Text
        ProfileSchedules(ProfileIndex, 6) = cmbProfileEnabled.Text
        'write new Profiles.dat file
        Dim objWriter As System.IO.StreamWriter = Nothing
        Try
            ' The old file is deleted before the writer opens in append mode, so appending to the
            ' new empty file writes a complete replacement.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\Profiles.dat") Then
                Kill(Application.StartupPath + "\Profiles.dat")
            End If
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath + "\Profiles.dat", True)
            Dim dt As Date
            For I = 1 To 8
                ' The stored time text passes through Date and the "t" short-time format before
                ' being written. If a row cannot convert, the exception jumps to the Catch, and
                ' the file keeps only the rows written before it.
                dt = ProfileSchedules(I, 4)
                dt = Format(dt, "t")
                ' Each line is the loop number followed by columns 2 to 6; column 1 is not
                ' written, so each row's number comes from its position.
                s = I & "," & ProfileSchedules(I, 2) & "," & ProfileSchedules(I, 3) & "," & dt & "," & ProfileSchedules(I, 5) & "," & ProfileSchedules(I, 6)
                objWriter.WriteLine(s)
            Next
            objWriter.Close()

        Catch ex As Exception
            MsgBox("error writing profiles", MsgBoxStyle.Critical, "Privacy Manager")
        Finally
            ' Closing again after the Try's own Close has no further effect; this covers the path
            ' where an exception skipped that Close.
            If objWriter IsNot Nothing Then objWriter.Close()
        End Try
        If chkLoadProfileOnStart.Checked Then
            booLoadProfileOnPowerUp = True
        Else
            booLoadProfileOnPowerUp = False
        End If
        PutConfig()
        btnSaveProfile.Enabled = False
        btnCancelProfile.Enabled = False
        btnDownProfile.Enabled = True
        Button9.Enabled = True
        ListViewProfiles.Height = 180
        'load all new changes to profiles
        My.Forms.frmMain.LoadProfileSchedulesToArray()
        lblCurrentProfile.Text = My.Forms.frmMain.GetCurrentTimedProfile
        If chkLoadProfileOnStart.Checked Then
            booLoadProfileOnPowerUp = True
        Else
            booLoadProfileOnPowerUp = False
        End If
        PutConfig()
        DisplayProfiles()
        ' After saving, the first row is selected and ProfileIndex is reset to 1 to match it.
        ListViewProfiles.Items(0).Focused = True
        ListViewProfiles.Items(0).Selected = True
        ListViewProfiles.Focus()
        ProfileIndex = 1
    End Sub
    ''' <summary>
    ''' Applies the same rule as GetLineProfile each time the enabled choice changes.
    ''' </summary>
    Private Sub cmbProfileEnabled_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProfileEnabled.SelectedIndexChanged
        If cmbProfileEnabled.Text = "True" Then
            cmbProfileTime.Enabled = True
            cmbProfileDay.Enabled = True
        Else
            cmbProfileTime.Enabled = False
            cmbProfileDay.Enabled = False
        End If
    End Sub
    'NOTE... THE 7 LINES ARE BUILT AS NEEDED, I:E: ONLY PUT THE 7 LINES IN ONE "FILE" DURING THE PUT CONFIG.. - THEREFORE IN WRITING BACK TO THE .DAT FILE, A LINE HERE AND THERE MAY BE MISSING, SO EACH LINE HAS A NUMBER INDICATOR FOR SIMPLICITY OF IMPLEMENTATION
    Public Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Copies the editor into the MaskScheduleIndex row. Column 2 is not set from any control,
        ' but it is still written to the file from the array.
        Dim s As String
        UserSchedules(MaskScheduleIndex, 1) = txtID.Text
        UserSchedules(MaskScheduleIndex, 3) = cmbDays.Text
        Dim strDateTime As String = cmbStartTime.Text
        s = Format(strDateTime, "Short Time")
        UserSchedules(MaskScheduleIndex, 4) = s

        strDateTime = cmbEndTime.Text
        s = Format(strDateTime, "Short Time")
        UserSchedules(MaskScheduleIndex, 5) = s
        UserSchedules(MaskScheduleIndex, 6) = cmbAttenuation.Text
        UserSchedules(MaskScheduleIndex, 7) = cmbDuration.Text
        ' Stores the advanced choice as 1 for "Yes" and 0 for anything else, which is the numeric
        ' form GetLine tests.
        If cmbAdvanced.Text = "Yes" Then UserSchedules(MaskScheduleIndex, 8) = 1 Else UserSchedules(MaskScheduleIndex, 8) = 0
        'write new maskingSchedules.dat file
        Dim I As Integer
        Dim objWriter As System.IO.StreamWriter = Nothing
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\maskingSchedules.dat") Then
                Kill(Application.StartupPath + "\maskingSchedules.dat")
            End If
            ' As with Profiles.dat, the file is deleted first and then opened for append, so the
            ' result is a full rewrite of all seven rows.
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath + "\maskingSchedules.dat", True)
            Dim dtStart As Date
            Dim dtEnd As Date
            For I = 1 To 7
                dtStart = UserSchedules(I, 4)
                dtStart = Format(dtStart, "t")
                dtEnd = UserSchedules(I, 5)
                dtEnd = Format(dtEnd, "t")
                ' Line layout: row number, column 2, days, start time, end time, attenuation,
                ' duration and advanced flag, separated by commas.
                s = I & "," & UserSchedules(I, 2) & "," & UserSchedules(I, 3) & "," & dtStart & "," & dtEnd & "," & UserSchedules(I, 6) & "," & UserSchedules(I, 7) & "," & UserSchedules(I, 8)
                objWriter.WriteLine(s)
            Next
            objWriter.Close()

        Catch ex As Exception
            MsgBox("error writing masking schedules", MsgBoxStyle.Critical, "Privacy Manager")
        Finally
            If objWriter IsNot Nothing Then objWriter.Close()
        End Try
        ' Timer mode is set from the checkbox again because the box stays disabled during editing
        ' and keeps its state.
        If chkEnableSchedule.Checked = True Then booTimerMode = True Else booTimerMode = False
        'load all new changes to schedules
        My.Forms.frmMain.LoadSchedulesToArray()
        DisplayMaskingSchedules()
        ListViewMasking.Height = 180
        GBoxEditSchedule.Visible = False
        btnSave.Enabled = False
        btnCancel.Enabled = False
        cmdStartUp.Enabled = True
        btnEdit.Enabled = True
        btnZoneUp.Enabled = True
        btnZoneDown.Enabled = True
        ListViewMasking.Enabled = True
        ListViewMasking.Visible = True
        chkEnableSchedule.Visible = True
        chkEnableSchedule.Enabled = True
        btnOK.Enabled = True
        Me.Focus()
        ' The first row is selected again and MaskScheduleIndex is reset to 1 to match it.
        ListViewMasking.Items(0).Focused = True
        ListViewMasking.Items(0).Selected = True
        ListViewMasking.Focus()
        MaskScheduleIndex = 1
    End Sub


    ''' <summary>
    ''' Undoes the locking done by btnEdit_Click without touching UserSchedules. chkSoftStart, which
    ''' Edit disabled, is not re-enabled here.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        GBoxEditSchedule.Visible = False
        btnSave.Enabled = False
        btnCancel.Enabled = False
        cmdStartUp.Enabled = True
        btnEdit.Enabled = True
        btnZoneUp.Enabled = True
        btnZoneDown.Enabled = True
        ListViewMasking.Enabled = True
        ListViewMasking.Visible = True
        chkEnableSchedule.Visible = True
        chkEnableSchedule.Enabled = True
        btnOK.Enabled = True
        ListViewMasking.Height = 180
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Moves one row down in the masking list and stops at the last row, as btnDownProfile_Click
    ''' does for profiles.
    ''' </summary>
    Private Sub btnZoneDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoneDown.Click
        Dim CurrentItem As Integer
        ListViewMasking.Focus()
        CurrentItem = ListViewMasking.FocusedItem.Index
        CurrentItem += 1
        If CurrentItem > ListViewMasking.Items.Count - 1 Then CurrentItem = ListViewMasking.Items.Count - 1
        ListViewMasking.Items(CurrentItem).Focused = True
        ListViewMasking.Items(CurrentItem).Selected = True

        ListViewMasking.Focus()
    End Sub

    ''' <summary>
    ''' The item text converts to MaskScheduleIndex before GetLine reads that row. Locking the list,
    ''' the navigation buttons, OK and the schedule checkbox keeps the index fixed until Save or
    ''' Cancel.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If ListViewMasking.SelectedItems.Count = 0 Then Exit Sub
        MaskScheduleIndex = ListViewMasking.SelectedItems(0).Text
        GetLine()
        booEditSoftStart = False
        btnOK.Enabled = False
        btnCancel.Enabled = True
        chkSoftStart.Enabled = False
        cmdStartUp.Enabled = False
        btnSave.Enabled = True
        btnZoneUp.Enabled = False
        btnZoneDown.Enabled = False
        ListViewMasking.Enabled = False
        chkEnableSchedule.Enabled = False
        ListViewMasking.Height = 110
        GBoxEditSchedule.BringToFront()
        GBoxEditSchedule.Text = "edit schedule "
        GBoxEditSchedule.Visible = True

    End Sub

    ''' <summary>
    ''' Fills the soft-start controls from the globals and unlocks them; btnSaveSoftStart_Click
    ''' locks them again.
    ''' </summary>
    Private Sub cmdStartUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartUp.Click
        GetSoftStartInfo()
        btnSaveSoftStart.Enabled = True
        cmbDaysDuration.Enabled = True
        cmbAttenuationStartUp.Enabled = True
        chkSoftStart.Enabled = True
        DTPSoftStartDate.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces SoftStart.dat with a single line. There is no Try here, so a file error is raised
    ''' to the caller.
    ''' </summary>
    Private Sub btnSaveSoftStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSoftStart.Click
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\SoftStart.dat") Then
            Kill(Application.StartupPath + "\SoftStart.dat")
        End If
        Dim str As String
        ' The line is "1," followed by the date, the attenuation and the day count; for example,
        ' attenuation 10 and duration 10 give "1,<date>,10,10".
        str = "1," + Format(DTPSoftStartDate.Text, "short date") + "," + cmbAttenuationStartUp.Text + "," + cmbDaysDuration.Text
        Dim objWriter As System.IO.StreamWriter
        objWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath + "\SoftStart.dat", True)
        objWriter.WriteLine(str)
        objWriter.Close()
        dtSoftStart = Format(DTPSoftStartDate.Text, "short date")
        If chkSoftStart.Checked = True Then
            booSoftStart = True
            My.Forms.frmMain.ShowScheduleInformationToolStripMenuItem.Checked = True
        Else
            booSoftStart = False
            My.Forms.frmMain.ShowScheduleInformationToolStripMenuItem.Checked = False
        End If
        iSoftStartAttenuation = cmbAttenuationStartUp.Text
        CurSoftStartAttenuation1 = cmbDaysDuration.Text
        ' The flags are stored before frmMain reloads the soft-start file and resets its levels,
        ' so those calls see the new values.
        PutConfig()
        My.Forms.frmMain.LoadSoftstartToArray()
        My.Forms.frmMain.ResetALClevels()
        cmbDaysDuration.Enabled = False
        cmbAttenuationStartUp.Enabled = False
        chkSoftStart.Enabled = False
        DTPSoftStartDate.Enabled = False
        btnSaveSoftStart.Enabled = False
        chkSoftStart.Enabled = False
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Stores the load-on-power-up choice as soon as it changes, without waiting for a profile
    ''' save.
    ''' </summary>
    Private Sub chkLoadProfileOnStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoadProfileOnStart.CheckedChanged
        If chkLoadProfileOnStart.Checked Then
            booLoadProfileOnPowerUp = True
        Else
            booLoadProfileOnPowerUp = False
        End If
        PutConfig()
    End Sub

    ''' <summary>
    ''' This is the handler wired to chkEnableSchedule. It changes only the flag, sends the timer
    ''' state to frmMain when remote control is enabled, and stores the config.
    ''' </summary>
    Private Sub chkEnableSchedule_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableSchedule.CheckedChanged
        If chkEnableSchedule.Checked = True Then
            booTimerMode = True
        Else
            booTimerMode = False
        End If
        If booEnableRemoteControl Then
            My.Forms.frmMain.UpdateCmdMTimers()
        End If
        PutConfig()
    End Sub

    ''' <summary>
    ''' Replaces SoftStart.dat with one default record in the same layout as btnSaveSoftStart_Click:
    ''' today's date with attenuation and duration both 10. Only the file changes here; the
    ''' soft-start globals and frmMain are not reloaded by this method.
    ''' </summary>
    Public Sub RebuildDefaultSlowStartSchedule()

        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\SoftStart.dat") Then
                Kill(Application.StartupPath + "\SoftStart.dat")
            End If
            Dim objWriter As System.IO.StreamWriter
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath + "\SoftStart.dat", True)
            Dim str As String
            str = "1," + Format(Now, "short date") + ",10,10"

            objWriter.WriteLine(str)
            objWriter.Close()
            MsgBox("Default sofstart schedules restored", MsgBoxStyle.OkOnly, "Privacy Manager")

        Catch ex As Exception
            MsgBox("error writing SoftStart initialization", MsgBoxStyle.Critical, "Privacy Manager")
        End Try

    End Sub


End Class
