Imports GalmeVan

Public Class MainWindowTests
    Private ReadOnly standIns() As String = {"127.0.0.2", "127.0.0.3", "127.0.0.4", "127.0.0.5", "127.0.0.6", "127.0.0.7", "127.0.0.8", "127.0.0.9", "127.0.0.10"}

    <Fact>
    Public Sub DeviceButtonsAreOfferedRightAfterTheStart()
        ' Only the start is driven here. The test host records the device buttons as the window
        ' comes up, so all six flags must already read True before any user action.
        OnUi(Function() StartedMain())
        Assert.Equal("True|True|True|True|True|True", TestHost.DeviceButtonsAtStart)
    End Sub

    <Fact>
    Public Sub SelectingEachDeviceShowsThatDevicesValues()
        Dim models() As String = {"DS8000 v1", "DS8000 v2", "DS8000 v3", "DS8000 v4", "DS3002 v1", "DS3008 v1", "DS3002 v2", "DS3008 v2", "DS3008 v3"}
        Dim seen = OnUi(Function()
                            Dim main = StartedMain()
                            Dim rows As New List(Of String)
                            ' Selecting row 0 first and then pressing btnDown once per device
                            ' walks the whole list. Each row is read before its click, so rows(i)
                            ' belongs to device i.
                            main.ListBox_IP.SelectedIndex = 0
                            For i As Integer = 1 To standIns.Length
                                ' Each row joins the module-wide globals that the selection sets
                                ' with the first column of the selected list row. A global that
                                ' lags behind the selection shows up as a mismatch in that row.
                                rows.Add(Module1.strIP & "|" & Module1.DeviceMode & "|" & Module1.strLocCode & "|" & main.ListView1.SelectedItems(0).Text)
                                main.btnDown.PerformClick()
                            Next
                            Return rows
                        End Function)
        For i As Integer = 0 To standIns.Length - 1
            Dim location As String = SnmpGet(standIns(i), "1.3.6.1.2.1.1.6.0").Substring(0, 10)
            Assert.Equal(standIns(i) & "|" & models(i) & "|" & location & "|" & standIns(i), seen(i))
        Next
    End Sub

    <Fact>
    Public Sub EditorsOpenOnTheSelectedDevice()
        Dim seen = OnUi(Function()
                            Dim main = StartedMain()
                            Dim rows As New List(Of String)
                            For Each i As Integer In {2, 5}
                                main.ListBox_IP.SelectedIndex = i
                                ' The menu handler is called directly, with main as sender, rather
                                ' than going through the menu.
                                main.InputManagerToolStripMenuItem1_Click(main, EventArgs.Empty)
                                rows.Add(Module1.booInputActive & "|" & main.myformInputMgr.Visible & "|" & main.myformInputMgr.cmbInputNo.Text & "|" & main.btnUp.Enabled & "|" & main.TimerMain1.Enabled)
                                main.myformInputMgr.Close()
                            Next
                            main.OutputManagerToolStripMenuItem2_Click(main, EventArgs.Empty)
                            rows.Add(main.myformOutputMgr.Visible & "|" & main.myformOutputMgr.TimerOutMeters.Enabled & "|" & main.txtConDevInfo.Text)
                            main.myformOutputMgr.Close()
                            ' Once the output manager is closed, btnUp is enabled again and
                            ' TimerMain1 is expected to be stopped.
                            rows.Add(main.btnUp.Enabled & "|" & main.TimerMain1.Enabled)
                            Return rows
                        End Function)
        Assert.Equal("True|True|Network 1|False|True", seen(0))
        Assert.Equal("True|True|Input 1|False|True", seen(1))
        Assert.Equal("True|True|connected to: 127.0.0.7  DS3008 v1", seen(2))
        Assert.Equal("True|False", seen(3))
    End Sub

    <Fact>
    Public Sub ConnectOpensTheDeviceConfigurationConnected()
        Dim seen = OnUi(Function()
                            Dim main = StartedMain()
                            main.ListBox_IP.SelectedIndex = 3
                            main.btnConnect.PerformClick()
                            ' Single() fails the test unless exactly one configuration window is
                            ' open, so no earlier test may leave one behind.
                            Dim config = Application.OpenForms.OfType(Of frmConfigDevice)().Single()
                            Dim opened As String = Module1.booConnected & "|" & config.Visible & "|" & config.Text & "|" & config.lblIP.Text & "|" & main.btnUp.Enabled
                            config.Close()
                            ' booConnected is True and btnUp disabled while the window is open,
                            ' and both return to False and True once it is closed.
                            Return opened & "|" & Module1.booConnected & "|" & main.btnUp.Enabled
                        End Function)
        Assert.Equal("True|True|DS8000 v4|127.0.0.5|False|False|True", seen)
    End Sub

    <Fact>
    Public Sub TheListsMenuOpensTheWindowsOfTheSelectedDevice()
        Dim seen = OnUi(Function()
                            Dim main = SelectDevice("127.0.0.4")
                            Dim rows As New List(Of String)
                            For Each item As String In {"ToolStripGenerators", "ToolStripInputs", "ToolStripOutputs", "ToolStripDeviceConfig"}
                                ' The visible forms are snapshotted before each click. The form
                                ' the click opens is then the first visible one missing from the
                                ' snapshot, and First throws if none appeared.
                                Dim shown = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
                                ' A right-click on the list opens its menu.
                                main.ListView1.ContextMenuStrip.Show(main.ListView1, New Drawing.Point(60, 40))
                                ' Items(item) looks the menu entry up by its control name, not by
                                ' its caption.
                                main.ListView1.ContextMenuStrip.Items(item).PerformClick()
                                Dim opened = Application.OpenForms.Cast(Of Form).First(Function(f) f.Visible AndAlso Not shown.Contains(f))
                                rows.Add(opened.GetType().Name & "|" & main.txtConDevInfo.Text)
                                opened.Close()
                            Next
                            Return rows
                        End Function)
        Assert.Equal({"frmMaskingEQ|connected to: 127.0.0.4  DS8000 v3", "frmInput|connected to: 127.0.0.4  DS8000 v3", "frmOutput|connected to: 127.0.0.4  DS8000 v3", "frmConfigDevice|connected to: 127.0.0.4  DS8000 v3"}, seen)
    End Sub

    <Fact>
    Public Sub OrderByLocationAndByIPChangeTheList()
        Dim firstColumns = OnUi(Function()
                                    Dim main = StartedMain()
                                    main.OrderByLocationToolStripMenuItem.PerformClick()
                                    Dim byLocation = main.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).ToList()
                                    main.OrderByIPToolStripMenuItem.PerformClick()
                                    Return {byLocation, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).ToList()}
                                End Function)
        Assert.Equal(New String() {"CONF-00005", "CONF-00006", "HALL-00007", "HALL-00008", "HALL-00009", "LOBBY-0001", "LOBBY-0002", "OFFICE-003", "OFFICE-004"}, firstColumns(0))
        Assert.Equal(standIns, firstColumns(1))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheAdminPasswordUnlocks()
        Dim locked = OnUi(Function()
                              Dim main = StartedMain()
                              main.btnLock.PerformClick()
                              ' The field the user clicks to type into is the password field.
                              Dim key = main.txtKey
                              ' The control found at the centre of txtKey must be txtKey itself.
                              ' Any control laid over the field would break this.
                              Assert.Same(key, main.GetChildAtPoint(New Drawing.Point(key.Left + key.Width \ 2, key.Top + key.Height \ 2)))
                              main.txtKey.Text = "wrong"
                              main.btnUnlock.PerformClick()
                              Return Module1.iSecurityLevel & "|" & main.btnConnect.Enabled & "|" & main.btnUnlock.Visible
                          End Function)
        Assert.Equal("0|False|True", locked)
        ' The test host collects dialog texts, and the refusal message is matched as a substring.
        Assert.Contains(TestHost.Dialogs, Function(d) d.Contains("The password is not correct."))
        Dim unlocked = OnUi(Function()
                                Dim main = StartedMain()
                                ' strPassword2 unlocks security level 2, which txtSecLevel shows
                                ' as "admin".
                                main.txtKey.Text = Module1.strPassword2
                                main.btnUnlock.PerformClick()
                                ' The menu is opened before btnLock's visibility is read.
                                main.btnShowMenu.PerformClick()
                                Return Module1.iSecurityLevel & "|" & main.btnConnect.Enabled & "|" & main.btnLock.Visible & "|" & main.txtSecLevel.Text
                            End Function)
        Assert.Equal("2|True|True|admin", unlocked)
    End Sub

    <Fact>
    Public Sub DemoModeListsTheDemoControllers()
        Dim seen As List(Of String)
        Try
            seen = OnUi(Function()
                            Dim main = StartedMain()
                            main.DemoModeToolStripMenuItem.PerformClick()
                            Dim rows = main.ListBox_IP.Items.Cast(Of String).ToList()
                            main.ListBox_IP.SelectedIndex = 0
                            rows.Add(main.txtStatusBar.Text & "|" & Module1.DeviceMode & "|" & main.ListView1.SelectedItems(0).Text)
                            Return rows
                        End Function)
        Finally
            OnUi(Sub()
                     Dim main = StartedMain()
                     Module1.booDemoMode = False
                     main.DemoModeToolStripMenuItem.Visible = True
                     main.ExitDemoModeToolStripMenuItem.Visible = False
                     main.btnRefreshNetwork_Click(main, EventArgs.Empty)
                 End Sub)
        End Try
        Assert.Equal(New String() {"192.168.100.5", "192.168.100.6", "192.168.100.7", "192.168.100.8", "192.168.100.9", "192.168.100.10", "192.168.100.11", "192.168.100.12", "device: 192.168.100.5|DS3008 v2|192.168.100.5"}, seen)
    End Sub

    <Fact>
    Public Sub MetersFollowTheLevelsSetOnTheStandIn()
        Const meter As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.250"   ' DS8000 v3 output 1
        Const inMeter As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.214"   ' and input 1
        Try
            Dim widths As New List(Of String)
            For Each level As Integer In {256, 768}
                SnmpSet("127.0.0.4", meter, level)
                SnmpSet("127.0.0.4", inMeter, level)
                OnUi(Sub()
                         SelectDevice("127.0.0.4")
                         StartedMain().btnShowVU.PerformClick()
                     End Sub)
                ' The pause gives the meters time to pick up the new levels before the widths are
                ' read.
                Threading.Thread.Sleep(1500)
                ' The input bar is seen on the screen, not hidden behind its black box.
                widths.Add(OnUi(Function()
                                    Dim main = StartedMain()
                                    ' A pixel two from the right end of the input bar, four down,
                                    ' is sampled from the screen. ARGB values are compared so that
                                    ' a named colour and an equal unnamed one still match.
                                    Dim shown = ScreenColor(main.VUin1, main.VUin1.Width - 2, 4).ToArgb() = Drawing.Color.Lime.ToArgb()
                                    ' The meters are hidden after each reading, so the next level
                                    ' starts from hidden meters.
                                    main.btnHideMeters_Click(main, EventArgs.Empty)
                                    Return main.vuOut1.Width & "|" & main.VUin1.Width & "|" & shown
                                End Function))
            Next
            Assert.Equal({"25|25|True", "75|75|True"}, widths)
        Finally
            ' Both meters are put back to 512 whatever the outcome.
            SnmpSet("127.0.0.4", meter, 512)
            SnmpSet("127.0.0.4", inMeter, 512)
        End Try
    End Sub

    <Fact>
    Public Sub RequestsWithoutResponseAreCounted()
        Dim counts = OnUi(Function()
                              Dim main = StartedMain()
                              ' The count is read on the UI thread, in the same call as the
                              ' refresh, so no other UI work runs between the two readings.
                              Dim before As Integer = Module1.sysErrorCount
                              main.btnRefreshNetwork_Click(main, EventArgs.Empty)
                              Return {before, Module1.sysErrorCount, main.txtErrCount.Text}
                          End Function)
        ' A network refresh must add at least two unanswered requests to the count.
        Assert.True(counts(1) >= counts(0) + 2)
        ' The counter label has a leading space, so a count of 7 reads " 7 Errors".
        Assert.Equal(" " & counts(1) & " Errors", counts(2))
    End Sub

    <Fact>
    Public Sub SystemSetupAndAboutOpen()
        Dim setupShown = OnUi(Function()
                                  Dim main = StartedMain()
                                  ' ToolStripMenuItem1 opens the network setup window, and the
                                  ' check uses the project's default frmNetSetup instance.
                                  main.ToolStripMenuItem1.PerformClick()
                                  Dim shown As Boolean = GalmeVan.My.MyProject.Forms.frmNetSetup.Visible
                                  GalmeVan.My.MyProject.Forms.frmNetSetup.Close()
                                  ' The About box is recorded by the test host and matched only on
                                  ' the start of its text.
                                  main.AboutToolStripMenuItem.PerformClick()
                                  Return shown
                              End Function)
        Assert.True(setupShown)
        Assert.Contains(TestHost.Dialogs, Function(d) d.StartsWith("About: Privacy Manager"))
    End Sub
End Class
