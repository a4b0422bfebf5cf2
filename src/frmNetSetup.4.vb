Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports Microsoft.Win32
Imports Dart.Snmp

Partial Public Class frmNetSetup
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Rebuilds the application's data files with default content in the startup folder and handles
  ''' the setup form's controls, which change shared settings and the main form. Each Rebuild
  ''' routine deletes its file, writes a fixed set of comma-separated or line-per-value records,
  ''' and, for masking schedules and profiles, makes frmMain reload them so the running program sees
  ''' the new data at once. The event handlers copy control values into shared settings variables,
  ''' raise dirty flags that enable the matching save button, and call PutConfig to persist. The
  ''' contact-closure save also reconfigures and reopens frmMain's serial port and timer.
  ''' </summary>
  Sub RebuildAdvancedMaskingSchedules()
        Dim strWeekday As String = ""
        Try

            ' Deleting first means the append-mode writer below starts from an empty file, so each
            ' run replaces the records instead of adding to them.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\UserMaskingSchedules.dat") = True Then
                Kill(Application.StartupPath & "\UserMaskingSchedules.dat")
            End If
            MsgBox(Application.StartupPath)
            'write new user masking schedules
            Dim hFile As StreamWriter
            hFile = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\UserMaskingSchedules.dat", True)
            Dim strDefaultMaskingSchedules As String
            Dim dateMStart As DateTime
            Dim dateMStop As DateTime
            ' Writes 7 schedules times 7 weekdays times 2 states, which is 98 lines, grouped by
            ' schedule and then by weekday.
            For i As Integer = 1 To 7
                For w As Integer = 1 To 7
                    ' w runs 1 to 7, so Monday comes first and Sunday last, and every branch sets
                    ' strWeekday before it is used.
                    Select Case w
                        Case 1
                            strWeekday = "Monday"
                        Case 2
                            strWeekday = "Tuesday"
                        Case 3
                            strWeekday = "Wednesday"
                        Case 4
                            strWeekday = "Thursday"
                        Case 5
                            strWeekday = "Friday"
                        Case 6
                            strWeekday = "Saturday"
                        Case 7
                            strWeekday = "Sunday"
                    End Select
                    Dim iState As Integer
                    ' The two states give each weekday two records: a morning one with 10 in the
                    ' sixth field and an evening one with -10.
                    For iState = 1 To 2
                        If iState = 1 Then
                            'lamp on/ curtain invisible
                            dateMStop = "7:00:00 AM"
                            ' Format with "t" gives a short-time string, which is converted back
                            ' to a DateTime. The text written is whatever that DateTime becomes
                            ' when it is joined to the string under the current culture.
                            dateMStop = Format(dateMStop, "t")
                            dateMStart = "7:00:00 AM"
                            dateMStart = Format(dateMStart, "t")
                            ' For example, i=1 and w=1 give a record such as "1,Schedule
                            ' 1,Monday,7:00 AM,7:00 AM,10,10,0", though the time text depends on
                            ' the culture. Stop and start hold the same time.
                            strDefaultMaskingSchedules = i & ",Schedule " & i & "," & strWeekday & "," & dateMStop & "," & dateMStart & ",10,10,0"
                        Else
                            'lamp off/ curtain visible
                            dateMStop = "6:00:00 PM"
                            dateMStop = Format(dateMStop, "t")
                            dateMStart = "6:00:00 PM"
                            dateMStart = Format(dateMStart, "t")
                            strDefaultMaskingSchedules = i & ",Schedule " & i & "," & strWeekday & "," & dateMStop & "," & dateMStart & ",-10,10,0"
                        End If
                        ' The writer was opened before the loops, so all 98 records go to one
                        ' file, which is closed only after the last one is written.
                        hFile.WriteLine(strDefaultMaskingSchedules)
                    Next
                Next
            Next
            hFile.Close()
            MsgBox("Advanced masking schedules restored", MsgBoxStyle.OkOnly, "Privacy Manager")
        Catch ex As Exception
            ' Any failure, such as a failed delete or write, ends here with only a message. The
            ' writer is not closed on this path.
            MsgBox("error writing Advanced Schedules", MsgBoxStyle.Critical, "Privacy Manager")
        End Try

    End Sub

    Sub RebuildDefaultMaskingSchedules()
        Try

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\maskingSchedules.dat") = True Then
                Kill(Application.StartupPath & "\maskingSchedules.dat")
            End If

            'write new masking schedules
            Dim hFile As StreamWriter
            ' Append mode is harmless because the old file was removed just above, so the writer
            ' starts a fresh file.
            hFile = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\maskingSchedules.dat", True)
            Dim strDefaultMaskingSchedules As String
            Dim dateMStart As DateTime
            Dim dateMStop As DateTime
            ' Writes seven identical weekday records. Only the index in the first two fields
            ' differs, for example "3,Mon-Fri 3,Mon-Fri,7:00 AM,6:00 PM,10,10,0" with
            ' culture-dependent times.
            For i As Integer = 1 To 7
                dateMStop = "7:00:00 AM"
                dateMStop = Format(dateMStop, "t")
                dateMStart = "6:00:00 PM"
                dateMStart = Format(dateMStart, "t")
                strDefaultMaskingSchedules = i & ",Mon-Fri " & i & ",Mon-Fri," & dateMStop & "," & dateMStart & ",10,10,0"
                hFile.WriteLine(strDefaultMaskingSchedules)
            Next
            ' The file must be closed before frmMain reloads it, or the reload could read a partly
            ' written or locked file.
            hFile.Close()
            ' Reloads the in-memory schedule array from the new file and then redraws this form's
            ' masking list, so both match the defaults.
            frmMain.LoadSchedulesToArray()
            DisplayMaskingSchedules()
            MsgBox("Default masking schedules restored", MsgBoxStyle.OkOnly, "Privacy Manager")

        Catch ex As Exception
            MsgBox("error writing profile initialization", MsgBoxStyle.Critical, "Privacy Manager")
        End Try

    End Sub
    Sub RebuildINIfile()
        Dim intFilenum As Integer
        Dim filename As String
        Try
            'check for existing file load current values
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\GalmeVan.ini") = True Then
              ' Deleting first lets the Output-mode open below start an empty file.
              Kill(Application.StartupPath & "\GalmeVan.ini")
            End If

            ' FreeFile supplies an unused file number for the legacy FileOpen/PrintLine/FileClose
            ' calls, which all must use the same number.
            intFilenum = FreeFile()
            filename = Application.StartupPath & "\GalmeVan.ini"
            FileOpen(intFilenum, filename, OpenMode.Output, OpenAccess.Write)

            'print user configurable settings to file
            strStartingIP = "192.168.100.5"
            strEndingIP = "192.168.100.5"
            strExceptionIPs = ""
            strStartingIP2 = "192.168.101.6"
            strEndingIP2 = "192.168.101.6"
            strExceptionIPs2 = ""
            strPassword1 = "user"
            strPassword2 = "admin"
            booTimerMode = False
            booSoftStart = False
            booShowButtons = False
            booShowPresets = False
            booUseSecondIPRange = False
            booEnableContactClosure = False
            iCommPort = 1
            iBaudRate = 115200
            iContactInterval = 5
            booLoadProfileOnPowerUp = False
            booShowSchedule = False
            booShowNotes = True
            booShowBundleNos = True
            booShowFirmware = False
            booBigList = False
            booShowSoftStart = False
            booUsePasswords = False


            ' Each value goes on its own line with no keys, so the line order is the file's
            ' layout. The 25 lines must keep this order, and inserting or moving one shifts the
            ' meaning of every line after it for a reader that reads by position.
            PrintLine(intFilenum, strStartingIP)
            PrintLine(intFilenum, strEndingIP)
            PrintLine(intFilenum, strExceptionIPs)
            PrintLine(intFilenum, strStartingIP2)
            PrintLine(intFilenum, strEndingIP2)
            PrintLine(intFilenum, strExceptionIPs2)
            PrintLine(intFilenum, strPassword1)
            PrintLine(intFilenum, strPassword2)
            PrintLine(intFilenum, booTimerMode)
            PrintLine(intFilenum, booSoftStart)
            PrintLine(intFilenum, booShowButtons)
            PrintLine(intFilenum, booShowPresets)
            PrintLine(intFilenum, booUseSecondIPRange)
            PrintLine(intFilenum, booEnableContactClosure)
            PrintLine(intFilenum, iCommPort)
            PrintLine(intFilenum, iBaudRate)
            PrintLine(intFilenum, iContactInterval)
            PrintLine(intFilenum, booLoadProfileOnPowerUp)
            PrintLine(intFilenum, booShowSchedule)
            PrintLine(intFilenum, booShowNotes)
            PrintLine(intFilenum, booShowBundleNos)
            PrintLine(intFilenum, booShowFirmware)
            PrintLine(intFilenum, booBigList)
            PrintLine(intFilenum, booShowSoftStart)
            PrintLine(intFilenum, booUsePasswords)
            ' Closes the numbered file so the data is flushed before the confirmation appears.
            FileClose(intFilenum)

            MsgBox("Default INI file created.", MsgBoxStyle.OkOnly, "Privacy Manager")
        Catch ex As Exception
            ' Unlike the other rebuild routines, a failure here ends the whole application after
            ' the message.
            MsgBox("error creating initialization file", MsgBoxStyle.Critical, "Privacy Manager")
            End
        End Try
    End Sub

    Sub RebuildDefaultProfiles()
        Try

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Profiles.dat") = True Then
                Kill(Application.StartupPath & "\Profiles.dat")
            End If

            'write new profile schedules
            Dim hFile As StreamWriter
            hFile = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\Profiles.dat", True)
            Dim strDefaultMaskingSchedules As String
            Dim dateMStart As DateTime


            ' Writes eight profile records, each shaped like "2,Profile 2 Description,False,7:00
            ' AM,Mon-Fri,False", with a culture-dependent time.
            For i As Integer = 1 To 8

                dateMStart = "7:00:00 AM"
                dateMStart = Format(dateMStart, "t")

                strDefaultMaskingSchedules = i & ",Profile " & i & " Description,False," & dateMStart & ",Mon-Fri,False"
                hFile.WriteLine(strDefaultMaskingSchedules)
            Next
            hFile.Close()
            ' Reloads the profile array from the file just written. Unlike the masking rebuild,
            ' this list is not redrawn here.
            frmMain.LoadProfileSchedulesToArray()
            MsgBox("Default profile schedules restored", MsgBoxStyle.OkOnly, "Privacy Manager")
        Catch ex As Exception
            MsgBox("error writing profile initialization", MsgBoxStyle.Critical, "Privacy Manager")
        End Try
    End Sub


#Region "UI_EVENTS"
    Private Sub btnZoneUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoneUp.Click
        ListViewMasking.Focus()
        ' Assumes the masking list has a focused item. The index moves up one row and is clamped
        ' at 0, so pressing the button on the first row keeps the first row selected.
        Dim i As Integer = Me.ListViewMasking.FocusedItem.Index
        i = i - 1
        If ((i < 0)) Then
            i = 0
        End If
        Me.ListViewMasking.Items(i).Focused = True
        Me.ListViewMasking.Items(i).Selected = True
        ListViewMasking.Focus()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0
            Case 1
                ' Opening the masking tab selects its first row and sets MaskScheduleIndex to 1,
                ' which matches the first record's index because the data files number records
                ' from 1. This needs at least one row in the list.
                ListViewMasking.Items(0).Focused = True
                ListViewMasking.Items(0).Selected = True
                ListViewMasking.Focus()
                MaskScheduleIndex = 1
            Case 2
                ' The profiles tab does the same with ProfileIndex, and also needs a non-empty
                ' list.
                ListViewProfiles.Items(0).Focused = True
                ListViewProfiles.Items(0).Selected = True
                ListViewProfiles.Focus()
                ProfileIndex = 1
            Case 3
            Case 4
        End Select
    End Sub

    Private Sub ListViewProfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewProfiles.Click
        ' The first column's text is the record number, which is converted to the index
        ' implicitly. A click that leaves nothing selected has no item 0 here.
        ProfileIndex = ListViewProfiles.SelectedItems(0).Text
    End Sub

    Private Sub ListViewMasking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMasking.Click
        MaskScheduleIndex = ListViewMasking.SelectedItems(0).Text
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DisplayProfiles()
    End Sub

    Private Sub btnRebuildProfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRebuildProfiles.Click
        Dim n2 As Integer
        n2 = MsgBox("Are you sure you want to replace the Profile schedule data file?", MsgBoxStyle.YesNo, "system configuration")
        ' 6 is the value MsgBox returns for Yes, so any other answer leaves the file untouched.
        If n2 = 6 Then
            RebuildDefaultProfiles()

        Else
            Exit Sub
        End If

    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim n2 As Integer
        n2 = MsgBox("Are you sure you want to replace the masking schedule data file?", MsgBoxStyle.YesNo, "system configuration")
        If n2 = 6 Then
            RebuildDefaultMaskingSchedules()
        Else
            Exit Sub
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Runs without a confirmation prompt, unlike the other rebuild buttons.
        RebuildDefaultSlowStartSchedule()
    End Sub

    Private Sub btnRebuildINI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRebuildINI.Click
        RebuildINIfile()
    End Sub

    Private Sub btnSaveCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iCommPort = cmbCommPort.Text
        iBaudRate = cmbBaudRate.Text
        iContactInterval = cmbInterval.Text
        frmMain.TimerContactClosure.Interval = 1000 * iContactInterval
        If chkContactClosure.Checked = True Then
            booEnableContactClosure = True
            frmMain.TimerContactClosure.Enabled = True
        Else
            booEnableContactClosure = False
            frmMain.TimerContactClosure.Enabled = False
        End If
        PutConfig()
        MsgBox("contact closure configuration saved.", MsgBoxStyle.Information, "Privacy Manager")
    End Sub

    Private Sub btnSavePasswords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePasswords.Click
        ' The check compares the raw texts before trimming. On a clash, the saved values are put
        ' back into the boxes, and that fires their TextChanged handlers again.
        If txtBasicPassword.Text = txtAdminPassword.Text Then
            MsgBox("User and Admin passwords cannot be the same.", MsgBoxStyle.SystemModal)
            txtBasicPassword.Text = strPassword1
            txtAdminPassword.Text = strPassword2
            Exit Sub
        Else
            strPassword1 = Trim(txtBasicPassword.Text)
            strPassword2 = Trim(txtAdminPassword.Text)
            PutConfig()
            MsgBox("password settings saved.", MsgBoxStyle.Information, "Privacy Manager")
            ' Disabling the button clears the pending-save state until another password edit
            ' re-enables it.
            btnSavePasswords.Enabled = False
        End If

    End Sub
    Private Sub btnSaveCC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCC.Click
        ' The combo texts are converted implicitly to integers, so text that is not a number
        ' throws before the Try block.
        iCommPort = cmbCommPort.Text
        iBaudRate = cmbBaudRate.Text
        iContactInterval = cmbInterval.Text
        ' The interval is entered in seconds and the timer counts milliseconds, so 5 becomes 5000.
        frmMain.TimerContactClosure.Interval = 1000 * iContactInterval
        Try
            If chkContactClosure.Checked = True Then
                ' The port is closed before PortName and BaudRate change, because a SerialPort
                ' cannot change its name while open. It is then reopened with the new values.
                frmMain.SerialPort1.Close()
                booEnableContactClosure = True
                frmMain.TimerContactClosure.Enabled = True
                'Restart COM port connection
                frmMain.SerialPort1.PortName = "COM" & Trim(Str(iCommPort))
                frmMain.SerialPort1.BaudRate = iBaudRate
                frmMain.TimerContactClosure.Enabled = True
                frmMain.TimerContactClosure.Interval = 1000 * iContactInterval
                frmMain.SerialPort1.Open()
            Else
                booEnableContactClosure = False
                frmMain.TimerContactClosure.Enabled = False
                frmMain.SerialPort1.Close()
            End If

            PutConfig()
            ' Runs only when remote control is on, so its timers pick up the new contact-closure
            ' settings.
            If booEnableRemoteControl Then frmMain.UpdateCmdCCTimers()
        Catch ex As Exception
            ' If opening the port or saving fails, the timer is stopped and the success message is
            ' skipped. booEnableContactClosure may already be True, and PutConfig may not have
            ' run.
            MsgBox("error:" & Err.Description)
            frmMain.TimerContactClosure.Enabled = False
            Exit Sub
        End Try

        MsgBox("contact closure settings saved.", MsgBoxStyle.Information, "Privacy Manager")

    End Sub

    Private Sub btnSaveRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveRemote.Click

        ' chkEnableControlData drives booEnableRemoteControl and chkEnableRemote drives
        ' booEnableMonitorData. The names do not pair the obvious way.
        If chkEnableControlData.Checked = True Then
            booEnableRemoteControl = True
        Else
            booEnableRemoteControl = False
        End If
        If chkEnableRemote.Checked = True Then
            booEnableMonitorData = True
        Else
            booEnableMonitorData = False
        End If

        strRemoteDataPath = txtRemotePath.Text
        ' The intervals come from combo text by implicit numeric conversion, so they are stored as
        ' the displayed numbers.
        sysMonitorInterval = cmbMonInterval.Text
        sysCommandInterval = cmbCmdInterval.Text
        PutConfig()

        MsgBox("remote data settings saved.", MsgBoxStyle.Information, "Privacy Manager")
    End Sub

    Private Sub chkEnableControlData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableControlData.CheckedChanged
        ' Only raises the flag. Nothing here clears it, and saving happens through btnSaveRemote.
        booChangedRemoteSettings = True
    End Sub

    Private Sub chkPasswords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPasswords.CheckedChanged
        If chkPasswords.Checked = True Then
            ' The setting changes in memory at once but is written only when the password save
            ' button calls PutConfig.
            booUsePasswords = True
        Else
            booUsePasswords = False
        End If
        booSavePaswords = True
        btnSavePasswords.Enabled = True

    End Sub

    Private Sub chkShowDebug_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDebug.CheckedChanged
        ' Takes effect immediately, and no save flag is raised for it.
        booShowDebug = chkShowDebug.Checked
    End Sub

    Private Sub chkRepeatEQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRepeatEQ.Click
        If chkRepeatEQ.Checked = True Then
            booEQKeyRepeat = True
        Else
            booEQKeyRepeat = False
        End If
        ' Marks preferences dirty and enables the settings save button, which calls PutConfig and
        ' then clears the flag.
        booSavePrefs = True
        btnSaveSettings.Enabled = True
    End Sub

    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click
        PutConfig()
        booSavePrefs = False
        btnSaveSettings.Enabled = False
        Exit Sub

    End Sub

    Private Sub txtIPStart4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPStart4.TextChanged
        ' Each IP field edit marks the IP settings dirty and enables Button2 so the change can be
        ' applied.
        booIPDirty = True
        Button2.Enabled = True
    End Sub

    Private Sub txtIPEnd4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPEnd4.TextChanged

        booIPDirty = True
        Button2.Enabled = True
    End Sub

    Private Sub txtExceptions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExceptions.TextChanged
        booIPDirty = True
        Button2.Enabled = True

    End Sub

    Private Sub txtIP2Start4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2Start4.TextChanged
        booIPDirty = True
        Button2.Enabled = True
    End Sub

    Private Sub txtIP2End4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2End4.TextChanged
        booIPDirty = True
        Button2.Enabled = True

    End Sub

    Private Sub txtExceptions2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExceptions2.TextChanged
        booIPDirty = True
        Button2.Enabled = True

    End Sub

    Private Sub txtBasicPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBasicPassword.TextChanged
        booSavePaswords = True
        btnSavePasswords.Enabled = True
    End Sub
    Private Sub txtAdminPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdminPassword.TextChanged
        booSavePaswords = True
        btnSavePasswords.Enabled = True
    End Sub
    Private Sub btnAdvanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvanced.Click
        ' Shows the advanced schedule form held in myAdvancedSched.
        myAdvancedSched.Show()
    End Sub

    Private Sub cmbAdvanced_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdvanced.SelectedIndexChanged
        ' "Yes" switches to advanced schedules: the advanced button appears and the simple day,
        ' time and duration combos are disabled. Any other text restores the simple controls.
        If cmbAdvanced.Text = "Yes" Then
            btnAdvanced.Visible = True
            cmbDays.Enabled = False
            cmbStartTime.Enabled = False
            cmbEndTime.Enabled = False
            cmbDuration.Enabled = False
        Else
            btnAdvanced.Visible = False
            cmbDays.Enabled = True
            cmbStartTime.Enabled = True
            cmbEndTime.Enabled = True
            cmbDuration.Enabled = True
        End If
    End Sub

    Private Sub chkShowLimiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLimiter.Click
        If chkShowLimiter.Checked = True Then
            ' Changes only the in-memory flag and does not mark preferences dirty, so this choice
            ' is never written by PutConfig from here.
            booShowLimiterControls = True
            MsgBox("Incorrect settings for this adjustment may cause PoE limits to be exceeded, resulting in system failure. Access to this option is not saved as part of the start-up system configuation.", MsgBoxStyle.Information, "Privacy Manager")
        Else
            booShowLimiterControls = False
        End If
    End Sub

    Private Sub chkVSZones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVSZones.CheckedChanged
        If chkVSZones.Checked = True Then
            chkShowVirtualOnly.Enabled = True
        Else
            ' Unchecking virtual zones also clears and locks the dependent box, and its
            ' CheckedChanged handler then resets booLoudspeakerZonesOnly.
            chkShowVirtualOnly.Checked = False
            chkShowVirtualOnly.Enabled = False
        End If
    End Sub

    Private Sub chkVSZones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVSZones.Click
        ' The checkbox toggles itself before raising Click, so Checked already holds the new
        ' state. Turning zones off also unchecks the main form's menu item and clears
        ' booShowVirtualSpeakerZones.
        If chkVSZones.Checked = True Then
            booVirtualZones = True
            frmMain.VSToolStripMenuItem.Enabled = True
            frmMain.btnAdjustLoudspeakerZone.Visible = True
        Else
            booVirtualZones = False
            frmMain.VSToolStripMenuItem.Enabled = False
            frmMain.VSToolStripMenuItem.Checked = False
            booShowVirtualSpeakerZones = False
            frmMain.btnAdjustLoudspeakerZone.Visible = False
        End If
        booSavePrefs = True
        btnSaveSettings.Enabled = True
    End Sub

    Private Sub chkCtrlZones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

    End Sub

    Private Sub chkShowVirtualOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowVirtualOnly.CheckedChanged
        If chkShowVirtualOnly.Checked = True Then
            booLoudspeakerZonesOnly = True
        Else
            booLoudspeakerZonesOnly = False
        End If
    End Sub

    Private Sub cmbBaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaudRate.SelectedIndexChanged

    End Sub

    Private Sub cbCCDevice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCCDevice.Click

    End Sub
    Private Sub cbCCDevice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCCDevice.TextChanged
        ' Each known device sets its baud rate in the combo and records the hardware type. Any
        ' other text changes neither, and nothing is saved until the contact-closure save button
        ' is pressed.
        If cbCCDevice.Text = "Superlogics" Then
            cmbBaudRate.Text = "115200"
            CCHardwareType = cbCCDevice.Text
        ElseIf cbCCDevice.Text = "Weeder Technologies" Then
            cmbBaudRate.Text = "9600"
            CCHardwareType = cbCCDevice.Text
        End If
    End Sub
    Private Sub cbCCDevice_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCCDevice.SelectedIndexChanged

    End Sub
#End Region


End Class
