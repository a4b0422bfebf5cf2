Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Device selection"
    ''' <summary>
    ''' ListBox_IP holds the selected device. Selecting it reads that device (in demo mode only its
    ''' address goes to the status bar, which ListView1_SelectedIndexChanged reads), then selects
    ''' the same address in ListView1, whose handler adapts the menus to DeviceMode.
    ''' </summary>
    Private Sub ListBox_IP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_IP.SelectedIndexChanged
        If booDemoMode = True Then
            txtStatusBar.Text = "device: " & ListBox_IP.Text
        Else
            GetDeviceValues()
            Me.Cursor = Cursors.Default
        End If

        For Each lvItem As ListViewItem In ListView1.Items
            If ListViewIP(lvItem) = ListBox_IP.Text Then
                ' An item already selected raises no SelectedIndexChanged, so its handler is called.
                If lvItem.Selected = True Then
                    ListView1_SelectedIndexChanged(sender, e)
                Else
                    lvItem.Selected = True
                End If
                lvItem.EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The address column of a list row: the first column in IP order, the second in location
    ''' order (the scan and the demo list fill them so).
    ''' </summary>
    Private Function ListViewIP(ByVal lvItem As ListViewItem) As String
        If booOrderByIP = True Then Return lvItem.Text
        Return lvItem.SubItems(1).Text
    End Function

    ''' <summary>
    ''' Selects the device of the list row iStep rows away from the selected row (the first or last
    ''' row at the ends), through ListBox_IP.
    ''' </summary>
    Private Sub SelectListRow(ByVal iStep As Integer)
        Dim i As Integer = -1

        If ListView1.Items.Count = 0 Then Exit Sub
        If ListView1.SelectedIndices.Count > 0 Then i = ListView1.SelectedIndices(0)
        i = i + iStep
        If i < 0 Then i = 0
        If i > ListView1.Items.Count - 1 Then i = ListView1.Items.Count - 1
        ListBox_IP.SelectedIndex = ListBox_IP.Items.IndexOf(ListViewIP(ListView1.Items(i)))
    End Sub

    Public Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
        SelectListRow(-1)
    End Sub

    Public Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
        SelectListRow(1)
    End Sub

    ''' <summary>
    ''' Holding a button down starts the repeat timer, which flips through the devices as btn8000up
    ''' (code 1) and btn8000down (code 2) do; letting go stops it.
    ''' </summary>
    Private Sub btnUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUp.MouseDown
        iButtonPointer = 1
        TimerButtonRepeat.Enabled = True
    End Sub

    Private Sub btnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDown.MouseDown
        iButtonPointer = 2
        TimerButtonRepeat.Enabled = True
    End Sub

    Private Sub btnUpDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUp.MouseUp, btnDown.MouseUp
        TimerButtonRepeat.Enabled = False
    End Sub

    Private Sub btnUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Select the previous device."
    End Sub

    Private Sub btnDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Select the next device."
    End Sub

    Private Sub btnUpDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseLeave, btnDown.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ListBox_IP.SelectedIndex = ListBox_IP.Items.IndexOf(ListViewIP(ListView1.SelectedItems(0)))
        End If
    End Sub

    ''' <summary>Enter selects the device of the highlighted row, as a double-click does.</summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then ListView1_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Navigation stays locked while a device window is open, linked or mirrored; the windows'
    ''' FormClosing and the link/mirror boxes call UnLockNavigation.
    ''' </summary>
    Public Sub LockNavigation()
        btnUp.Enabled = False
        btnDown.Enabled = False
        btnZoneUp.Enabled = False
        btnZoneDown.Enabled = False
        btnRefreshNetwork.Enabled = False
        ComboBox1.Enabled = False
        ListView1.Enabled = False
        ' A linked zone keeps the System menu, whose EQ range items the link offers.
        NetworkToolStripMenuItem.Enabled = booLinked
        ViewToolStripMenuItem.Enabled = False
    End Sub

    Public Sub UnLockNavigation()
        ' Nothing is unlocked while the console is locked by a remote user (as EnableButtons).
        If booLockedByRemote = False Then
            btnUp.Enabled = True
            btnDown.Enabled = True
            btnZoneUp.Enabled = True
            btnZoneDown.Enabled = True
            btnRefreshNetwork.Enabled = True
            ComboBox1.Enabled = True
            ListView1.Enabled = True
            NetworkToolStripMenuItem.Enabled = True
            ViewToolStripMenuItem.Enabled = True
        End If
    End Sub
