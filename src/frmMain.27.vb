' Keeps row 1 of the remote cmdSystem table and the console's state in step, in both directions.
' UpdateCmdMute, UpdateCmdSave, UpdateCmdCCTimers and UpdateCmdMTimers each open a connection from
' strRemoteDataPath and write one column, and they drop a failed statement without notice.
' ReadCommandFile reads the whole row into the sysCmd* fields and the status boxes. It then runs
' any pending command text or start-up save, and applies lock, masking-timer, mute and
' contact-closure changes, sending a reply through SendCmdReply for each action. The writers keep
' the row equal to local state, so the next poll sees no difference and undoes nothing.
Imports System.Data.SqlClient

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' REMOTE TOGGLES MUTE states
    Public Sub UpdateCmdMute()
        ' Writes booMuted into cmdSysMute as 1 or 0; both branches differ only in that value.
        Dim strRemoteCmd As String
        If booMuted = True Then
            ' Windows integrated security against the soldevan catalog. Open sits outside the Try,
            ' so a failure to connect is not swallowed here and reaches the caller.
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysMute] = 1 WHERE cmdRowNumber = 1"
                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    ' Returning from inside the Using still disposes the connection, so skipping
                    ' the Close below does not leave it open.
                    Return
                End Try
                sqlconn.Close()
            End Using
        Else
            ' Same connection and error handling as the muted branch, writing 0 instead.
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysMute] = 0 WHERE cmdRowNumber = 1"

                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Return
                End Try
                sqlconn.Close()
            End Using
        End If

    End Sub


    ''' <summary>
    ''' istatus selects the cmdSysSaveStartUp value. ReadCommandFile uses 2 while a save runs and 0
    ''' once it finishes; a 1 in the row is what asks for a save.
    ''' </summary>
    Public Sub UpdateCmdSave(ByVal istatus As Integer)
        Dim strRemoteCmd As String = ""

        Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
            sqlconn.Open()
            Try
                ' No statement is chosen for values other than 0, 1 or 2. Executing the empty text
                ' then throws, the Catch absorbs it, and nothing is written.
                If istatus = 0 Then
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysSaveStartUp] = 0 WHERE cmdRowNumber = 1"
                ElseIf istatus = 1 Then
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysSaveStartUp] = 1 WHERE cmdRowNumber = 1"
                ElseIf istatus = 2 Then
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysSaveStartUp] = 2 WHERE cmdRowNumber = 1"
                End If
                Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                    SQLcmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Return

            End Try
            sqlconn.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Mirrors booEnableContactClosure into cmdSysCCTimers. If the flag changed locally without
    ''' this write, the next poll would compare it against the old row value and switch the timers
    ''' back.
    ''' </summary>
    Public Sub UpdateCmdCCTimers()

        Dim strRemoteCmd As String
        If booEnableContactClosure = True Then
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysCCTimers] = 1 WHERE cmdRowNumber = 1"
                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Return

                End Try
                sqlconn.Close()
            End Using
        Else
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysCCTimers] = 0 WHERE cmdRowNumber = 1"

                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Return

                End Try
                sqlconn.Close()
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Mirrors booTimerMode into cmdSysMaskingTimers for the same reason: ReadCommandFile reverts
    ''' booTimerMode whenever it differs from that column.
    ''' </summary>
    Public Sub UpdateCmdMTimers()

        Dim strRemoteCmd As String
        If booTimerMode = True Then
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysMaskingTimers] = 1 WHERE cmdRowNumber = 1"
                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Return

                End Try
                sqlconn.Close()
            End Using
        Else
            Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                sqlconn.Open()
                Try
                    strRemoteCmd = "UPDATE cmdSystem SET [cmdSysMaskingTimers] = 0 WHERE cmdRowNumber = 1"

                    Using SQLcmd As SqlCommand = New SqlCommand(strRemoteCmd, sqlconn)
                        SQLcmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Return

                End Try
                sqlconn.Close()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Runs once per poll, only while booEnableRemoteControl is set. It reads the row first, then
    ''' acts in a fixed order: command text or start-up save, console lock, masking timers, mute,
    ''' contact-closure timers.
    ''' </summary>
    Private Sub ReadCommandFile()
        Dim cmdRemoteCmd As New SqlCommand
        Dim fMasking As Single
        Dim iDesignID As Integer
        Dim strController As String

        If booEnableRemoteControl = True Then

            ' Set at the start of every poll; within this method only the Catch clears it again.
            booInitiatedByRemote = True
            Try
                Using sqlconn As SqlConnection = New SqlConnection(("Data Source=" + (strRemoteDataPath + ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")))
                    With cmdRemoteCmd
                        ' The WHERE clause limits the read to one row. If that row is missing, the
                        ' loop never runs and every sysCmd* field keeps its value from the
                        ' previous poll.
                        .CommandText = "SELECT * From cmdSystem WHERE cmdRowNumber = 1"
                        .CommandType = CommandType.Text
                        .Connection = sqlconn
                    End With
                    sqlconn.Open()
                    Dim readerCmd As SqlDataReader = cmdRemoteCmd.ExecuteReader()
                    ' Data is accessible through the DataReader object here.
                    While readerCmd.Read()
                        ' Columns are read by position, so the table order must be: 1 mute, 2
                        ' lock, 3 save, 4 masking timers, 5 contact-closure timers, 6 execute
                        ' flag, 7 command text, 8 reply. A NULL in any of them makes the
                        ' conversion throw into the Catch.
                        sysCmdMute = CInt(readerCmd(1))
                        txtRemoteStat1.Text = " mute:" & CStr(readerCmd(1))
                        sysCmdLockConsole = CInt(readerCmd(2))
                        txtRemoteStat2.Text = " lock:" & CStr(readerCmd(2))
                        sysCmdSaveDevs = CInt(readerCmd(3))
                        txtRemoteStat3.Text = " save:" & CStr(readerCmd(3))
                        ' If NOT SAVED, reset the timers or set if saved
                        sysCmdMaskTimers = CInt(readerCmd(4))
                        txtRemoteStat4.Text = " m.timer:" & CStr(readerCmd(4))
                        sysCmdCCTimers = CInt(readerCmd(5))
                        txtRemoteStat5.Text = " cc.timer:" & CStr(readerCmd(5))
                        sysCmdExecute = CInt(readerCmd(6))
                        txtRemoteStat6.Text = " exec: " & CStr(readerCmd(6))
                        ' Issue arguments if any
                        sysCmdArgs = CStr(readerCmd(7))
                        txtCommand.Text = " cmd:" & CStr(readerCmd(7))
                        sysCmdReply = CStr(readerCmd(8))
                        txtCmdReply.Text = "reply: " & CStr(readerCmd(8))
                    End While
                    sqlconn.Close()
                    ' Shows the time of the last successful read.
                    txtReadTime.Text = CStr(TimeOfDay)
                End Using     'End SQL Load
                ' The command text is matched by its leading letters and split on commas into
                ' arguments. A text matching no prefix runs nothing, but the flag is still reset
                ' and the timer resumed below.
                If sysCmdExecute = 1 Then
                    ' STOP timer while running command
                    RemoteCmdTimer.Enabled = False
                    ' Load Profile
                    ' Determine the command number from the sysCMDArgs.
                    If Mid(sysCmdArgs, 1, 3) = "PRO" Then
                        ' Only the single character after "PRO" is used, e.g. "PRO3" loads button
                        ' 3, so only buttons 0 to 9 can be reached.
                        ibutton = CInt(Mid(sysCmdArgs, 4, 1))
                        ' booAutoLoadProfile is raised only for the duration of the load and
                        ' lowered straight after it.
                        booAutoLoadProfile = True        'Turn on the automatic network refresh (disabled for automatic schedules
                        LoadProfileFromButton(ibutton)
                        booAutoLoadProfile = False        'Turn on automatic refresh (disabled for schedules)
                        ResetCmdSwitch()

                        SendCmdReply("profile loaded")

                    ElseIf Mid(sysCmdArgs, 1, 3) = "ALL" Then
                        ' Expected form "ALL,level", e.g. "ALL,0.5" gives fMasking 0.5. A missing
                        ' field throws an index error into the Catch.
                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        fMasking = CSng(sTunes(1))
                        AutoAdjustMasking(fMasking)
                        ResetCmdSwitch()
                        RefreshNetwork()

                        SendCmdReply("all masking levels adjusted")


                    ElseIf Mid(sysCmdArgs, 1, 4) = "ZONE" Then

                        ' Expected form "ZONE,name,level". The name is selected in both combo
                        ' boxes and the network refreshed before the adjustment; both are then set
                        ' back to "All Controllers" and refreshed again.
                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        fMasking = CSng(sTunes(2))
                        ComboBox1.Text = sTunes(1)
                        cmbZoneAdj.Text = sTunes(1)
                        RefreshNetwork()
                        AutoAdjustZoneMasking(fMasking)
                        ComboBox1.Text = "All Controllers"
                        cmbZoneAdj.Text = "All Controllers"
                        ResetCmdSwitch()
                        RefreshNetwork()

                        SendCmdReply("zone masking levels adjusted")

                    ElseIf Mid(sysCmdArgs, 1, 5) = "MZONE" Then

                        ' Same form and selection sequence as ZONE, passing the level to ZoneMute
                        ' instead.
                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        fMasking = CSng(sTunes(2))
                        ComboBox1.Text = sTunes(1)
                        cmbZoneAdj.Text = sTunes(1)
                        RefreshNetwork()
                        ZoneMute(fMasking)
                        ComboBox1.Text = "All Controllers"
                        cmbZoneAdj.Text = "All Controllers"
                        ResetCmdSwitch()
                        RefreshNetwork()

                        SendCmdReply("zone masking levels muted")

                    ElseIf Mid(sysCmdArgs, 1, 6) = "DS8000" Then

                        ' Expected form "DS8000,controller,level,designID", e.g. "DS8000,C1,0.5,7"
                        ' passes C1, 0.5 and 7.
                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        fMasking = CSng(sTunes(2))
                        strController = sTunes(1)
                        iDesignID = CInt(sTunes(3))
                        AutoAdjustSpeakerRemote(strController, fMasking, iDesignID)
                        ResetCmdSwitch()
                        RefreshNetwork()
                        SendCmdReply("speaker levels adjusted")

                    ElseIf Mid(sysCmdArgs, 1, 6) = "GETGEN" Then
                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        ' Expected form "GETGEN,a,b,flag"; the third argument must convert with
                        ' CBool, such as True or False. Unlike the branches above, no
                        ' ResetCmdSwitch runs until after the dispatch.
                        TuneGetCurrentEQ(sTunes(1), sTunes(2), CBool(sTunes(3)))
                        SendCmdReply("DSP to Gen Table")

                    ElseIf Mid(sysCmdArgs, 1, 6) = "SETGEN" Then

                        Dim sTunes() As String = Split(sysCmdArgs, ",")
                        TuneSetCurrentEQ(sTunes(1), sTunes(2), CBool(sTunes(3)))
                        SendCmdReply("Gen table to DSP")

                    End If

                    ' Resume timer when finished
                    sysCmdExecute = 0
                    ' Runs for every executed command, so the matched branches reset the switch
                    ' twice.
                    ResetCmdSwitch()
                    RemoteCmdTimer.Enabled = True

                ElseIf sysCmdSaveDevs = 1 Then
                    ' if switched to 1, save settings then reset
                    ' Need to turn off the 10 second timer...save...turn back on...if on
                    TimerSchedules.Enabled = False
                    ' The save request is an ElseIf of the execute check, so it waits for a poll
                    ' on which no command is pending.
                    txtTime.Text = "Timers PAUSED"
                    txtTime.ForeColor = Color.Red

                    ' Make the save status a 2.....we will disable the reading of the command file unless it is 99
                    UpdateCmdSave(2)

                    SaveFirmware()
                    RefreshNetwork()
                    UpdateCmdSave(0)

                    ' The schedule timer resumes only in timer mode while not muted; otherwise it
                    ' stays off and the text keeps showing "Timers PAUSED".
                    If booTimerMode = True And booMuted = False Then
                        TimerSchedules.Enabled = True
                        txtTime.ForeColor = Color.Green
                        txtTime.Text = " Timers Active"
                    End If
                    SendCmdReply("start-up settings saved")
                End If

                ' Handle other changes accomplished after 

                If sysCmdLockConsole = 1 Then
                    ' The console needs to be locked
                    If booLockedByRemote = False Then
                        ' Acts only when the requested state differs from booLockedByRemote, so a
                        ' repeated value sends no further reply. Lock and unlock both call
                        ' LockFromRemote; the flag set just before it is the only difference.
                        ' Values other than 0 or 1 are ignored.
                        booLockedByRemote = True
                        LockFromRemote()
                        SendCmdReply("console locked by Remote")
                    End If
                ElseIf sysCmdLockConsole = 0 Then
                    ' The console must be unlocked
                    If booLockedByRemote = True Then
                        booLockedByRemote = False
                        LockFromRemote()
                        SendCmdReply("console unlocked by remote")
                    End If
                End If

                ' Same change-only pattern for masking timers. PutConfig is called after each
                ' switch so the new timer mode is stored along with the rest of the configuration.
                If booTimerMode = True Then
                    ' timers turned off
                    If sysCmdMaskTimers = 0 Then
                        ' turn timers off
                        booTimerMode = False
                        TimerSchedules.Enabled = False
                        txtTime.ForeColor = Color.DimGray
                        txtTime.Text = "Timers OFF"
                        PutConfig()
                        SendCmdReply("masking timers turned off")
                    End If
                Else
                    If sysCmdMaskTimers = 1 Then
                        ' turn timers on
                        booTimerMode = True
                        TimerSchedules.Enabled = True
                        txtTime.ForeColor = Color.Green
                        txtTime.Text = "Timers Enabled"
                        PutConfig()
                        SendCmdReply("masking timers enabled")

                    End If
                End If


                ' Manual Mute.....just do it
                If booMutedbyRemote = True Then
                    ' mute is on if
                    If sysCmdMute = 0 Then
                        ' Remote mute is tracked in booMutedbyRemote rather than booMuted, so it
                        ' acts only on mute that came through the row.
                        booMutedbyRemote = False
                        ReleaseMute()
                        SendCmdReply("mute off")
                    End If
                Else
                    If sysCmdMute = 1 Then
                        'mute is off
                        booMutedbyRemote = True
                        MuteMasking()
                        SendCmdReply("mute ON ")
                    End If
                End If


                ' Contact-closure requests are applied only when that hardware was found;
                ' otherwise cmdSysCCTimers is read but has no effect.
                If booCCHardwareFound = True Then

                    ' If Contact closures installed in timers

                    If booEnableContactClosure = True Then
                        ' Timers are turned On-> return OFF
                        If sysCmdCCTimers = 0 Then
                            booEnableContactClosure = False
                            TimerContactClosure.Enabled = False
                            SendCmdReply("contact closure timers OFF ")
                        End If
                    Else
                        ' Timers are turned OFF-  turn them on
                        If sysCmdCCTimers = 1 Then
                            booEnableContactClosure = True
                            TimerContactClosure.Enabled = True
                            SendCmdReply("contact closure timers ON ")
                        End If
                    End If
                    ' RemoteCmdTimer is re-enabled here as well, but only on the contact-closure
                    ' hardware path.
                    sysCmdExecute = 0

                    RemoteCmdTimer.Enabled = True
                End If

            Catch exCMDFileRead As Exception
                ' Err.Description carries the caught exception's message. Turning off remote
                ' control, monitoring and the timer means one failed poll stops all further
                ' polling.
                MsgBox(Err.Description & " in ReadCommandFile routine")
                booEnableRemoteControl = False
                booEnableMonitorData = False
                booInitiatedByRemote = False
                RemoteCmdTimer.Enabled = False

                Return
            End Try
        End If
    End Sub




End Class
