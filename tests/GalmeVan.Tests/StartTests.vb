Imports GalmeVan

Public Class StartTests
    ' The stand-ins of stubs/DeviceAgent/devices.txt; the settings search 127.0.0.2 to 127.0.0.12.
    Private ReadOnly standIns() As String = {"127.0.0.2", "127.0.0.3", "127.0.0.4", "127.0.0.5", "127.0.0.6", "127.0.0.7", "127.0.0.8", "127.0.0.9", "127.0.0.10"}

    <Fact>
    Public Sub StartListsTheStandInDevicesWithNameModelAndLocation()
        Dim rows = OnUi(Function()
                            Dim main = StartedMain()
                            Return main.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
                        End Function)
        Assert.Equal(standIns.Length, rows.Count)
        Assert.StartsWith("127.0.0.2|LOBBY-0001|DS8000|Lobby|", rows(0))
        Assert.StartsWith("127.0.0.7|CONF-00006|DS3008|Conference|", rows(5))
        Assert.Equal(New String() {"127.0.0.11", "127.0.0.12"}, Module1.SystemOfflineIPs.Skip(1).ToArray())
        Assert.Equal("Mon-Fri", Module1.UserSchedules(1, 3))
    End Sub

    <Fact>
    Public Sub RefreshListsTheDevicesAgainWithTheirNewValues()
        SnmpSet("127.0.0.4", "1.3.6.1.2.1.1.5.0", "Reception")
        Try
            Dim names = OnUi(Function()
                                 Dim main = StartedMain()
                                 main.btnRefreshNetwork_Click(main.btnRefreshNetwork, EventArgs.Empty)
                                 Return main.ListBox_IP.Items.Cast(Of String).ToList()
                             End Function)
            Assert.Equal(standIns, names)
            Assert.Equal("Reception", OnUi(Function() StartedMain().ListView1.Items(2).SubItems(3).Text))
        Finally
            SnmpSet("127.0.0.4", "1.3.6.1.2.1.1.5.0", "Offices")
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAControlGroupListsItsDevicesAndOffersTheGroupMenus()
        Try
            Dim listed = OnUi(Function()
                                  Dim main = StartedMain()
                                  ' Choosing the Hallway group and clicking the Network menu
                                  ' narrows the list to that group's three devices.
                                  main.ComboBox1.SelectedItem = "Control Group: Hallway"
                                  Raise(main.NetworkToolStripMenuItem, "Click")
                                  Return main.ListBox_IP.Items.Cast(Of String).ToList()
                              End Function)
            Assert.Equal(New String() {"127.0.0.8", "127.0.0.9", "127.0.0.10"}, listed)
            Assert.True(OnUi(Function() StartedMain().ToolStripBundle.Enabled))
        Finally
            OnUi(Sub() StartedMain().ComboBox1.SelectedItem = "All Controllers")
        End Try
        Assert.Equal(standIns.Length, OnUi(Function() StartedMain().ListBox_IP.Items.Count))
    End Sub
End Class