#End Region

#Region "Device windows"
    ''' <summary>
    ''' What every device window needs on opening; its FormClosing undoes it (UnLockNavigation,
    ''' btnHideMeters_Click, txtConDevInfo cleared, the big list restored).
    ''' </summary>
    Private Sub OpenDeviceWindow(ByVal sender As Object, ByVal e As EventArgs)
        txtConDevInfo.Text = "connected to: " & myfrmConfigDevice.lblIP.Text & "  " & DeviceMode
        LockNavigation()
        btnShowVU_Click(sender, e)
        ' The meters push the list down; it keeps the room left below them.
        GroupBoxDeviceList.Height = GroupBoxHome.Height - GroupBoxDeviceList.Top - 6
    End Sub

    Public Sub btnConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConnect.Click
        ' frmConfigDevice's editors act only while connected; its FormClosing clears the flag and
        ' shows the refresh button and the control group list again.
        booConnected = True
        btnRefreshNetwork.Visible = False
        ComboBox1.Visible = False
        OpenDeviceWindow(sender, e)
        myfrmConfigDevice.Show()
    End Sub

    Public Sub NewEQToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewEQToolStripMenuItem.Click, btnMaskingGen.Click, GroupBoxMask.Click
        OpenDeviceWindow(sender, e)
        myformMasking.Show()
        ' The window keeps its controls between showings, so it reads the selected device again.
        myformMasking.GetSoundmasking()
    End Sub

    Public Sub InputManagerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InputManagerToolStripMenuItem1.Click, btnInput.Click
        booInputActive = True
        ' Load sets the window up the first time; later showings set it up for the selected device.
        If booInputLoaded = True Then myformInputMgr.SetupInput()
        myformInputMgr.TimerInputMeter.Enabled = True
        OpenDeviceWindow(sender, e)
        myformInputMgr.Show()
    End Sub

    Public Sub OutputManagerToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OutputManagerToolStripMenuItem2.Click
        myformOutputMgr.TimerOutMeters.Enabled = True
        OpenDeviceWindow(sender, e)
        myformOutputMgr.Show()
    End Sub

    ''' <summary>The limiter window has its own meter and leaves navigation as it is.</summary>
    Private Sub InputLimitersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InputLimitersToolStripMenuItem1.Click
        booInputLimiterActive = True
        myformInputLimiter.TimerInCompMeter.Enabled = True
        myformInputLimiter.Show()
    End Sub

    Private Sub PoeLimitersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PoeLimitersToolStripMenuItem.Click
        booPoELimiterActive = True
        myformPoElimiter.TimerPoECompMeter.Enabled = True
        OpenDeviceWindow(sender, e)
        myformPoElimiter.Show()
        myformPoElimiter.GetPoECompressor8000()
    End Sub

    Private Sub InputFiltersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InputFiltersToolStripMenuItem1.Click
        frmInFilters.Show()
    End Sub

    ''' <summary>The buttons and meter panels route as the device window's buttons and the list's menu do.</summary>
    Private Sub btnOutput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOutput.Click, GroupBoxOut.Click
        ToolStripMenuItem18_Click(sender, e)
    End Sub

    Private Sub GroupBoxIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBoxIn.Click
        ToolStripInputs_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        ' System Setup's OK starts the schedule timers again.
        If booTimerMode = True Then
            TimerSchedules.Enabled = False
            txtTime.Text = "Timers PAUSED"
            txtTime.ForeColor = Color.Red
        End If
        frmNetSetup.Show()
    End Sub
#End Region

#Region "View options"
    Private Sub DisplayNetworkErrorsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DisplayNetworkErrorsToolStripMenuItem.Click
        booShowNetErrors = DisplayNetworkErrorsToolStripMenuItem.Checked
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub ShowModifiedStatusToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowModifiedStatusToolStripMenuItem.Click
        booShowModStatus = ShowModifiedStatusToolStripMenuItem.Checked
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub ToolStripShowSoftStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripShowSoftStart.Click
        booShowSoftStart = ToolStripShowSoftStart.Checked
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub ToolStripAE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripAE.Click
        booShowAE = ToolStripAE.Checked
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The scan reads the menu check and the demo list reads booShowFirmware. PutConfig would clear
    ''' booShowFirmware, so this choice is not saved.
    ''' </summary>
    Private Sub ShowVersionNumbersOnDeviceListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowVersionNumbersOnDeviceListToolStripMenuItem.Click
        booShowFirmware = ShowVersionNumbersOnDeviceListToolStripMenuItem.Checked
        btnRefreshNetwork_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The two orders are exclusive: IP order puts the address in the first column, location order
    ''' the location.
    ''' </summary>
    Private Sub OrderByIPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrderByIPToolStripMenuItem.Click
        booOrderByIP = True
        OrderByIPToolStripMenuItem.Checked = True
        OrderByLocationToolStripMenuItem.Checked = False
        ColumnHeader1.Text = "IP address"
        ColumnHeader2.Text = "location"
        ' The scan turns the location sort off only after it has listed the devices.
        ListView1.Sorting = SortOrder.None
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub OrderByLocationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrderByLocationToolStripMenuItem.Click
        booOrderByIP = False
        OrderByIPToolStripMenuItem.Checked = False
        OrderByLocationToolStripMenuItem.Checked = True
        ColumnHeader1.Text = "location"
        ColumnHeader2.Text = "IP address"
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The adjustment buttons show when the picture is clicked (PboxAtlanta_Click) while this is
    ''' checked; unchecking hides them at once.
    ''' </summary>
    Private Sub ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Click
        booShowButtons = ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Checked
        If booShowButtons = False Then
            btnAdjustAllMasking.Visible = False
            btnAdjustZone.Visible = False
            btnAdjustSpeaker.Visible = False
            btnAdjustLoudspeakerZone.Visible = False
        End If
        PutConfig()
    End Sub

    ''' <summary>
    ''' The big list takes the place of the meters and the adjustment buttons. It is called again by
    ''' the device windows' FormClosing, after the meters are hidden, while booBigList is set.
    ''' </summary>
    Public Sub BigDeviceListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BigDeviceListToolStripMenuItem.Click
        booBigList = BigDeviceListToolStripMenuItem.Checked
        If booBigList = True Then
            GroupBoxEasyButtons.Visible = False
            GroupBoxMask.Visible = False
            GroupBoxIn.Visible = False
            GroupBoxOut.Visible = False
            GroupBoxDeviceList.Top = 10
        Else
            MeterControl()
        End If
        GroupBoxDeviceList.Height = GroupBoxHome.Height - GroupBoxDeviceList.Top - 6
        PutConfig()
    End Sub

    ''' <summary>
    ''' The configuration file items work on the selected device and the listed devices; they stay
    ''' off in demo mode and while the output window has them off; the profile menus follow the
    ''' security level, as the profile buttons do.
    ''' </summary>
    Private Sub FileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileToolStripMenuItem.Click
        Dim booFiles As Boolean = (booDemoMode = False And booOutActive = False)
        LoadConfigurationFromFileToolStripMenuItem.Enabled = booFiles And booDeviceValid
        SaveConfigurationToFileToolStripMenuItem.Enabled = booFiles And booDeviceValid
        SaveSystemSettingsToDiskFileToolStripMenuItem.Enabled = booFiles
        RestoreSystemSettingsFromDiskFileToolStripMenuItem.Enabled = booFiles
        LoadPreset1ToolStripMenuItem.Enabled = iSecurityLevel >= 1
        ToolStripMenuItem7.Enabled = iSecurityLevel = 2
    End Sub

    Private Sub btnShowMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowMenu.Click
        MenuStrip1.Visible = True
        btnShowMenu.Visible = False
        btnHideMenu.Visible = True
    End Sub

    Private Sub btnHideMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHideMenu.Click
        MenuStrip1.Visible = False
        btnHideMenu.Visible = False
        btnShowMenu.Visible = True
    End Sub

    ''' <summary>The meter polls read RadioButton2 (network or analog outputs); the new choice shows at once.</summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If CType(sender, RadioButton).Checked = True And TimerMain1.Enabled = True Then TimerMain1_Tick(sender, e)
    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'create gradient across the form
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As Brush = New Drawing2D.LinearGradientBrush(r, Color.WhiteSmoke, Color.SlateGray, Drawing2D.LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(b, r)
        b.Dispose()
    End Sub
#End Region

#Region "Lock, demo mode, about"
    ''' <summary>
    ''' Locking drops to security level 0: the menu, the device windows and the adjustment buttons
    ''' are out of reach until a password is given.
    ''' </summary>
    Private Sub btnLock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLock.Click
        iSecurityLevel = 0
        btnHideMenu_Click(sender, e)
        TimerDisplay_Tick(sender, e)
        btnShowMenu.Enabled = False
        btnConnect.Enabled = False
        btnMaskingGen.Enabled = False
        btnInput.Enabled = False
        btnOutput.Enabled = False
        btnLock.Visible = False
        btnUnlock.Visible = True
        txtSecLevel.Text = "locked"
        ' The password field lies under txtDirty and txtSecLevel; it comes to the front while locked.
        txtKey.BringToFront()
    End Sub

    ''' <summary>
    ''' The password is typed into txtKey: the admin password (strPassword2) gives level 2, the user
    ''' password (strPassword1) level 1; EnableButtons gives back what the level allows.
    ''' </summary>
    Private Sub btnUnlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnlock.Click
        If txtKey.Text = strPassword2 Then
            SetAdminSecurity()
            txtSecLevel.Text = "admin"
        ElseIf txtKey.Text = strPassword1 Then
            SetUserSecurity()
            txtSecLevel.Text = "user"
        Else
            txtKey.Text = ""
            MsgBox("The password is not correct.", MsgBoxStyle.Exclamation, "Privacy Manager")
            Exit Sub
        End If
        txtKey.Text = ""
        txtKey.SendToBack()
        EnableButtons()
        btnUnlock.Visible = False
        btnLock.Visible = True
        btnLock.Enabled = True
    End Sub

    ''' <summary>
    ''' Demo mode lists the demo controllers of RefreshNetworkDEMO by zone; leaving it needs a
    ''' restart (ExitDemoModeToolStripMenuItem).
    ''' </summary>
    Private Sub DemoModeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DemoModeToolStripMenuItem.Click
        booDemoMode = True
        DemoModeToolStripMenuItem.Visible = False
        ExitDemoModeToolStripMenuItem.Visible = True
        txtMainDemo.Text = "The home screen displays all network devices, level adjustment buttons and Profile buttons."
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("All Controllers")
        ComboBox1.Items.Add("Zone 1")
        ComboBox1.Items.Add("Zone 2")
        ComboBox1.Items.Add("Zone 3")
        ComboBox1.Text = "All Controllers"
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Privacy Manager" & vbCr & "version " & My.Application.Info.Version.ToString(), MsgBoxStyle.Information, "About")
    End Sub
#End Region

#Region "Meters"
    ''' <summary>Polls the meters of the selected device by its model; the demo devices have none.</summary>
    Private Sub TimerMain1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerMain1.Tick
        If booDemoMode = True Then Exit Sub
        Select Case DeviceMode
            Case "DS8000 v1" : GetMeters8000v1()
            Case "DS8000 v2" : GetMeters8000v2()
            Case "DS8000 v3" : GetMeters8000v3()
            Case "DS8000 v4" : GetMeters8000v4()
            Case "DS3008 v1" : GetMeters3008v1()
            Case "DS3008 v2" : GetMeters3008v2()
            Case "DS3002 v1" : GetMeters3002v1()
            Case "DS3002 v2" : GetMeters3002v2()
        End Select
    End Sub

    ''' <summary>A meter reading (0 to 1023) as a bar width: 1024 would give 100.</summary>
    Public Function MeterVal(ByVal lvalue As Long) As Integer
        Return CInt(lvalue * 100 \ 1024)
    End Function

    ''' <summary>
    ''' A DS3002/DS3008 drives fewer bars than a DS8000, so every bar starts empty and the polls
    ''' fill those the model has.
    ''' </summary>
    Public Sub SetupMeters()
        For Each bar As PictureBox In New PictureBox() {VUMskA, VUMskB, VUMskC, VUMskD, vuOut1, VUout2, VUout3, VUout4, VUout5, VUout6, VUout7, VUout8, VUin1, VUin2, VUin3, VUin4, VUin5, VUin6, VUin7, VUin8}
            bar.Width = 0
        Next
    End Sub

    ''' <summary>Raised for each request that gets no response; counted in the status line.</summary>
    Private Sub Manager1_Error(ByVal sender As Object, ByVal e As System.IO.ErrorEventArgs) Handles Manager1.Error
        sysErrorCount = sysErrorCount + 1
        txtErrCount.Text = " " & sysErrorCount & " Errors"
    End Sub
#End Region

End Class
