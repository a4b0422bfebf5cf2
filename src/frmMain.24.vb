' Computes a time-of-day masking level for each of seven user schedules and adds a soft-start
' offset that shrinks day by day. It converts each level into a device gain code through the
' GainControlValues table and sends SNMP set requests to the networked devices whose stored level
' differs from the new one. ResetALClevels drives this in a fixed order: CalcSoftStart first, then
' CalcLevelControl for schedules 1 to 7, then the table lookups, then the per-device sends.
' Results pass through shared arrays (UserSchedules, SystemCurrentALC, the System* device arrays).
' The file also shows or hides the preset buttons and writes every listed device's settings to a
' preset file.
Imports System
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports PACNFirm
Imports System.IO
Imports System.ServiceProcess
Imports GalmeVan.Module1

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Sets SystemCurrentALC(ScheduleID) from the schedule row in UserSchedules. Field 3 is the day
    ''' pattern, fields 4 and 5 the up and down start times, field 6 the level and field 7 the ramp
    ''' length in minutes. The level ramps from field 6 down to 0 during the up window, stays 0
    ''' until the down window, ramps back to field 6 during it, and is field 6 outside them.
    ''' </summary>
    Private Sub CalcLevelControl(ByVal ScheduleID As String)

        ' The string parameter is compared numerically here; schedule 0 is always forced to level
        ' 0.
        If ScheduleID = 0 Then
            SystemCurrentALC(ScheduleID) = 0
            Exit Sub
        End If

        '----------weekend turn off------------------------
        Dim a As Integer = Now.DayOfWeek

        ' DayOfWeek gives Sunday = 0 and Saturday = 6. "Mon-Fri" therefore holds the field 6 level
        ' all weekend, and "Mon-Sat" holds it on Sunday only.
        If UserSchedules(ScheduleID, 3) = "Mon-Fri" Then
            If a = 6 Or a = 0 Then
                SystemCurrentALC(ScheduleID) = UserSchedules(ScheduleID, 6)
                Exit Sub
            End If
        ElseIf UserSchedules(ScheduleID, 3) = "Mon-Sat" Then
            If a = 0 Then
                SystemCurrentALC(ScheduleID) = UserSchedules(ScheduleID, 6)
                Exit Sub
            End If
        End If

        '----------------------------------------------------------------
        ' BEGIN NORMAL SCHEDULE PROCESSING
        '----------------------------------------------------------------

        Dim ActiveLevel As Boolean
        Dim booUp As Boolean
        Dim booDown As Boolean
        Dim ActiveUP As Boolean
        Dim ActiveDOWN As Boolean


        Dim dtEndTimeUP As Date
        Dim dtEndTimeDOWN As Date
        Dim dtBeginTimeDown As Date
        Dim dtBeginTimeUp As Date
        ' Conver time 
        Dim b As Date = CDate(UserSchedules(ScheduleID, 4))
        ' Formatting to a short time string and assigning back to a Date drops the calendar date.
        ' Both times then sit on the same base date as tellmetime, so the minute differences below
        ' compare times of day only.
        b = Format(b, "t")
        dtBeginTimeUp = b
        ' End of the up window is start plus the field 7 minutes, e.g. 07:00 plus 30 gives 07:30;
        ' the down window is built the same way.
        dtEndTimeUP = DateAdd(DateInterval.Minute, Val(UserSchedules(ScheduleID, 7)), dtBeginTimeUp)
        b = CDate(UserSchedules(ScheduleID, 5))
        b = Format(b, "t")
        dtBeginTimeDown = b
        dtEndTimeDOWN = DateAdd(DateInterval.Minute, Val(UserSchedules(ScheduleID, 7)), dtBeginTimeDown)
        Dim tellmetime As Date = Format(Now(), "t")


        Dim LevelFraction As Double

        Dim iDiff As Integer
        Dim NewLevelDOWN As Double
        '------BEFORE START UP
        If (DateDiff(DateInterval.Minute, tellmetime, dtBeginTimeUp, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 0) Then

            booUp = True
            ' DateDiff(now, start) > 0 means the up window has not started yet. The If/ElseIf
            ' chain is checked in order and the first matching window wins.
            SystemCurrentALC(ScheduleID) = UserSchedules(ScheduleID, 6) 'set level to the inactive level


            '-------DURATION time
        ElseIf (DateDiff(DateInterval.Minute, tellmetime, dtBeginTimeUp, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) <= 0 And _
                DateDiff(DateInterval.Minute, tellmetime, dtEndTimeUP, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0) Then
            ActiveUP = True
            '-----------------  DURATION ----------------------------
            ' PROCESS THIS SECTION ONLY IF IN DURATION PHASE OF SCHEDULE
            '------------------------------------------------------
            LevelFraction = (UserSchedules(ScheduleID, 6) / UserSchedules(ScheduleID, 7)) 'activelevel/svcTime (duration)
            ' iDiff is zero or negative here, minus the minutes since the up start.
            iDiff = DateDiff(DateInterval.Minute, tellmetime, dtBeginTimeUp, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            ' Worked example: level 10 over 20 minutes gives a fraction of 0.5. Ten minutes in,
            ' iDiff is -10, so 10 + 0.5 * -10 = 5, reaching 0 at the window's end.
            SystemCurrentALC(ScheduleID) = UserSchedules(ScheduleID, 6) + (LevelFraction * iDiff)

            '-------------------AFTER UP------------------------------------
        ElseIf (DateDiff(DateInterval.Minute, tellmetime, dtEndTimeUP, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 And _
                   DateDiff(DateInterval.Minute, tellmetime, dtBeginTimeDown, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 0) Then
            ' Between the end of the up window and the start of the down window the level is held
            ' at 0.
            ActiveLevel = True
            '-----------------------------------------------------------------
            SystemCurrentALC(ScheduleID) = "0"
        ElseIf (DateDiff(DateInterval.Minute, tellmetime, dtBeginTimeDown, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) <= 0 And _
                   DateDiff(DateInterval.Minute, tellmetime, dtEndTimeDOWN, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0) Then
            ActiveDOWN = True

            LevelFraction = (UserSchedules(ScheduleID, 6) / UserSchedules(ScheduleID, 7)) 'activelevel/svcTime (duration)
            ' Arguments are reversed compared with the up branch, so iDiff is the positive number
            ' of minutes elapsed since the down start.
            iDiff = DateDiff(DateInterval.Minute, dtBeginTimeDown, tellmetime, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            ' MULTIPLY LEVEL FRACTION * ELAPSED TIME, THIS GIVES US NEW LEVEL
            NewLevelDOWN = LevelFraction * iDiff
            ' Ramps up from 0. With the same 10 over 20 minutes, ten minutes in gives 0.5 * 10 =
            ' 5, and 10 at the window's end.
            SystemCurrentALC(ScheduleID) = NewLevelDOWN

        ElseIf (DateDiff(DateInterval.Minute, tellmetime, dtEndTimeDOWN, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0) Then
            booDown = True
            ' After the down window ends the level returns to the field 6 value for the rest of
            ' the day.
            SystemCurrentALC(ScheduleID) = UserSchedules(ScheduleID, 6)


        Else
            ' Reached only when none of the five windows above matched. It shows each of the four
            ' minute differences, with the schedule ID, in its own critical message box and leaves
            ' SystemCurrentALC unchanged.
            MsgBox(DateDiff(DateInterval.Minute, tellmetime, _
            dtBeginTimeUp, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & "  " & ScheduleID, MsgBoxStyle.Critical, "UP start")
            MsgBox(DateDiff(DateInterval.Minute, tellmetime, _
            dtEndTimeUP, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & "  " & ScheduleID, MsgBoxStyle.Critical, "UP end")
            MsgBox(DateDiff(DateInterval.Minute, tellmetime, _
            dtBeginTimeDown, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & "  " & ScheduleID, MsgBoxStyle.Critical, "DOWN start")
            MsgBox(DateDiff(DateInterval.Minute, tellmetime, _
            dtEndTimeDOWN, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & "  " & ScheduleID, MsgBoxStyle.Critical, "DOWN end")
        End If


    End Sub
    ''' <summary>
    ''' Sets CurSoftStartAttenuation1, the extra dB that ResetALClevels adds to every soft-start
    ''' zone, and shows the current day in txtSlowStartInfo.
    ''' </summary>
    Private Sub CalcSoftStart()
        Dim IncrementValue As Single
        If (booSoftStart = True) Then
            txtTime.ForeColor = Color.ForestGreen
            ' Day 1 is the day dtSoftStart falls on, because the whole-day difference is offset by
            ' one.
            dtCurrentDayOf = DateDiff(DateInterval.Day, dtSoftStart, Now(), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
            ' Clamped to one past the duration so the attenuation below never goes negative.
            If dtCurrentDayOf > iSoftStartDuration + 1 Then dtCurrentDayOf = iSoftStartDuration + 1
            IncrementValue = (iSoftStartAttenuation / iSoftStartDuration)
            ' Worked example: 6 dB over 3 days gives 2 dB steps. Day 1 gives 2 * 3 = 6, day 2
            ' gives 4, day 3 gives 2, and day 4 (the clamp) gives 0, which also clears the flag
            ' below.
            CurSoftStartAttenuation1 = IncrementValue * ((iSoftStartDuration - dtCurrentDayOf) + 1)
            txtSlowStartInfo.Text = " Soft Start day " & dtCurrentDayOf & " of " & iSoftStartDuration & "   (-" & CurSoftStartAttenuation1 & " dB)"
            ' The flag is cleared once the last day has passed and saved by PutConfig. Later calls
            ' take the Else branch and add no soft-start attenuation.
            If dtCurrentDayOf > iSoftStartDuration Then
                booSoftStart = False
                PutConfig()
            End If
        Else
            CurSoftStartAttenuation1 = 0
        End If
    End Sub
    ''' <summary>
    ''' Recomputes all levels and pushes the changed ones to devices. It does nothing while booMuted
    ''' is set.
    ''' </summary>
    Public Sub ResetALClevels()
        Dim FieldValue As Integer
        Dim q As Integer
        Dim LevelIndex As Integer
        Dim DeviceIndex As Integer
        Dim modelType As String
        Dim toggledevice As Boolean
        Dim devicemodified As Boolean
        Dim AttenResult() As Integer = New Integer(7) {}
        Dim NewAttenuation() As Single = New Single(7) {}
        Dim NewAttenuationnopr() As Single = New Single(7) {}
        Dim IPcurrent As String
        Dim AttenResultnopr() As Integer = New Integer(7) {}
        Dim i As Integer

        '-----------------------------------
        If booMuted Then Exit Sub
        '----------------------------------------
        IPcurrent = ""
        ' Must run before the attenuation loops, which read CurSoftStartAttenuation1.
        CalcSoftStart()

        '-----------------------------------
        ' Calculate ALC Levels 
        ' read active schedules and either "honeymoon" them or ramp them up or down depending
        '--------------------------------------------
        For DeviceIndex = 1 To 7
            ' Only schedules 1 to 7 are recomputed here; SystemCurrentALC(0) keeps whatever value
            ' it already holds.
            CalcLevelControl(DeviceIndex)
        Next
        For LevelIndex = 0 To 7
            ' Attenuation is the negated sum of soft-start dB and schedule level, floored at -20.
            ' For example 2 dB soft start plus level 5 gives -7.
            NewAttenuation(LevelIndex) = (CurSoftStartAttenuation1 + SystemCurrentALC(LevelIndex)) * -1
            If NewAttenuation(LevelIndex) < -20 Then NewAttenuation(LevelIndex) = -20
            ' Searches rows 1 to 77 for an exact match in column 2 and takes the device code from
            ' column 1. If no row matches exactly, the entry keeps its initial 0.
            For i = 1 To 77
                If NewAttenuation(LevelIndex) = GainControlValues(i, 2) Then
                    AttenResult(LevelIndex) = GainControlValues(i, 1)
                    Exit For
                End If
            Next
        Next
        '==========================' calculate for no processing (only currentALC
        For LevelIndex = 0 To 7
            ' Same lookup without the soft-start offset, used for zones whose SystemSoftStartZone
            ' flag is not "1".
            NewAttenuationnopr(LevelIndex) = (SystemCurrentALC(LevelIndex)) * -1
            If NewAttenuationnopr(LevelIndex) < -20 Then NewAttenuationnopr(LevelIndex) = -20
            For i = 1 To 77
                If NewAttenuationnopr(LevelIndex) = GainControlValues(i, 2) Then
                    AttenResultnopr(LevelIndex) = GainControlValues(i, 1)
                    Exit For
                End If
            Next
        Next
        ' Becomes True if at least one device accepts a set request in this pass.
        devicemodified = False
        ' SEND SET COMMANDS TO EACH OF THE DEVICES
        For q = 1 To SystemDeviceCount

            'translate the software type id to what the device understands.
            modelType = GetDeviceType(SystemDeviceIPs(q))
            ' DS3008 and DS3002 units skip the comparison and are sent no set request.
            If Mid(modelType, 1, 6) = "DS3008" Or modelType = "DS3002" Then
                toggledevice = False
                Continue For
            Else
                toggledevice = True
                'Note Current IP for Test Get request OR ERRor MGMT
                IPcurrent = SystemDeviceIPs(q)
                ' The device's timer zone picks which of the eight computed levels (index 0 to 7)
                ' applies to it.
                FieldValue = SystemTimerZones(q)
                If SystemSoftStartZone(q) = "1" Then
                    ' TimerCurrentLevels is compared with the dB value, not the table code. A
                    ' device whose stored value already equals the new attenuation is skipped
                    ' unless booForceSync is set.
                    If TimerCurrentLevels(q) = NewAttenuation(FieldValue) Then
                        toggledevice = False
                    Else
                        toggledevice = True
                    End If
                Else
                    If TimerCurrentLevels(q) = NewAttenuationnopr(FieldValue) Then
                        toggledevice = False
                    Else
                        toggledevice = True
                    End If
                End If
            End If
            ' If an exception is thrown, the unit is counted as an error, not as modified.
            If toggledevice = True Or (booForceSync) Then
                Try
                    ' Each set is sent through a ManagerSlave built on the shared Manager1
                    ' instance, using the "Private" community. Every variable in one message
                    ' carries the same code.
                    Dim ManagerSlvr As New Dart.Snmp.ManagerSlave(Manager1)
                    Dim SetMessage As New Dart.Snmp.SetMessage
                    Dim resp As Dart.Snmp.ResponseMessage
                    ' "DS8000 v3" units take the code on six variables.
                    If modelType = "DS8000 v3" Then
                        If SystemSoftStartZone(q) = "1" Then
                            SetMessage.Community = "Private"
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                        Else
                            SetMessage.Community = "Private"
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                        End If

                    ElseIf modelType = "DS8000 v4" Then
                        ' "DS8000 v4" units take the same code on eight variables.
                        If SystemSoftStartZone(q) = "1" Then
                            SetMessage.Community = "Private"
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1109", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1110", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1111", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1112", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1113", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1114", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1115", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1116", New Dart.Snmp.SimpleType.Integer(AttenResult(FieldValue))))
                        Else
                            SetMessage.Community = "Private"
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1109", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1110", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1111", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1112", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1113", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1114", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1115", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                            SetMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1116", New Dart.Snmp.SimpleType.Integer(AttenResultnopr(FieldValue))))
                        End If
                    End If
                    ' A response with an error status counts as a failure and does not mark the
                    ' pass as modified.
                    resp = ManagerSlvr.GetResponse(SetMessage, IPcurrent)
                    If resp.ErrorStatus = Dart.Snmp.ErrorStatus.NoError Then
                        devicemodified = True
                    Else
                        sysErrorCount += 1
                        MsgBox("Error in set ALC " & IPcurrent & " " & resp.ErrorStatus.ToString())
                    End If
                Catch ex As Exception
                    sysErrorCount += 1
                    MsgBox("Error in set ALC " & IPcurrent & " " & ex.Message)
                End Try

            End If
        Next
        ' UPDATE TIME STAMP
        If devicemodified Then
            ' RefreshDisplay runs only when at least one device accepted a change.
            txtScheduleBar.ForeColor = Color.Green
            txtScheduleBar.Text = "  masking levels modified @ " & Format(Now(), "t")
            RefreshDisplay()
        ElseIf (ListBox_IP.Items.Count > 0) Then
            ' This text also shows when every attempted set failed, as long as the IP list is not
            ' empty; failures only appear in sysErrorCount and the message boxes.
            txtScheduleBar.ForeColor = Color.Green
            txtScheduleBar.Text = "  masking level unchanged -" & Format(Now(), "t")
        Else
            'For some reason the IP list hasn't been loaded, so mark changes unknown
            txtScheduleBar.ForeColor = Color.Red
            txtScheduleBar.Text = "  masking levels unknown @ " & Format(Now(), "t")
        End If

        ' Returns focus to the list and the form after the sends.
        ListView1.Focus()
        'SET CURSOR BACK TO DEFAULT POINTER
        Me.Cursor = Cursors.Default
        Me.Focus()

    End Sub
    ''' <summary>
    ''' Follows the menu item's Checked state, setting booShowPresets and the visibility of all
    ''' eight profile buttons together. It then saves the choice through PutConfig.
    ''' </summary>
    Private Sub ShowSystemPresetsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSystemPresetsToolStripMenuItem.Click

        If ShowSystemPresetsToolStripMenuItem.Checked Then
            booShowPresets = True
            btnProfile1.Visible = True
            btnProfile2.Visible = True
            btnProfile3.Visible = True
            btnProfile4.Visible = True
            btnProfile5.Visible = True
            btnProfile6.Visible = True
            btnProfile7.Visible = True
            btnProfile8.Visible = True
        Else
            booShowPresets = False
            btnProfile1.Visible = False
            btnProfile2.Visible = False
            btnProfile3.Visible = False
            btnProfile4.Visible = False
            btnProfile5.Visible = False
            btnProfile6.Visible = False
            btnProfile7.Visible = False
            btnProfile8.Visible = False
        End If

        PutConfig()
    End Sub
    ''' <summary>
    ''' Writes one record per device in ListBox_IP to the preset file. It uses the Visual Basic
    ''' Write/WriteLine format, which puts quotes around strings, so a reader must read the fields
    ''' back in the same order.
    ''' </summary>
    Private Sub SavePreset(ByVal filename As String)

        Dim CounterX As Integer = 0
        Dim DeviceType As String
        Dim AllDays As Integer
        Dim aFileStream As FileStream
        Dim idx As Integer = 0
        Dim fn As String
        Dim FileNumber As Integer
        Dim device As String


        ' Create but close the file so we can open it in different ways; a full path (a system
        ' configuration file) is taken as it is.
        fn = Path.Combine(Application.StartupPath, filename)
        ' File.Create empties any existing file of that name before FileOpen reopens it for
        ' output.
        aFileStream = File.Create(fn)
        aFileStream.Close()

        ' FreeFile supplies an unused file number for the FileOpen/WriteLine/FileClose calls.
        FileNumber = FreeFile()
        Try
            FileOpen(FileNumber, fn, OpenMode.Output, OpenAccess.Write)

            'Once you open the file and obtain the FileNumber, you can use it to write to the file with the WriteLine and Write methods. You can also close the file with the FileClose method.
            For idx = 0 To (ListBox_IP.Items.Count - 1)

                ' The writes read shared values (tmpOut, tmpIN and the hold arrays), so each
                ' record holds whatever the four preceding calls leave there for this device.
                device = ListBox_IP.Items(idx)

                DeviceType = GetDeviceType(device)
                GetBundleNumbers(device)
                MaskingValuesToArray(device, DeviceType)
                InputValuesToArray(device, DeviceType)
                OutputValuesToArray(device, DeviceType)


                ' Record layout: a line with the type and address, then tmpOut, then tmpIN.
                WriteLine(FileNumber, DeviceType & " " & device)
                WriteLine(FileNumber, tmpOut)
                WriteLine(FileNumber, tmpIN)

                ' A v4 record then has 216 holdEqValues lines. Every other type has 120 EQ lines,
                ' 112 input lines and 112 output lines.
                If DeviceType = "DS8000 v4" Then
                    For AllDays = 1 To 216
                        WriteLine(FileNumber, holdEqValues(AllDays))
                    Next

                Else
                    For AllDays = 1 To 120
                        WriteLine(FileNumber, holdEqValues(AllDays))
                    Next
                    For AllDays = 1 To 112
                        WriteLine(FileNumber, holdInputValues(AllDays))
                    Next

                    For AllDays = 1 To 112
                        WriteLine(FileNumber, holdOutPutValues(AllDays))
                    Next
                End If

                ' Counts only devices written in full. An exception ends the loop silently, so the
                ' count shows how many were saved before it.
                CounterX = CounterX + 1
            Next


        Catch ex As Exception

        Finally
            ' Closes the file number whether or not writing failed.
            FileClose(FileNumber)
        End Try

        ' Str puts a leading space before a positive count.
        MsgBox(Str(CounterX) & " devices saved to profile button.", , "Privacy Manager System Save")
        Me.Cursor = Cursors.Default


    End Sub

End Class
