Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' True while RefreshNetwork searches, so that its own changes to ComboBox1 start no search.
    Private booSearching As Boolean

    ''' <summary>
    ''' The start: settings, level tables, schedules, serial ports, menu checks, security level and
    ''' timers, then the first device search behind the splash screen.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetConfig()
        FillGainControlValues()
        FillSpeakerLevelValues()
        FillSpeakerLevelChoices()
        FillMaskGenChoices()
        FillMaskGenLevelValues()
        FillInputlevelChoices()
        FillInputLevelValues()
        loadTimeofDay()
        ' The schedules must be loaded before the first TimerSchedules tick reads them.
        LoadSchedulesToArray()
        LoadProfileSchedulesToArray()
        LoadSoftstartToArray()

        GetSerialPorts()
        If booEnableContactClosure Then
            Try
                SerialPort1.PortName = "COM" & Trim(Str(iCommPort))
                SerialPort1.BaudRate = iBaudRate
                TimerContactClosure.Interval = 1000 * iContactInterval
                TimerContactClosure.Enabled = True
                SerialPort1.Open()
            Catch ex As Exception
                MsgBox("error:" & Err.Description)
            End Try
        End If

        ShowNotesOnDeviceListToolStripMenuItem.Checked = booShowNotes
        ShowScheduleInformationToolStripMenuItem.Checked = booShowSchedule
        ShowTransAndRecOnDeviceListToolStripMenuItem.Checked = booShowBundleNos
        ShowSystemPresetsToolStripMenuItem.Checked = booShowPresets
        ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Checked = booShowButtons
        ShowVersionNumbersOnDeviceListToolStripMenuItem.Checked = booShowFirmware
        ToolStripShowSoftStart.Checked = booShowSoftStart
        ShowModifiedStatusToolStripMenuItem.Checked = booShowModStatus
        DisplayNetworkErrorsToolStripMenuItem.Checked = booShowNetErrors
        ToolStripAE.Checked = booShowAE
        BigDeviceListToolStripMenuItem.Checked = booBigList
        OrderByIPToolStripMenuItem.Checked = booOrderByIP
        OrderByLocationToolStripMenuItem.Checked = Not booOrderByIP
        ToolStripMenuItemMuteButton.Checked = booshowMuteButton
        VSToolStripMenuItem.Enabled = booVirtualZones
        VSToolStripMenuItem.Checked = booShowVirtualSpeakerZones

        ' Without passwords every user has full access; with them the program starts locked.
        If booUsePasswords Then btnLock_Click(Me, EventArgs.Empty) Else SetAdminSecurity()

        If booTimerMode Then
            TimerSchedules.Enabled = True
            txtTime.ForeColor = Color.Green
            txtTime.Text = " Timers Active"
        Else
            txtTime.ForeColor = Color.DimGray
            txtTime.Text = " Timers OFF"
        End If
        RemoteScreenAdjust()
        ' An empty caption marks "no adjustment going on"; the search enables the device buttons only then.
        GrpAdjustAll.Text = ""

        mySplashScreen.Show()
        mySplashScreen.Refresh()
        RefreshNetwork()
        mySplashScreen.Close()
        Me.Cursor = Cursors.Default
        MeterControl()

        If booLoadProfileOnPowerUp Then
            ' Profile 0 (no timed profile has passed) only reports that none is active.
            booAutoLoadProfile = True
            LoadProfileFromButton(CInt(GetCurrentTimedProfile()))
            booAutoLoadProfile = False
        End If
        If booEnableRemoteControl Then
            Try
                UpdateCmdMute()
                UpdateCmdMTimers()
                UpdateCmdCCTimers()
            Catch ex As Exception
                MsgBox("error:" & Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists the devices again: the demo controllers in demo mode, else the address ranges of the
    ''' settings.
    ''' </summary>
    Public Sub RefreshNetwork()
        booSearching = True
        ' FillVirtualZones appends during the search, so the loudspeaker list starts empty.
        VirtualSpkrQty = 0
        If booDemoMode Then
            RefreshNetworkDEMO()
        Else
            RefreshNetworkFixed1()
        End If
        If booVirtualZones Then
            GetVirtualZoneNames()
            GetVirtualZoneIPs()
        End If
        booListUpdated = True
        booSearching = False
    End Sub

    ''' <summary>
    ''' Choosing a control group or loudspeaker zone (also through btnZoneUp/btnZoneDown) lists its
    ''' devices; the search rebuilds this list itself, and those changes start no search. Removing
    ''' the chosen item (mnuClearLoudspeakerZone) leaves none chosen, which starts none either.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If booSearching Or ComboBox1.SelectedIndex = -1 Then Exit Sub
        btnRefreshNetwork_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The control group items work on the group chosen in ComboBox1: they are offered only while
    ''' one is chosen, at admin level and outside demo mode.
    ''' </summary>
    Private Sub NetworkToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NetworkToolStripMenuItem.Click
        Dim booGroup As Boolean = Mid(ComboBox1.Text, 1, 14) = "Control Group:" And iSecurityLevel = 2 And Not booDemoMode
        TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Enabled = booGroup
        ClearSoftStartStatusForAllDevicesToolStripMenuItem.Enabled = booGroup
        TurnOffSoftStartForSelectedZoneToolStripMenuItem.Enabled = booGroup
        ToolStripBundle.Enabled = booGroup
        ActiveEmitterToolStrip.Enabled = booGroup
        StandardSpeakerToolStrip.Enabled = booGroup
        SetModifiedStatusForAllDevicesToolStripMenuItem.Enabled = booGroup
        ClearModifiedStatusToolStripMenuItem.Enabled = booGroup
        ResyncToolStripMenuItem.Enabled = iSecurityLevel = 2 And Not booDemoMode
        ' The loudspeaker zone items need the zones option; removing one zone needs it chosen.
        mnuAddControlGoupToLoudSpeakerZone.Enabled = booGroup And booVirtualZones
        mnuClearLoudspeakerZone.Enabled = Mid(ComboBox1.Text, 1, 16) = "Loudspeaker Zone" And iSecurityLevel = 2 And Not booDemoMode
        mnuRemoveAllLoudspeakerZone.Enabled = booVirtualZones And iSecurityLevel = 2 And Not booDemoMode
    End Sub

    Public Sub btnRefreshNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshNetwork.Click
        RefreshNetwork()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Shows the levels that the schedules have just set.</summary>
    Private Sub RefreshDisplay()
        RefreshNetwork()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the output 1-8 and input 7-8 meters of a device into tmpIOLevel(1..10) for the
    ''' monitor tables; they stay as they were when the device does not answer.
    ''' </summary>
    Private Sub Get_IO_Levels(ByVal tIP As String)
        Dim meters() As Integer = {250, 254, 258, 262, 266, 270, 274, 278, 238, 242}
        Dim manager As New Dart.Snmp.ManagerSlave(Manager1)
        Dim message As New Dart.Snmp.GetMessage()
        For Each n As Integer In meters
            message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2." & n))
        Next
        Dim response As Dart.Snmp.ResponseMessage = manager.GetResponse(message, tIP)
        If response.ErrorStatus = Dart.Snmp.ErrorStatus.NoError Then
            Dim index As Integer = 1
            For Each respVariable As Dart.Snmp.Variable In response.Variables
                tmpIOLevel(index) = Val(respVariable.Value.ToString)
                index += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' maskingSchedules.dat into UserSchedules: each line is "row,name,days,start,stop,level,
    ''' duration,advanced", as frmNetSetup writes it.
    ''' </summary>
    Public Sub LoadSchedulesToArray()
        LoadNumberedLines("maskingSchedules.dat", UserSchedules)
    End Sub

    ''' <summary>
    ''' Profiles.dat into ProfileSchedules: each line is "number,description,firmware,time,day,
    ''' enabled", as frmNetSetup writes it.
    ''' </summary>
    Public Sub LoadProfileSchedulesToArray()
        LoadNumberedLines("Profiles.dat", ProfileSchedules)
    End Sub

    ''' <summary>SoftStart.dat ("1,date,attenuation,days") into the soft-start settings.</summary>
    Public Sub LoadSoftstartToArray()
        Dim strFile As String = Application.StartupPath & "\SoftStart.dat"
        If Not My.Computer.FileSystem.FileExists(strFile) Then Exit Sub
        Dim fields() As String = IO.File.ReadAllLines(strFile)(0).Split(","c)
        dtSoftStart = CDate(fields(1))
        iSoftStartAttenuation = Val(fields(2))
        iSoftStartDuration = Val(fields(3))
    End Sub

    ''' <summary>Each line's first field is its row number; the fields fill that row from column 1.</summary>
    Private Sub LoadNumberedLines(ByVal strName As String, ByVal target(,) As String)
        Dim strFile As String = Application.StartupPath & "\" & strName
        If Not My.Computer.FileSystem.FileExists(strFile) Then Exit Sub
        For Each strLine As String In IO.File.ReadAllLines(strFile)
            Dim fields() As String = strLine.Split(","c)
            If fields.Length < UBound(target, 2) Then Continue For
            For column As Integer = 1 To UBound(target, 2)
                target(CInt(fields(0)), column) = fields(column - 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The number of the enabled profile schedule whose time most recently passed, looking back
    ''' over the last week with the day rules of TimerSystem_Tick; "0" when there is none.
    ''' </summary>
    Public Function GetCurrentTimedProfile() As String
        Dim iBest As Integer = 0
        Dim dtBest As Date
        For daysBack As Integer = 0 To 7
            Dim dtDay As Date = Today.AddDays(-daysBack)
            For i As Integer = 1 To 8
                If ProfileSchedules(i, 6) = "True" AndAlso ProfileRunsOn(ProfileSchedules(i, 5), dtDay.DayOfWeek) Then
                    Dim dtRun As Date = dtDay.Add(CDate(ProfileSchedules(i, 4)).TimeOfDay)
                    If dtRun <= Now AndAlso (iBest = 0 OrElse dtRun > dtBest) Then
                        iBest = i
                        dtBest = dtRun
                    End If
                End If
            Next
            If iBest > 0 Then Exit For
        Next
        Return CStr(iBest)
    End Function

    Private Function ProfileRunsOn(ByVal strDays As String, ByVal day As DayOfWeek) As Boolean
        Select Case strDays
            Case "Daily" : Return True
            Case "Mon-Fri" : Return day <> DayOfWeek.Saturday And day <> DayOfWeek.Sunday
            Case "Mon-Sat" : Return day <> DayOfWeek.Sunday
            Case Else : Return strDays = day.ToString()
        End Select
    End Function
End Class
