' Fills the controller list for demo mode from hard-coded values instead of reading them from
' devices. RefreshNetworkDEMO first sets the widths of the ListView1 columns from the booShow* and
' booOrderByIP flags. It then clears ListView1 and ListBox_IP and adds one row for each demo
' device whose zone matches ComboBox1.Text. For every row it adds, it writes the address into
' ListBox_IP and into the shared SystemDeviceIPs and strDeviceNames arrays at the same slot, so
' the arrays, the list box and the list view all hold the same devices in the same order. It ends
' by setting the status text and deciding which buttons and zone check boxes are enabled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Dart.Snmp
Imports System.Data.OleDb
Imports PACNFirm

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call rebuilds the display from scratch, so it can be run again after any display flag
    ''' or the ComboBox1 selection changes. Every row carries 18 cells, the item text plus 17
    ''' subitems, which match columns 0 to 17 whose widths are set below. A width of 0 keeps a
    ''' cell's value in the row but out of sight.
    ''' </summary>
    Private Sub RefreshNetworkDEMO()

        Dim strModel As String

        ' Model text shared by all seven zone controller rows; the broadcaster rows build their
        ' own model text.
        strModel = "DS8000"
        ' With booShowFirmware set, every controller shows "DS8000 v3" instead of "DS8000", and
        ' column 2 is widened from 60 to 70 under the same flag a few lines below.
        If booShowFirmware = True Then strModel = "DS8000 v3"

        ' Columns 0 and 1 swap content with the sort order: IP order puts the address in column 0
        ' and the name in column 1, and name order does the reverse. In both branches the address
        ' column gets 94 and the name column gets 70, so the address column is always the wider
        ' one.
        If booOrderByIP = True Then
            ListView1.Columns(0).Width = 94
            ListView1.Columns(1).Width = 70
        Else
            ListView1.Columns(0).Width = 70
            ListView1.Columns(1).Width = 94
        End If

        ' Column 4 holds the "x" placeholder of each row and is hidden on every refresh.
        ListView1.Columns(4).Width = 0 'animator
        If booShowSchedule = True Then
            ' Column 6 receives the second "0" of each row; it is 108 wide when booShowSchedule is
            ' set and hidden otherwise.
            ListView1.Columns(6).Width = 108 'schedule
        Else
            ListView1.Columns(6).Width = 0 'schedule
        End If
        If booShowModStatus = True Then
            ListView1.Columns(7).Width = 70 'mod status
        Else
            ListView1.Columns(7).Width = 0 'mod status
        End If
        ' Column 8 holds "unused" in every row and is always hidden, as are columns 13 to 16
        ' below, which hold "0" values. Column 12 is not touched in this method and keeps whatever
        ' width it already had.
        ListView1.Columns(8).Width = 0 '"videoOffset"
        ' Column 9 holds each row's note text and is the widest optional column, 200, when
        ' booShowNotes is set.
        If booShowNotes = True Then ListView1.Columns(9).Width = 200 Else ListView1.Columns(9).Width = 0
        If booShowFirmware = True Then ListView1.Columns(2).Width = 70 Else ListView1.Columns(2).Width = 60
        ' Column 11 is written by this line and again by the next one, which runs later, so its
        ' final width follows booShowSoftStart alone: 48 when that flag is set, else 0, whatever
        ' booShowBundleNos says. Only column 10 ends up following booShowBundleNos.
        If booShowBundleNos = True Then ListView1.Columns(10).Width = 38 : ListView1.Columns(11).Width = 34 Else ListView1.Columns(10).Width = 0 : ListView1.Columns(11).Width = 0
        If booShowSoftStart = True Then ListView1.Columns(11).Width = 48 Else ListView1.Columns(11).Width = 0
        ListView1.Columns(13).Width = 0  '"missedPackets")
        ListView1.Columns(14).Width = 0  '"version")
        ListView1.Columns(15).Width = 0  '"recoveredPackets")
        ListView1.Columns(16).Width = 0  '"release")
        ' Column 17 receives the last subitem of each row: "DS1356" for controllers and "n/a" for
        ' the broadcaster.
        If booShowAE = True Then ListView1.Columns(17).Width = 100 Else ListView1.Columns(17).Width = 0 '"Local")

        ' ReDim Preserve sets the upper bound to 10 (slots 0 to 10) and keeps existing values, so
        ' any slot this call does not assign keeps what an earlier call left there. For example,
        ' after "All Controllers" and then "Zone 3" in IP order, only slot 8 is rewritten and
        ' slots 1 to 7 still hold the earlier addresses. Slots above 10 are dropped, and slots 0,
        ' 9 and 10 are never written here.
        ReDim Preserve SystemDeviceIPs(10)
        ' Kept parallel to SystemDeviceIPs: each device writes its name into the same slot as its
        ' address.
        ReDim Preserve strDeviceNames(10)

        ' Both lists are cleared before anything is added, so repeated refreshes do not append
        ' duplicates. ListBox_IP then receives addresses in the same order as the ListView1 rows.
        ListBox_IP.Items.Clear()
        ListView1.Items.Clear()

        ' The slot each address takes in SystemDeviceIPs depends on the sort order. For example,
        ' the broadcaster is slot 1 here and slot 8 in name order, so a slot number does not
        ' identify a fixed device.
        If booOrderByIP = True Then
            ' The broadcaster appears only under "All Controllers". Filter text other than the
            ' four names tested in this method adds no rows at all, but both lists have still been
            ' cleared.
            If ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.5")
                SystemDeviceIPs(1) = "192.168.100.5"
                strDeviceNames(1) = "n/a"

                ' Every row in both branches gets image index 0; in IP order the item text is the
                ' address.
                Dim lstItem1 As New ListViewItem("192.168.100.5", 0)
                lstItem1.SubItems.Add("n/a")
                ' The broadcaster's model follows booShowFirmware like the controllers' model, but
                ' uses its own "DS3008" text.
                If booShowFirmware = True Then lstItem1.SubItems.Add("DS3008 v2") Else lstItem1.SubItems.Add("DS3008")
                lstItem1.SubItems.Add("n/a")
                lstItem1.SubItems.Add("x")
                lstItem1.SubItems.Add("0")
                lstItem1.SubItems.Add("0")
                lstItem1.SubItems.Add("No")
                lstItem1.SubItems.Add("unused")
                ' Column 9 carries this device's label as its note, while the controllers carry
                ' placeholder notes.
                lstItem1.SubItems.Add("System Broadcaster")
                ' The broadcaster reverses the controllers' pair of values: "2" in column 10 and
                ' "0" in column 11, where each controller has "0" and "2".
                lstItem1.SubItems.Add("2") 'bundleNO
                lstItem1.SubItems.Add("0") 'xmitNo
                lstItem1.SubItems.Add("0") 'audioencoder
                lstItem1.SubItems.Add("0") 'audioencoder
                lstItem1.SubItems.Add("0") 'audioencoder
                lstItem1.SubItems.Add("0") 'audioencoder
                lstItem1.SubItems.Add("0") 'audioencoder
                lstItem1.SubItems.Add("n/a") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem1})
            End If

            If ComboBox1.Text = "Zone 1" Or ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.6")
                SystemDeviceIPs(2) = "192.168.100.6"
                strDeviceNames(2) = "1.1"

                Dim lstItem2 As New ListViewItem("192.168.100.6", 0)
                lstItem2.SubItems.Add("1.1")
                lstItem2.SubItems.Add(strModel)
                lstItem2.SubItems.Add("Zone 1")
                lstItem2.SubItems.Add("x")
                lstItem2.SubItems.Add("0")
                lstItem2.SubItems.Add("0")
                ' Column 7 is the only cell that reads demo state: booDemoModified(2) decides Yes
                ' or No for 1.1, which sits in slot 2 in this order. Every other row, and 1.1 in
                ' name order, always shows "No".
                If booDemoModified(2) = True Then lstItem2.SubItems.Add("Yes") Else lstItem2.SubItems.Add("No")
                lstItem2.SubItems.Add("unused")
                ' Placeholder note text, visible only when booShowNotes widens column 9.
                lstItem2.SubItems.Add("no notes here")
                lstItem2.SubItems.Add("0") 'bundleNO
                lstItem2.SubItems.Add("2") 'xmitNo
                lstItem2.SubItems.Add("0") 'audioencoder
                lstItem2.SubItems.Add("0") 'audioencoder
                lstItem2.SubItems.Add("0") 'audioencoder
                lstItem2.SubItems.Add("0") 'audioencoder
                lstItem2.SubItems.Add("0") 'audioencoder
                lstItem2.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem2})

                ' Each following device repeats the same 18-cell pattern; only the address, name,
                ' slot and zone text differ.
                ListBox_IP.Items.Add("192.168.100.7")
                SystemDeviceIPs(3) = "192.168.100.7"
                strDeviceNames(3) = "1.2"

                Dim lstItem3 As New ListViewItem("192.168.100.7", 0)
                lstItem3.SubItems.Add("1.2")
                lstItem3.SubItems.Add(strModel)
                lstItem3.SubItems.Add("Zone 1")
                lstItem3.SubItems.Add("x")
                lstItem3.SubItems.Add("0")
                lstItem3.SubItems.Add("0")
                lstItem3.SubItems.Add("No")
                lstItem3.SubItems.Add("unused")
                lstItem3.SubItems.Add("no comment")
                lstItem3.SubItems.Add("0") 'bundleNO
                lstItem3.SubItems.Add("2") 'xmitNo
                lstItem3.SubItems.Add("0") 'audioencoder
                lstItem3.SubItems.Add("0") 'audioencoder
                lstItem3.SubItems.Add("0") 'audioencoder
                lstItem3.SubItems.Add("0") 'audioencoder
                lstItem3.SubItems.Add("0") 'audioencoder
                lstItem3.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem3})

                ListBox_IP.Items.Add("192.168.100.8")
                SystemDeviceIPs(4) = "192.168.100.8"
                strDeviceNames(4) = "1.3"

                Dim lstItem4 As New ListViewItem("192.168.100.8", 0)
                lstItem4.SubItems.Add("1.3")
                lstItem4.SubItems.Add(strModel)
                lstItem4.SubItems.Add("Zone 1")
                lstItem4.SubItems.Add("x")
                lstItem4.SubItems.Add("0")
                lstItem4.SubItems.Add("0")
                lstItem4.SubItems.Add("No")
                lstItem4.SubItems.Add("unused")
                lstItem4.SubItems.Add("no comment")
                lstItem4.SubItems.Add("0") 'bundleNO
                lstItem4.SubItems.Add("2") 'xmitNo
                lstItem4.SubItems.Add("0") 'audioencoder
                lstItem4.SubItems.Add("0") 'audioencoder
                lstItem4.SubItems.Add("0") 'audioencoder
                lstItem4.SubItems.Add("0") 'audioencoder
                lstItem4.SubItems.Add("0") 'audioencoder
                lstItem4.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem4})

                ListBox_IP.Items.Add("192.168.100.9")
                SystemDeviceIPs(5) = "192.168.100.9"
                strDeviceNames(5) = "1.4"

                Dim lstItem5 As New ListViewItem("192.168.100.9", 0)
                lstItem5.SubItems.Add("1.4")
                lstItem5.SubItems.Add(strModel)
                lstItem5.SubItems.Add("Zone 1")
                lstItem5.SubItems.Add("x")
                lstItem5.SubItems.Add("0")
                lstItem5.SubItems.Add("0")
                lstItem5.SubItems.Add("No")
                lstItem5.SubItems.Add("unused")
                lstItem5.SubItems.Add("no comment")
                lstItem5.SubItems.Add("0") 'bundleNO
                lstItem5.SubItems.Add("2") 'xmitNo
                lstItem5.SubItems.Add("0") 'audioencoder
                lstItem5.SubItems.Add("0") 'audioencoder
                lstItem5.SubItems.Add("0") 'audioencoder
                lstItem5.SubItems.Add("0") 'audioencoder
                lstItem5.SubItems.Add("0") 'audioencoder
                lstItem5.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem5})

            End If

            ' Zone 2 has two controllers, at .10 and .11, in slots 6 and 7 in IP order, so
            ' selecting "Zone 2" leaves ListView1 with two rows.
            If ComboBox1.Text = "Zone 2" Or ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.10")
                SystemDeviceIPs(6) = "192.168.100.10"
                strDeviceNames(6) = "2.1"

                Dim lstItem6 As New ListViewItem("192.168.100.10", 0)
                lstItem6.SubItems.Add("2.1")
                lstItem6.SubItems.Add(strModel)
                lstItem6.SubItems.Add("Zone 2")
                lstItem6.SubItems.Add("x")
                lstItem6.SubItems.Add("0")
                lstItem6.SubItems.Add("0")
                lstItem6.SubItems.Add("No")
                lstItem6.SubItems.Add("unused")
                lstItem6.SubItems.Add("no comment")
                lstItem6.SubItems.Add("0") 'bundleNO
                lstItem6.SubItems.Add("2") 'xmitNo
                lstItem6.SubItems.Add("0") 'audioencoder
                lstItem6.SubItems.Add("0") 'audioencoder
                lstItem6.SubItems.Add("0") 'audioencoder
                lstItem6.SubItems.Add("0") 'audioencoder
                lstItem6.SubItems.Add("0") 'audioencoder
                lstItem6.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem6})

                ListBox_IP.Items.Add("192.168.100.11")
                SystemDeviceIPs(7) = "192.168.100.11"
                strDeviceNames(7) = "2.2"

                Dim lstItem7 As New ListViewItem("192.168.100.11", 0)
                lstItem7.SubItems.Add("2.2")
                lstItem7.SubItems.Add(strModel)
                lstItem7.SubItems.Add("Zone 2")
                lstItem7.SubItems.Add("x")
                lstItem7.SubItems.Add("0")
                lstItem7.SubItems.Add("0")
                lstItem7.SubItems.Add("No")
                lstItem7.SubItems.Add("unused")
                lstItem7.SubItems.Add("no comment")
                lstItem7.SubItems.Add("0") 'bundleNO
                lstItem7.SubItems.Add("2") 'xmitNo
                lstItem7.SubItems.Add("0") 'audioencoder
                lstItem7.SubItems.Add("0") 'audioencoder
                lstItem7.SubItems.Add("0") 'audioencoder
                lstItem7.SubItems.Add("0") 'audioencoder
                lstItem7.SubItems.Add("0") 'audioencoder
                lstItem7.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem7})
            End If

            ' Zone 3 has a single controller, 3.1 at .12, in slot 8 in IP order; in name order the
            ' broadcaster takes that slot instead.
            If ComboBox1.Text = "Zone 3" Or ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.12")
                SystemDeviceIPs(8) = "192.168.100.12"
                strDeviceNames(8) = "3.1"

                Dim lstItem8 As New ListViewItem("192.168.100.12", 0)
                lstItem8.SubItems.Add("3.1")
                lstItem8.SubItems.Add(strModel)
                lstItem8.SubItems.Add("Zone 3")
                lstItem8.SubItems.Add("x")
                lstItem8.SubItems.Add("0")
                lstItem8.SubItems.Add("0")
                lstItem8.SubItems.Add("No")
                lstItem8.SubItems.Add("unused")
                lstItem8.SubItems.Add("no comment")
                lstItem8.SubItems.Add("0") 'bundleNO
                lstItem8.SubItems.Add("2") 'xmitNo
                lstItem8.SubItems.Add("0") 'audioencoder
                lstItem8.SubItems.Add("0") 'audioencoder
                lstItem8.SubItems.Add("0") 'audioencoder
                lstItem8.SubItems.Add("0") 'audioencoder
                lstItem8.SubItems.Add("0") 'audioencoder
                lstItem8.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem8})
            End If
        Else
            'order by device name
            If ComboBox1.Text = "Zone 1" Or ComboBox1.Text = "All Controllers" Then
                ' In name order the same seven controllers come first, each one slot lower than in
                ' IP order (1.1 is in slot 1 rather than 2), with the address moved to column 1.
                ListBox_IP.Items.Add("192.168.100.6")
                SystemDeviceIPs(1) = "192.168.100.6"
                strDeviceNames(1) = "1.1"

                ' The item text is now the device name, which goes in column 0, the narrower name
                ' column in this order.
                Dim lstItem12 As New ListViewItem("1.1", 0)
                lstItem12.SubItems.Add("192.168.100.6")
                lstItem12.SubItems.Add(strModel)
                lstItem12.SubItems.Add("Zone 1")
                lstItem12.SubItems.Add("x")
                lstItem12.SubItems.Add("0")
                lstItem12.SubItems.Add("0")
                lstItem12.SubItems.Add("No")
                lstItem12.SubItems.Add("unused")
                lstItem12.SubItems.Add("no comment")
                lstItem12.SubItems.Add("0") 'bundleNO
                lstItem12.SubItems.Add("2") 'xmitNo
                lstItem12.SubItems.Add("0") 'audioencoder
                lstItem12.SubItems.Add("0") 'audioencoder
                lstItem12.SubItems.Add("0") 'audioencoder
                lstItem12.SubItems.Add("0") 'audioencoder
                lstItem12.SubItems.Add("0") 'audioencoder
                lstItem12.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem12})

                ListBox_IP.Items.Add("192.168.100.7")
                SystemDeviceIPs(2) = "192.168.100.7"
                strDeviceNames(2) = "1.2"

                Dim lstItem13 As New ListViewItem("1.2", 0)
                lstItem13.SubItems.Add("192.168.100.7")
                lstItem13.SubItems.Add(strModel)
                lstItem13.SubItems.Add("Zone 1")
                lstItem13.SubItems.Add("x")
                lstItem13.SubItems.Add("0")
                lstItem13.SubItems.Add("0")
                lstItem13.SubItems.Add("No")
                lstItem13.SubItems.Add("unused")
                lstItem13.SubItems.Add("no comment")
                lstItem13.SubItems.Add("0") 'bundleNO
                lstItem13.SubItems.Add("2") 'xmitNo
                lstItem13.SubItems.Add("0") 'audioencoder
                lstItem13.SubItems.Add("0") 'audioencoder
                lstItem13.SubItems.Add("0") 'audioencoder
                lstItem13.SubItems.Add("0") 'audioencoder
                lstItem13.SubItems.Add("0") 'audioencoder
                lstItem13.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem13})

                ListBox_IP.Items.Add("192.168.100.8")
                SystemDeviceIPs(3) = "192.168.100.8"
                strDeviceNames(3) = "1.3"

                Dim lstItem14 As New ListViewItem("1.3", 0)
                lstItem14.SubItems.Add("192.168.100.8")
                lstItem14.SubItems.Add(strModel)
                lstItem14.SubItems.Add("Zone 1")
                lstItem14.SubItems.Add("x")
                lstItem14.SubItems.Add("0")
                lstItem14.SubItems.Add("0")
                lstItem14.SubItems.Add("No")
                lstItem14.SubItems.Add("unused")
                lstItem14.SubItems.Add("no comment")
                lstItem14.SubItems.Add("0") 'bundleNO
                lstItem14.SubItems.Add("2") 'xmitNo
                lstItem14.SubItems.Add("0") 'audioencoder
                lstItem14.SubItems.Add("0") 'audioencoder
                lstItem14.SubItems.Add("0") 'audioencoder
                lstItem14.SubItems.Add("0") 'audioencoder
                lstItem14.SubItems.Add("0") 'audioencoder
                lstItem14.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem14})

                ListBox_IP.Items.Add("192.168.100.9")
                SystemDeviceIPs(4) = "192.168.100.9"
                strDeviceNames(4) = "1.4"

                Dim lstItem15 As New ListViewItem("1.4", 0)
                lstItem15.SubItems.Add("192.168.100.9")
                lstItem15.SubItems.Add(strModel)
                lstItem15.SubItems.Add("Zone 1")
                lstItem15.SubItems.Add("x")
                lstItem15.SubItems.Add("0")
                lstItem15.SubItems.Add("0")
                lstItem15.SubItems.Add("No")
                lstItem15.SubItems.Add("unused")
                lstItem15.SubItems.Add("no comment")
                lstItem15.SubItems.Add("0") 'bundleNO
                lstItem15.SubItems.Add("2") 'xmitNo
                lstItem15.SubItems.Add("0") 'audioencoder
                lstItem15.SubItems.Add("0") 'audioencoder
                lstItem15.SubItems.Add("0") 'audioencoder
                lstItem15.SubItems.Add("0") 'audioencoder
                lstItem15.SubItems.Add("0") 'audioencoder
                lstItem15.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem15})

            End If

            ' Zone 2 occupies slots 5 and 6 in this order.
            If ComboBox1.Text = "Zone 2" Or ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.10")
                SystemDeviceIPs(5) = "192.168.100.10"
                strDeviceNames(5) = "2.1"

                Dim lstItem16 As New ListViewItem("2.1", 0)
                lstItem16.SubItems.Add("192.168.100.10")
                lstItem16.SubItems.Add(strModel)
                lstItem16.SubItems.Add("Zone 2")
                lstItem16.SubItems.Add("x")
                lstItem16.SubItems.Add("0")
                lstItem16.SubItems.Add("0")
                lstItem16.SubItems.Add("No")
                lstItem16.SubItems.Add("unused")
                lstItem16.SubItems.Add("no comment")
                lstItem16.SubItems.Add("0") 'bundleNO
                lstItem16.SubItems.Add("2") 'xmitNo
                lstItem16.SubItems.Add("0") 'audioencoder
                lstItem16.SubItems.Add("0") 'audioencoder
                lstItem16.SubItems.Add("0") 'audioencoder
                lstItem16.SubItems.Add("0") 'audioencoder
                lstItem16.SubItems.Add("0") 'audioencoder
                lstItem16.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem16})

                ListBox_IP.Items.Add("192.168.100.11")
                SystemDeviceIPs(6) = "192.168.100.11"
                strDeviceNames(6) = "2.2"

                Dim lstItem17 As New ListViewItem("2.2", 0)
                lstItem17.SubItems.Add("192.168.100.11")
                lstItem17.SubItems.Add(strModel)
                lstItem17.SubItems.Add("Zone 2")
                lstItem17.SubItems.Add("x")
                lstItem17.SubItems.Add("0")
                lstItem17.SubItems.Add("0")
                lstItem17.SubItems.Add("No")
                lstItem17.SubItems.Add("unused")
                lstItem17.SubItems.Add("no comment")
                lstItem17.SubItems.Add("0") 'bundleNO
                lstItem17.SubItems.Add("2") 'xmitNo
                lstItem17.SubItems.Add("0") 'audioencoder
                lstItem17.SubItems.Add("0") 'audioencoder
                lstItem17.SubItems.Add("0") 'audioencoder
                lstItem17.SubItems.Add("0") 'audioencoder
                lstItem17.SubItems.Add("0") 'audioencoder
                lstItem17.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem17})

            End If

            ' Zone 3 occupies slot 7 in this order, leaving slot 8 for the broadcaster.
            If ComboBox1.Text = "Zone 3" Or ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.12")
                SystemDeviceIPs(7) = "192.168.100.12"
                strDeviceNames(7) = "3.1"

                Dim lstItem18 As New ListViewItem("3.1", 0)
                lstItem18.SubItems.Add("192.168.100.12")
                lstItem18.SubItems.Add(strModel)
                lstItem18.SubItems.Add("Zone 3")
                lstItem18.SubItems.Add("x")
                lstItem18.SubItems.Add("0")
                lstItem18.SubItems.Add("0")
                lstItem18.SubItems.Add("No")
                lstItem18.SubItems.Add("unused")
                lstItem18.SubItems.Add("no comment")
                lstItem18.SubItems.Add("0") 'bundleNO
                lstItem18.SubItems.Add("2") 'xmitNo
                lstItem18.SubItems.Add("0") 'audioencoder
                lstItem18.SubItems.Add("0") 'audioencoder
                lstItem18.SubItems.Add("0") 'audioencoder
                lstItem18.SubItems.Add("0") 'audioencoder
                lstItem18.SubItems.Add("0") 'audioencoder
                lstItem18.SubItems.Add("DS1356") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem18})
            End If

            ' The broadcaster is added last here, so under "All Controllers" it is the final row
            ' and the final ListBox_IP entry, after 3.1.
            If ComboBox1.Text = "All Controllers" Then
                ListBox_IP.Items.Add("192.168.100.5")
                SystemDeviceIPs(8) = "192.168.100.5"
                strDeviceNames(8) = "n/a"

                ' The broadcaster's name cell reads "n/a", which becomes the item text in this
                ' order.
                Dim lstItem19 As New ListViewItem("n/a", 0)
                lstItem19.SubItems.Add("192.168.100.5")
                If booShowFirmware = True Then lstItem19.SubItems.Add("DS3008 v2") Else lstItem19.SubItems.Add("DS3008")
                lstItem19.SubItems.Add("n/a")
                lstItem19.SubItems.Add("x")
                lstItem19.SubItems.Add("0")
                lstItem19.SubItems.Add("0")
                lstItem19.SubItems.Add("No")
                lstItem19.SubItems.Add("unused")
                lstItem19.SubItems.Add("System Broadcaster")
                lstItem19.SubItems.Add("2") 'bundleNO
                lstItem19.SubItems.Add("0") 'xmitNo
                lstItem19.SubItems.Add("0") 'audioencoder
                lstItem19.SubItems.Add("0") 'audioencoder
                lstItem19.SubItems.Add("0") 'audioencoder
                lstItem19.SubItems.Add("0") 'audioencoder
                lstItem19.SubItems.Add("0") 'audioencoder
                lstItem19.SubItems.Add("n/a") 'Model
                ListView1.Items.AddRange(New ListViewItem() {lstItem19})
            End If
        End If

        ' The controls below are set the same way after every refresh, whatever the filter, even
        ' when no rows were added.
        txtStatusBar.Text = "demo mode"
        ' These buttons are enabled unconditionally, so a demo refresh leaves them usable even
        ' with an empty list.
        btnConnect.Enabled = True
        btnMaskingGen.Enabled = True
        btnInput.Enabled = True
        btnOutput.Enabled = True

        ' The zone check boxes are enabled only when the filter is not "All Controllers". Any
        ' other text enables them, including text that matched no zone.
        If ComboBox1.Text = "All Controllers" Then
            chkLinkZone.Enabled = False
            chkMirror.Enabled = False
        Else
            chkLinkZone.Enabled = True
            chkMirror.Enabled = True
        End If
    End Sub


End Class
