Imports GalmeVan

' The device configuration window (frmConfigDevice) with its frmSet dialog, and the loudspeaker
' zones of the main window, run from the started program against the device stand-ins.
Public Class ConfigDeviceTests
    Private Const Location As String = "1.3.6.1.2.1.1.6.0"

    ''' <summary>
    ''' Selects the device in the main list and connects to it as btnConnect does; returns the
    ''' configuration window it shows. Call inside OnUi.
    ''' </summary>
    Private Shared Function Connect(ByVal ip As String) As frmConfigDevice
        Dim main = SelectDevice(ip)
        main.btnConnect_Click(main.btnConnect, EventArgs.Empty)
        ' Single fails if no configuration window, or more than one, is visible, so every test
        ' must close the window it opened; Close asserts that it did.
        Return Application.OpenForms.OfType(Of frmConfigDevice)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Closes the configuration window. Its closing disables the main window's Lock button, which
    ''' the main window's tests use, so that is put back as it was.
    ''' </summary>
    Private Shared Sub Close(ByVal config As frmConfigDevice, ByVal closing As Action)
        ' Read before the closing action, because that action disables the button.
        Dim lockEnabled As Boolean = StartedMain().btnLock.Enabled
        closing()
        ' When the action is Save, this also proves that saving closes the window.
        Assert.False(config.Visible)
        StartedMain().btnLock.Enabled = lockEnabled
    End Sub

    ''' <summary>Raises a control's or menu item's event as the user's action does.</summary>

    ''' <summary>
    ''' Double-clicks a label of the configuration window of the device; the frmSet it opens is
    ''' answered by the given action once it shows (OnUi, told None, leaves it open for that).
    ''' Returns the label's text afterwards.
    ''' </summary>
    Private Shared Function Edit(ByVal ip As String, ByVal label As String, ByVal answer As Action(Of frmSet)) As String
        Return OnUi(Function()
                        Dim config = Connect(ip)
                        Dim target = config.Controls.Find(label, True).Single()
                        Assert.True(target.Enabled)
                        ' The timer is started before the double-click and disposed after it, and
                        ' its ticks run on the UI thread while the dialog shows; stopping at the
                        ' first tick that finds a visible frmSet runs the answer only once.
                        Dim watch As New System.Windows.Forms.Timer With {.Interval = 50}
                        AddHandler watch.Tick, Sub()
                                                   Dim dialog = Application.OpenForms.OfType(Of frmSet)().FirstOrDefault(Function(f) f.Visible)
                                                   If dialog Is Nothing Then Return
                                                   watch.Stop()
                                                   answer(dialog)
                                               End Sub
                        watch.Start()
                        Raise(target, "DoubleClick")
                        watch.Dispose()
                        ' Read after the dialog has closed but before the window closes, so it is
                        ' the label as the edit left it.
                        Dim text = target.Text
                        Close(config, AddressOf config.Close)
                        Return text
                    End Function, DialogResult.None)
    End Function

    ''' <summary>
    ''' Text OIDs keep a fixed-width head: "Room 4" is 6 characters, so 4 spaces pad it to 10 before
    ''' the zone digits, and "Open plan north" (15) takes 21 spaces to reach 36 before the mute-hold
    ''' digits.
    ''' </summary>
    <Theory>
    <InlineData("127.0.0.4", "lblContact", "1.3.6.1.2.1.1.4.0", "Open plan north", "Open plan north                     053053053053053053053053")>
    <InlineData("127.0.0.4", "lblName", "1.3.6.1.2.1.1.5.0", "Reception", "Reception")>
    <InlineData("127.0.0.4", "lblLocation", Location, "Room 4", "Room 4    010010011011012012013013")>
    <InlineData("127.0.0.9", "lblBundleOUT", "1.3.6.1.4.1.2680.1.1.7.1.1.2.1", "12", "12")>
    <InlineData("127.0.0.9", "lblBundleIN", "1.3.6.1.4.1.2680.1.1.6.1.1.2.1", "13", "13")>
    <InlineData("127.0.0.4", "lblScheduleID", "1.3.6.1.4.1.2680.1.1.10.1.6.0", "3", "3")>
    <InlineData("127.0.0.4", "lblMoveInSchedule", "1.3.6.1.4.1.2680.1.1.10.1.1.0", "1", "1")>
    Public Sub EachEditorSetsItsValueOnTheDevice(ByVal ip As String, ByVal label As String, ByVal oid As String, ByVal entry As String, ByVal expected As String)
        Dim original As String = SnmpGet(ip, oid)
        Try
            Dim text = Edit(ip, label, Sub(d)
                                           d.txtValue.Text = entry
                                           d.btnOK.PerformClick()
                                       End Sub)
            Assert.Equal(expected, SnmpGet(ip, oid))
            ' Trimmed because the label may show the padded device value rather than the bare
            ' entry.
            Assert.Equal(entry, text.Trim())
        Finally
            ' OIDs under 1.3.6.1.2.1.1. are stored as octet strings, so they are restored as text;
            ' the others hold integers, so CInt restores the right type.
            SnmpSet(ip, oid, If(oid.StartsWith("1.3.6.1.2.1.1."), CObj(original), CInt(original)))
        End Try
    End Sub

    <Fact>
    Public Sub AnEmptyEntryBlanksTheNotesAndIsRefusedForANumber()
        Dim notes As String = SnmpGet("127.0.0.4", "1.3.6.1.2.1.1.4.0")
        Dim schedule As String = SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0")
        Try
            Dim text = Edit("127.0.0.4", "lblContact", Sub(d)
                                                           d.txtValue.Text = ""
                                                           d.btnOK.PerformClick()
                                                       End Sub)
            ' An empty entry becomes 36 spaces, and everything from character 37 on, the mute-hold
            ' digits, stays as it was.
            Assert.Equal(Space(36) & Mid(notes, 37), SnmpGet("127.0.0.4", "1.3.6.1.2.1.1.4.0"))
            Assert.Equal("", text.Trim())

            Dim stayedOpen As Boolean
            ' OK on an empty number leaves the dialog open, so Cancel must close it, or the modal
            ' double-click would not return.
            text = Edit("127.0.0.4", "lblScheduleID", Sub(d)
                                                          d.txtValue.Text = ""
                                                          d.btnOK.PerformClick()
                                                          stayedOpen = d.Visible
                                                          d.btnCancel.PerformClick()
                                                      End Sub)
            Assert.True(stayedOpen)
            Assert.Equal(schedule, SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0"))
            Assert.Equal(schedule, text)
        Finally
            ' Only the notes are restored, because the checks above show the schedule did not
            ' change.
            SnmpSet("127.0.0.4", "1.3.6.1.2.1.1.4.0", notes)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesTheChannelOfADS8000v4AndClosesTheWindow()
        Const Channel As String = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"
        Try
            OnUi(Sub()
                     Dim config = Connect("127.0.0.5")
                     config.cbChannel.Text = "3"
                     ' Save is passed as the closing action, so Close checks that Save shuts the
                     ' window.
                     Close(config, AddressOf config.btnSave.PerformClick)
                 End Sub)
            Assert.False(Module1.booConnected)
            Assert.Equal("3", SnmpGet("127.0.0.5", Channel))
        Finally
            SnmpSet("127.0.0.5", Channel, 1)
        End Try
    End Sub

    <Fact>
    Public Sub ALoudspeakerZoneIsAssignedToAControlGroupListedAndRemoved()
        Dim before() As String = {SnmpGet("127.0.0.4", Location), SnmpGet("127.0.0.5", Location), SnmpGet("127.0.0.2", Location)}
        Try
            OnUi(Sub()
                     Dim main = StartedMain()
                     Module1.booVirtualZones = True ' the zones option of System Setup
                     main.ComboBox1.Text = "Control Group: Offices"
                     main.btnRefreshNetwork_Click(main.btnRefreshNetwork, EventArgs.Empty)
                     ' The menu's Click is raised before the item is checked, in the same way as
                     ' opening the menu.
                     Raise(main.NetworkToolStripMenuItem, "Click")
                     Assert.True(main.mnuAddControlGoupToLoudSpeakerZone.Enabled)
                     Raise(main.mnuAddControlGoupToLoudSpeakerZone, "Click")
                     Dim zones = Application.OpenForms.OfType(Of frmSpeakerZones)().Single()
                     zones.cbVZ1.SelectedItem = "05"
                     zones.cbVZ1_A.SelectedItem = "B"
                     zones.btnOK.PerformClick()
                 End Sub)
            Assert.Contains("Control Group: Offices added to loudspeaker zone 05B.", String.Join("|", Dialogs))
            ' Zone "05" plus suffix "B" gives "05B", written eight times (24 characters) after the
            ' 10-character location code.
            Assert.Equal("OFFICE-003" & "05B05B05B05B05B05B05B05B", SnmpGet("127.0.0.4", Location))
            Assert.Equal("OFFICE-004" & "05B05B05B05B05B05B05B05B", SnmpGet("127.0.0.5", Location))
            Assert.Equal(before(2), SnmpGet("127.0.0.2", Location))

            Dim listed = OnUi(Function()
                                  Dim main = StartedMain()
                                  ' Row 2, column 4 of the list shows the zone assignment, and the
                                  ' combo box gains a matching entry.
                                  Return main.ListView1.Items(2).SubItems(4).Text & "|" & String.Join("|", main.ComboBox1.Items.Cast(Of String))
                              End Function)
            Assert.StartsWith("All Loudspeakers assigned to Loudspeaker Zone 05B|", listed)
            Assert.Contains("|Loudspeaker Zone: 05B", listed)

            OnUi(Sub()
                     Dim main = StartedMain()
                     main.ComboBox1.SelectedItem = "Loudspeaker Zone: 05B"
                     Raise(main.NetworkToolStripMenuItem, "Click")
                     Assert.True(main.mnuClearLoudspeakerZone.Enabled)
                     Raise(main.mnuClearLoudspeakerZone, "Click")
                 End Sub)
            ' Clearing the zone replaces all 24 zone characters with spaces and keeps the location
            ' code.
            Assert.Equal("OFFICE-003" & Space(24), SnmpGet("127.0.0.4", Location))
            Assert.Equal("OFFICE-004" & Space(24), SnmpGet("127.0.0.5", Location))
            Assert.DoesNotContain("Loudspeaker Zone: 05B", OnUi(Function() StartedMain().ComboBox1.Items.Cast(Of String).ToList()))
        Finally
            ' The option, both changed locations and the "All Controllers" list are put back, so
            ' the main window's tests start from the same view.
            Module1.booVirtualZones = False
            SnmpSet("127.0.0.4", Location, before(0))
            SnmpSet("127.0.0.5", Location, before(1))
            OnUi(Sub()
                     Dim main = StartedMain()
                     main.ComboBox1.Text = "All Controllers"
                     main.btnRefreshNetwork_Click(main.btnRefreshNetwork, EventArgs.Empty)
                 End Sub)
        End Try
    End Sub
End Class
