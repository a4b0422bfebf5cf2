Imports GalmeVan

Public Class SetupTests
    ''' <summary>
    ''' Starts the main window first, since its Load reads the settings the setup form shows, then
    ''' returns the one default frmNetSetup instance; the form keeps whatever fields and tab an
    ''' earlier test left on it.
    ''' </summary>
    Private Shared Function Setup() As frmNetSetup
        StartedMain()
        Dim form As frmNetSetup = GalmeVan.My.MyProject.Forms.frmNetSetup
        If Not form.Visible Then form.Show()
        Return form
    End Function

    <Fact>
    Public Sub SavedAddressExceptionIsReadAtTheNextStartAndSkippedBySearch()
        Try
            Dim listed = OnUi(Function()
                                  Dim form = Setup()
                                  form.txtExceptions.Text = "11, 10"
                                  Raise(form.Button2, "Click")
                                  ' A hand-edited line that does not convert: the lines after it are still read.
                                  Dim ini = IO.Path.Combine(Application.StartupPath, "GalmeVan.ini")
                                  Dim lines = IO.File.ReadAllLines(ini)
                                  ' Index 8 is the ninth line of GalmeVan.ini; the asserts below
                                  ' show that the exception list saved by Button2 is still read
                                  ' back after it.
                                  lines(8) = "sometimes"
                                  IO.File.WriteAllLines(ini, lines)
                                  ' Both in-memory copies are emptied so that "11, 10" can only
                                  ' come back by GetConfig reading the file again.
                                  Module1.strExceptionIPs = ""
                                  ReDim Module1.IPExceptionArray(0)
                                  Module1.GetConfig()
                                  StartedMain().btnRefreshNetwork_Click(Nothing, EventArgs.Empty)
                                  Return StartedMain().ListBox_IP.Items.Cast(Of String).ToList()
                              End Function)
            Assert.Equal("11, 10", Module1.strExceptionIPs)
            Assert.DoesNotContain("127.0.0.10", listed)
            Assert.Contains("127.0.0.9", listed)
        Finally
            OnUi(Sub()
                     Dim form = Setup()
                     form.txtExceptions.Text = ""
                     Raise(form.Button2, "Click")
                     Module1.GetConfig()
                     StartedMain().btnRefreshNetwork_Click(Nothing, EventArgs.Empty)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SavedMaskingAndProfileSchedulesAreAppliedByTheScheduler()
        ' DS8000 v3 stand-in in timer zone 1; schedule 1 set to hold its full 6 dB attenuation now.
        ' Profile 1 (saved with the DS8000 v4 generator level below) scheduled for this minute.
        Const ip As String = "127.0.0.4"
        Const alcOid As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886"
        SnmpSet(ip, "1.3.6.1.4.1.2680.1.1.10.1.6.0", 1)
        SnmpSet(ip, alcOid, 536870912)
        ' Keeps the schedule's start and end on today's date. Before noon they fall at most at
        ' 2:59 and 3:59 PM; from noon on they start no earlier than 9:00 AM. For example, at 2:20
        ' PM this gives 11:20 AM to 12:20 PM.
        Dim hours As Integer = If(Now.Hour >= 12, -3, 2)
        Const levelOid As String = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"
        Dim file = IO.Path.Combine(Application.StartupPath, "maskingSchedules.dat")
        Dim original = IO.File.ReadAllText(file)
        Dim profiles = IO.Path.Combine(Application.StartupPath, "Profiles.dat")
        Dim originalProfiles = IO.File.ReadAllText(profiles)
        SnmpSet("127.0.0.5", levelOid, 8959729)
        ' The profile time is Now formatted to the minute, so after second 50 the test waits until
        ' just past the next minute. At :55 it sleeps 6 s and resumes at :01.
        If Now.Second > 50 Then Threading.Thread.Sleep((61 - Now.Second) * 1000)
        Try
            OnUi(Sub()
                     Dim main = StartedMain()
                     main.btnRefreshNetwork_Click(Nothing, EventArgs.Empty)
                     Raise(main.SavePreset1ToolStripMenuItem1, "Click")
                     SnmpSet("127.0.0.5", levelOid, 9490626)
                     Dim form = Setup()
                     form.TabControl1.SelectedIndex = 2
                     Raise(form.btnEditProfile, "Click")
                     form.cmbProfileTime.Text = Format(Now, "h:mm tt")
                     form.cmbProfileDay.Text = "Daily"
                     form.cmbProfileEnabled.Text = "True"
                     Raise(form.btnSaveProfile, "Click")
                     form.TabControl1.SelectedIndex = 1
                     Raise(form.btnEdit, "Click")
                     form.cmbDays.Text = "Daily"
                     form.cmbStartTime.Text = Format(Now.AddHours(hours), "h:mm tt")
                     form.cmbEndTime.Text = Format(Now.AddHours(hours + 1), "h:mm tt")
                     form.cmbAttenuation.Text = "6"
                     form.cmbDuration.Text = "10"
                     form.cmbAdvanced.Text = "No"
                     form.btnSave_Click(Nothing, EventArgs.Empty)
                     ' One Tick runs the scheduler now instead of waiting for its timer.
                     Raise(main.TimerSchedules, "Tick")
                 End Sub)
            ' The expected device value is column 1 of the first row among 1 to 77 whose column 2
            ' is -6; First throws if no row matches.
            Dim expected = Enumerable.Range(1, 77).Where(Function(i) Module1.GainControlValues(i, 2) = -6).Select(Function(i) Module1.GainControlValues(i, 1)).First()
            Assert.Equal("Daily", Module1.UserSchedules(1, 3))
            Assert.Equal(CStr(expected), SnmpGet(ip, alcOid))
            Assert.Equal("8959729", SnmpGet("127.0.0.5", levelOid))
        Finally
            ' Both files are written back and reloaded into the arrays, so later tests see the
            ' original schedules.
            IO.File.WriteAllText(file, original)
            IO.File.WriteAllText(profiles, originalProfiles)
            OnUi(Sub()
                     StartedMain().LoadSchedulesToArray()
                     StartedMain().LoadProfileSchedulesToArray()
                 End Sub)
            SnmpSet(ip, "1.3.6.1.4.1.2680.1.1.10.1.6.0", 0)
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedSchedulesOpenSaveAndLoadBack()
        Dim file = IO.Path.Combine(Application.StartupPath, "UserMaskingSchedules.dat")
        Dim original = IO.File.ReadAllText(file)
        Try
            Dim reloaded = OnUi(Function()
                                    Dim form = Setup()
                                    Raise(form.btnAdvanced, "Click")
                                    Dim advanced = Application.OpenForms.OfType(Of frmAdvancedSched)().Single()
                                    advanced.dgvSchedules.Rows(0).Cells(5).Value = "7"
                                    Raise(advanced.btnSave, "Click")
                                    Raise(advanced.btnClose, "Click")
                                    Raise(form.btnAdvanced, "Click")
                                    Dim value = advanced.dgvSchedules.Rows(0).Cells(5).Value
                                    Raise(advanced.btnClose, "Click")
                                    Return value
                                End Function)
            Assert.Equal("7", reloaded)
            Assert.StartsWith("1,Schedule 1,Monday,7:00 AM,7:00 AM,7,10,0", IO.File.ReadAllText(file))
        Finally
            IO.File.WriteAllText(file, original)
        End Try
    End Sub
End Class
