Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Net.IPAddress
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Media
Imports Microsoft.Win32

Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Refresh System Network "


    ' ***************************************************
    ' Refresh the network using SNMP
    ' ***************************************************
    Private Sub RefreshNetworkFixed1()

        If booLoudspeakerZonesOnly Then
            VZRefreshNetworkFixed1()
            Exit Sub
        End If

        ' "Loudspeaker Zone" is exactly 16 characters. Combo items added at the end of this sub as
        ' "Loudspeaker Zone: name" therefore send the next refresh to VZRefreshNetworkFixed1.
        If VB.Mid(ComboBox1.Text, 1, 16) = "Loudspeaker Zone" Then
            VZRefreshNetworkFixed1()
            Exit Sub
        End If


        ' Slot 0 is never filled and values start at index 1, so at most 15 variables fit. A 16th
        ' would index past the end, and the Catch would count the device as offline.
        Dim tmpIPValues(15) As String
        Dim strDeviceType As String = ""
        Dim tmpProfileText As String
        Dim tmploopI As Integer
        Dim tmpIP_base As String
        Dim tmpIP_start As Integer
        Dim tmpIP_First As Integer
        Dim tmpIP_End As Integer
        Dim tmpDeviceName As String
        Dim strMaskingGenerator As String
        Dim strTempSerialNo As String
        Dim strServerName As String
        Dim strZoneLabel As String

        Dim strLoudspeakerZone As String
        Dim strLSZExt As String
        Dim strLastModBy As String
        Dim strLastMod As String
        Dim strModified As String
        Dim StrTimerZoneNumber As String
        Dim strALC As String
        Dim strSoftStartZone As String
        Dim intProfileNumber As Integer
        Dim strTriggerValue As String
        Dim strTimerValue As String
        Dim intUpTime As Long
        Dim intZoneNumber As Integer
        Dim strDS130 As String
        Dim strDeviceLocationName As String

        strLSZExt = ""
        strZoneLabel = ""
        strLoudspeakerZone = ""
        ReDim SystemOfflineIPs(0) ' Reset array to single item
        tmpProfileText = ComboBox1.Text
        SystemOfflineCount = 0
        Cursor = Cursors.WaitCursor

        tmpDeviceName = ""
        ListBox_IP.Items.Clear()
        ListView1.Items.Clear()
        ListView1.Refresh()

        strModified = ""
        strTempSerialNo = ""
        strLastMod = ""
        strServerName = ""
        strDeviceLocationName = ""
        strLastModBy = ""
        strMaskingGenerator = ""
        StrTimerZoneNumber = ""
        strALC = ""
        strSoftStartZone = ""
        tmpIPValues(9) = "0"
        strTriggerValue = CStr(0)
        intProfileNumber = 0
        strTimerValue = ""
        intUpTime = 0
        intZoneNumber = 0
        strDS130 = ""
        boo8000sFound = False

        ' ************************************************************************
        ' Dart.Snmp variables
        ' ************************************************************************
        Dim strResponse As Dart.Snmp.ResponseMessage
        Dim OIDVariable As Dart.Snmp.Variable
        Dim strResponseValue As String
        Dim LS1 As ListViewItem
        Dim LS2 As ListViewItem
        Dim LS3 As ListViewItem
        Dim LS4 As ListViewItem
        Dim LS5 As ListViewItem
        Dim LS6 As ListViewItem

        ' ************************************************************************
        ' Clear the system zone names (using for renaming control groups)
        ' ************************************************************************
        For tmploopI = 0 To 500
            ' SystemZoneNames needs at least 501 elements for this loop.
            SystemZoneNames(tmploopI) = ""
        Next

        ' mCtr, ZoneCtr and UZoneCtr are 1-based. Each is incremented before its first use as an
        ' index.
        mCtr = 0
        ZoneCtr = 0
        UZoneCtr = 0
        ComboBox1.Items.Clear()
        ' Add "All Controllers" to the combo box
        ComboBox1.Items.Add("All Controllers")
        ' ****************************************************
        ' Get the base and starting octets of the network
        ' ****************************************************
        tmpIP_start = InStrRev(strStartingIP, ".", -1, CompareMethod.Text)
        ' Only the last octet of each address is parsed. The end octet is read at the start
        ' address's last-dot position, so both addresses must share the same first three octets
        ' written with the same number of characters. For example, with the last dot at character
        ' 10, characters 11 onward of each string give the first and last octets.
        tmpIP_First = CInt(Mid(strStartingIP, tmpIP_start + 1))
        tmpIP_start = InStrRev(strStartingIP, ".", -1, CompareMethod.Text)
        tmpIP_End = CInt(Mid(strEndingIP, tmpIP_start + 1))

        ' The base keeps the trailing dot, so the loop only appends the octet number.
        tmpIP_base = VB.Mid(strStartingIP, 1, tmpIP_start)

        ' ****************************************************
        ' Loop through the possible IP addresses of the network
        ' ****************************************************
        ListBox_IP.Refresh()
        ' The range is inclusive. If the first octet is greater than the last, nothing is scanned,
        ' and both counts end at zero.
        For loopI = tmpIP_First To tmpIP_End
            ' Stopping leaves at once. Sorting, the status text, the monitor tables, restoring
            ' ComboBox1.Text and the Loudspeaker Zone items are all skipped.
            If booStopNetworkSeacrh Then
                Exit Sub
            End If
            ' Str puts a leading space before positive numbers, so Trim is needed to build a valid
            ' address.
            tmpIP = tmpIP_base & Trim(Str(loopI))
            txtStatusBar.ForeColor = Color.Red
            txtStatusBar.Text = "Search:" & tmpIP
            txtStatusBar.Refresh()
            mySplashScreen.txtStartInfo.Text = "Locating network devices: " & tmpIP
            ' Excepted addresses still show in the status bar but are neither queried nor counted
            ' offline.
            If booIsExceptedIP(loopI) = True Then
                Continue For
            End If

            ' Any exception in this block counts the address as offline. That includes a timeout,
            ' and also a responding device whose value fails CInt, CLng or Hex below. Rows and
            ' array entries already added for the address stay in place.
            Try
                Dim snmpSlave As ManagerSlave
                Dim message2 As GetMessage

                snmpSlave = New ManagerSlave(Manager1)

                message2 = New GetMessage()
                message2.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysName))
                message2.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysDescr))
                message2.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysLocation))
                ' The order of these Variables.Add calls fixes the tmpIPValues index each value
                ' lands in, starting at 1: sysName 1, sysDescr 2, sysLocation 3, then the custom
                ' OIDs 4 and 5, sysContact 6, the next three custom OIDs 7 to 9, the next two 10
                ' and 11, sysUpTime 12, then 13 and 14. The reads below go by index, so inserting
                ' or moving a variable shifts every later field.
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1")) 'dsCurrentActuatingLoadLevelOrLoudspeakerZone=1.3.6.1.4.1.2680.1.1.7.1.1.2.1
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1")) 'dsCurrentDeviceButtonStatus=1.3.6.1.4.1.2680.1.1.6.1.1.2.1
                message2.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysContact))
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0")) 'dsTimerZoneNumber=1.3.6.1.4.1.2680.1.1.10.1.2.0
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0")) 'dsTimerActuatingLoadLevelOrLoudspeakerZone-dsProfileLoudspeakerZone=1.3.6.1.4.1.2680.1.1.10.1.6.0
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.1.0")) 'dsTime=1.3.6.1.4.1.2680.1.1.10.1.1.0
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.3.4.0")) 'LastModified
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.3.3.0")) 'Modified
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.2.1.1.3.0")) 'MIB-II - the time since the network management portion of the system was last re-initialized
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.4.4.0")) 'dsSerialNumber
                message2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0")) 'dsTimerType

                strResponse = snmpSlave.GetResponse(message2, tmpIP)
                If strResponse.ErrorStatus = ErrorStatus.NoError Then
                    ' Starting at 1 so that the first value is at index 1
                    tmploopI = 1
                    For Each OIDVariable In strResponse.Variables
                        strResponseValue = OIDVariable.Value.ToString
                        tmpIPValues(tmploopI) = strResponseValue
                        tmploopI += 1
                    Next OIDVariable

                    tmpDeviceName = tmpIPValues(1)

                    ' If the string is greater than the zone name length variable,
                    ' set this string to the zone name length
                    If VB.Len(tmpDeviceName) > ZoneNameLength Then
                        ' This width only grows during a scan, so it ends as the longest sysName
                        ' seen.
                        ZoneNameLength = VB.Len(tmpDeviceName)
                    End If

                    ' Tacking just the server name
                    strServerName = GetShortDeviceName(tmpIPValues(2))

                    ' Take just the serial number from the string
                    strTempSerialNo = VB.Mid(tmpIPValues(3), 1, 10)

                    If booVirtualZones Then ' If the volume control is loaded, we want to get the unit being controlled
                        ' sysLocation carries the 10-character serial number followed by the
                        ' loudspeaker zone text. This text is read in 3-character fields, one per
                        ' zone: zone 1 is characters 1 to 3 and zone 8 is characters 22 to 24. Mid
                        ' returns "" past the end, so a short string gives blank fields.
                        strLSZExt = VB.Mid(tmpIPValues(3), 11)
                        strZoneLabel = strLSZExt
                        If VB.Len(Trim(strZoneLabel)) = 0 Then
                            ' This is an exact match, while the device-type test below compares
                            ' only the first six characters.
                            If strServerName = "DS3008" Or strServerName = "DS3002" Then
                                strLoudspeakerZone = "n/a"
                            Else
                                strLoudspeakerZone = "No Loudspeakers assigned to Loudspeaker Zones"
                            End If
                        Else
                            ' Check to see if we have all the loudspeaker zones assigned to one zone
                            If VS8000All(strZoneLabel) Then
                                strLoudspeakerZone = "All Loudspeakers assigned to Loudspeaker Zone " & VB.Mid(strLSZExt, 1, 3)
                                FillVirtualZones(strZoneLabel, tmpIP)
                            Else
                                strLoudspeakerZone = "1) " & VB.Mid(strLSZExt, 1, 3) & "  2) " & VB.Mid(strLSZExt, 4, 3) & "  3) " & VB.Mid(strLSZExt, 7, 3) & _
                                                    "  4) " & VB.Mid(strLSZExt, 10, 3) & "  5) " & VB.Mid(strLSZExt, 13, 3) & "  6) " & VB.Mid(strLSZExt, 16, 3) & _
                                                    "  7) " & VB.Mid(strLSZExt, 19, 3) & "  8) " & VB.Mid(strLSZExt, 22, 3)
                                FillVirtualZones(strZoneLabel, tmpIP)
                            End If
                        End If
                    End If

                    ' These fields are read by position in the reply (index 4, 5, and 6 below).
                    ' The variable names here do not decide which OID fills them.
                    strLastModBy = tmpIPValues(4)
                    strMaskingGenerator = tmpIPValues(5)

                    ' Tack of just the device name
                    strDeviceLocationName = VB.Mid(tmpIPValues(6), 1, 36)

                    strModified = tmpIPValues(7)

                    StrTimerZoneNumber = tmpIPValues(8)

                    strALC = Get_ALC_level(tmpIP)
                    ' A level of "-100" sets booMuted. This loop never sets it back to False.
                    If strALC = "-100" Then
                        booMuted = True
                    End If

                    strSoftStartZone = tmpIPValues(9)

                    intProfileNumber = CInt(tmpIPValues(10))
                    ' Hex converts the numeric text first, so "255" becomes "FF". Non-numeric text
                    ' throws and the device is counted offline.
                    strTriggerValue = Hex(tmpIPValues(11))
                    ' sysUpTime is in hundredths of a second. For example, 8640000 / 100 = 86400
                    ' seconds, which the next lines format as "1:0:0:0". CLng rounds a half to the
                    ' nearest even number.
                    intUpTime = CLng(CDbl(tmpIPValues(12)) / 100)
                    Dim objTimeSpan As TimeSpan = TimeSpan.FromSeconds(intUpTime)
                    Dim strDays As String = objTimeSpan.Days.ToString()
                    Dim strHours As String = objTimeSpan.Hours.ToString()
                    Dim strMinutes As String = objTimeSpan.Minutes.ToString()
                    Dim strSeconds As String = objTimeSpan.Seconds.ToString()
                    ' Parts are not zero-padded, so the text reads days:hours:minutes:seconds with
                    ' 1 or 2 digits each.
                    strTimerValue = (strDays & ":" & strHours & ":" & strMinutes & ":" & strSeconds)
                    intZoneNumber = CInt(tmpIPValues(13))
                    ' The first character is dropped before the device-type test.
                    strDS130 = VB.Mid(tmpIPValues(14), 2)

                    ' Determine the type of device
                    If VB.Mid(strServerName, 1, 6) = "DS3002" Or VB.Mid(strServerName, 1, 6) = "DS3008" Then
                        ' DS3002 and DS3008 units are n/a. Otherwise all "1" means Active Emitter,
                        ' both digits means Mixed, and all "0" means DS1356.
                        strDeviceType = "n/a"
                    ElseIf InStr(strDS130, "1", CompareMethod.Text) > 0 And InStr(strDS130, "0", CompareMethod.Text) = 0 Then
                        strDeviceType = "Active Emitter"
                    ElseIf InStr(strDS130, "1", CompareMethod.Text) > 0 And InStr(strDS130, "0", CompareMethod.Text) > 0 Then
                        strDeviceType = "Mixed"
                    ElseIf InStr(strDS130, "1", CompareMethod.Text) = 0 And InStr(strDS130, "0", CompareMethod.Text) > 0 Then
                        strDeviceType = "DS1356"
                    Else
                        strDeviceType = ""
                    End If

                    ZoneCtr = ZoneCtr + 1

                    tmpZoneNames(ZoneCtr) = tmpDeviceName
                    ' Boolean value
                    Dim boochk As Boolean = False

                    ' Loop through the zones and check for a match
                    For LoscCtr = 1 To 500
                        ' SystemZoneNames was cleared to "" at the start, so an empty device name
                        ' always matches a cleared slot and never becomes a control group. The
                        ' lookup scans only slots 1 to 500.
                        If tmpZoneNames(ZoneCtr) = SystemZoneNames(LoscCtr) Then
                            boochk = True
                            Exit For
                        End If
                    Next LoscCtr

                    ' If boochk is still false then increment the value U zone ctr
                    If boochk = False AndAlso (tmpZoneNames(ZoneCtr) <> "n/a" And tmpZoneNames(ZoneCtr) <> "0") Then
                        ' UZoneCtr counts distinct names and ZoneCtr counts every responding
                        ' device. The names "n/a" and "0" never become a control group.
                        UZoneCtr = UZoneCtr + 1
                        ' The "Control Group: " prefix is 15 characters long. The filter on a
                        ' selected group reads the name back with Mid(ComboBox1.Text, 16), so the
                        ' prefix and that start position must change together.
                        SystemZoneNames(UZoneCtr) = tmpZoneNames(ZoneCtr) 'Add it to the systemzone the display the number of zone in the list

                        ' Add it to the combobox
                        ComboBox1.Items.Add("Control Group: " & SystemZoneNames(UZoneCtr))

                    End If
                Else
                    Manager1.Close()
                    Continue For
                End If

                ' ************************************************************************************
                ' Update Displays
                ' ************************************************************************************
                txtZoneCount.Text = " zones: " & UZoneCtr
                ' See if 8000's where found on the network
                If InStr(strServerName, "DS8000", CompareMethod.Text) > 0 Then
                    boo8000sFound = True
                End If


                ' Does the server have the latest firmware installed
                If ShowVersionNumbersOnDeviceListToolStripMenuItem.Checked Then
                    ' This replaces strServerName after the DS8000 check above but before the
                    ' 8000s-only filter and the grid columns. With version numbers shown, the
                    ' filter and the Type array test the GetDeviceType text, not the sysDescr
                    ' name.
                    strServerName = GetDeviceType(tmpIP)
                End If

                ' Get IO levels if monitor data is enabled - may not work on all servers.
                If booEnableMonitorData Then
                    ' Recording monitor data
                    Get_IO_Levels(tmpIP)
                End If

                ' Change the column how on the display
                If booBigFont = True Then
                    BigColumns()
                Else
                    LittleColumns()
                End If

                ' Only the "All Controllers" path appends to the SystemDevice* arrays. A selected
                ' control group only adds rows whose sysName equals the text after the
                ' 15-character prefix, so the arrays stay as the last full scan left them.
                If ComboBox1.Text = "All Controllers" Then

                    SystemDeviceCount = 0

                    If boo8000sOnly Then ' See if the only type of devices shown are 8000's?

                        ' Check if it is a 8000
                        If InStr(strServerName, "DS8000", CompareMethod.Text) > 0 Then
                            ' When sorting by IP address
                            If booOrderByIP Then
                                ' Add the IP address
                                ListBox_IP.Items.Add(tmpIP)

                                ' With IP ordering, the address is the first column and the serial
                                ' number the second; otherwise the two swap.
                                LS1 = New ListViewItem(tmpIP, 0)


                                LS1.SubItems.Add(strTempSerialNo)
                                LS1.SubItems.Add(strServerName)
                                LS1.SubItems.Add(tmpDeviceName)
                                LS1.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                                LS1.SubItems.Add(StrTimerZoneNumber)
                                LS1.SubItems.Add(strALC & " dB")
                                ' Check to see if the system is marked as modified
                                If strModified = "1" Then
                                    ' strModified is rewritten to Yes or No here and is read again
                                    ' further down, so the conversion must stay before the array
                                    ' step.
                                    strModified = "Yes"
                                Else
                                    strModified = "No"
                                End If
                                LS1.SubItems.Add(strModified)

                                LS1.SubItems.Add(strLastMod)
                                LS1.SubItems.Add(strDeviceLocationName)
                                LS1.SubItems.Add(strLastModBy)
                                LS1.SubItems.Add(strMaskingGenerator)
                                LS1.SubItems.Add(strSoftStartZone)
                                LS1.SubItems.Add(CStr(intProfileNumber))
                                LS1.SubItems.Add(strTriggerValue)
                                LS1.SubItems.Add(strTimerValue)
                                LS1.SubItems.Add(CStr(intZoneNumber))
                                LS1.SubItems.Add(strDeviceType)
                                ListView1.Items.AddRange(New ListViewItem() {LS1})
                            Else

                                ' Add the IP address to the list box
                                ListBox_IP.Items.Add(tmpIP)

                                LS2 = New ListViewItem(strTempSerialNo, 0)

                                LS2.SubItems.Add(tmpIP)
                                LS2.SubItems.Add(strServerName)
                                LS2.SubItems.Add(tmpDeviceName)
                                LS2.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                                LS2.SubItems.Add(StrTimerZoneNumber)
                                LS2.SubItems.Add(strALC & " dB")
                                ' Check to see if the system is marked as modified
                                If strModified = "1" Then
                                    strModified = "Yes"
                                Else
                                    strModified = "No"
                                End If
                                LS2.SubItems.Add(strModified)

                                LS2.SubItems.Add(strLastMod)
                                LS2.SubItems.Add(strDeviceLocationName)
                                LS2.SubItems.Add(strLastModBy)
                                LS2.SubItems.Add(strMaskingGenerator)
                                LS2.SubItems.Add(strSoftStartZone)
                                LS2.SubItems.Add(CStr(intProfileNumber))
                                LS2.SubItems.Add(strTriggerValue)
                                LS2.SubItems.Add(strTimerValue)
                                LS2.SubItems.Add(CStr(intZoneNumber))
                                LS2.SubItems.Add(strDeviceType)
                                ListView1.Items.AddRange(New ListViewItem() {LS2})
                            End If
                            ' Increment the counter
                            mCtr = mCtr + 1
                            ' Add the IP address to the array
                            ReDim Preserve SystemDeviceIPs(mCtr)
                            ' Each array is resized to exactly mCtr before it is written, so all
                            ' of them stay aligned on one index per listed device, with slot 0
                            ' unused. Because mCtr restarts at 0 each scan, this also drops
                            ' entries left from a longer previous scan.
                            SystemDeviceIPs(mCtr) = tmpIP
                            ' Add the device name to the array
                            ReDim Preserve strDeviceNames(mCtr)
                            strDeviceNames(mCtr) = strTempSerialNo
                            ' Add the zone name to the array
                            ReDim Preserve SystemDeviceZone(mCtr)
                            SystemDeviceZone(mCtr) = tmpDeviceName
                            ' Add the server name to the array
                            ReDim Preserve SystemDeviceType(mCtr)
                            SystemDeviceType(mCtr) = strServerName
                            ' Add the level to the array
                            ReDim Preserve TimerCurrentLevels(mCtr)
                            TimerCurrentLevels(mCtr) = strALC
                            ReDim Preserve SystemTimerZones(mCtr)
                            SystemTimerZones(mCtr) = CStr(StrTimerZoneNumber)
                            ReDim Preserve SystemSoftStartZone(mCtr)
                            SystemSoftStartZone(mCtr) = strSoftStartZone
                            ReDim Preserve SystemDeviceLastMod(mCtr)
                            SystemDeviceLastMod(mCtr) = strLastMod
                            ReDim Preserve SystemDeviceModified(mCtr)
                            ' This test relies on the grid code above having already turned "1"
                            ' into "Yes". Moving that step below here would store 0 for every
                            ' device.
                            If strModified = "Yes" Then
                                SystemDeviceModified(mCtr) = CStr(1)
                            Else
                                SystemDeviceModified(mCtr) = CStr(0)
                            End If

                            ' *************************************************************************
                            ' Monitor Data
                            ' Setup the monitor data variables so we can save them
                            ' *************************************************************************

                            If booEnableMonitorData Then
                                ReDim Preserve SystemDeviceOnline(mCtr) ' for online column
                                SystemDeviceOnline(mCtr) = 1
                                ReDim Preserve SystemDeviceOut1(mCtr) ' for output 1 column
                                ' tmpIOLevel is filled by Get_IO_Levels earlier in this iteration.
                                ' Indices 1 to 8 are outputs 1 to 8, 9 is input 7, and 10 is input
                                ' 8.
                                SystemDeviceOut1(mCtr) = tmpIOLevel(1)
                                ReDim Preserve SystemDeviceOut2(mCtr) ' for output 2 column
                                SystemDeviceOut2(mCtr) = tmpIOLevel(2)
                                ReDim Preserve SystemDeviceOut3(mCtr) ' for output 3 column
                                SystemDeviceOut3(mCtr) = tmpIOLevel(3)
                                ReDim Preserve SystemDeviceOut4(mCtr) ' for output 4 column
                                SystemDeviceOut4(mCtr) = tmpIOLevel(4)
                                ReDim Preserve SystemDeviceOut5(mCtr) ' for output 5 column
                                SystemDeviceOut5(mCtr) = tmpIOLevel(5)
                                ReDim Preserve SystemDeviceOut6(mCtr) ' for output 6 column
                                SystemDeviceOut6(mCtr) = tmpIOLevel(6)
                                ReDim Preserve SystemDeviceOut7(mCtr) ' for output 7 column
                                SystemDeviceOut7(mCtr) = tmpIOLevel(7)
                                ReDim Preserve SystemDeviceOut8(mCtr) ' for output 8 column
                                SystemDeviceOut8(mCtr) = tmpIOLevel(8)
                                ReDim Preserve SystemDeviceIn7(mCtr) ' for input 7 column
                                SystemDeviceIn7(mCtr) = tmpIOLevel(9)
                                ReDim Preserve SystemDeviceIn8(mCtr) ' for input 8 column
                                SystemDeviceIn8(mCtr) = tmpIOLevel(10)
                            End If
                        End If
                    Else ' Display all other devices besides 8000's
                        ' When sorting by IP address
                        If booOrderByIP Then
                            ' Add the IP address
                            ListBox_IP.Items.Add(tmpIP)

                            LS3 = New ListViewItem(tmpIP, 0)


                            LS3.SubItems.Add(strTempSerialNo)
                            LS3.SubItems.Add(strServerName)
                            LS3.SubItems.Add(tmpDeviceName)
                            LS3.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                            LS3.SubItems.Add(StrTimerZoneNumber)
                            LS3.SubItems.Add(strALC & " dB")
                            ' Check to see if the system is marked as modified
                            If strModified = "1" Then
                                strModified = "Yes"
                            Else
                                strModified = "No"
                            End If
                            LS3.SubItems.Add(strModified)

                            LS3.SubItems.Add(strLastMod)
                            LS3.SubItems.Add(strDeviceLocationName)
                            LS3.SubItems.Add(strLastModBy)
                            LS3.SubItems.Add(strMaskingGenerator)
                            LS3.SubItems.Add(strSoftStartZone)
                            LS3.SubItems.Add(CStr(intProfileNumber))
                            LS3.SubItems.Add(strTriggerValue)
                            LS3.SubItems.Add(strTimerValue)
                            LS3.SubItems.Add(CStr(intZoneNumber))
                            LS3.SubItems.Add(strDeviceType)
                            ListView1.Items.AddRange(New ListViewItem() {LS3})
                        Else

                            ' Add the IP address to the list box
                            ListBox_IP.Items.Add(tmpIP)

                            LS4 = New ListViewItem(strTempSerialNo, 0)

                            LS4.SubItems.Add(tmpIP)
                            LS4.SubItems.Add(strServerName)
                            LS4.SubItems.Add(tmpDeviceName)
                            LS4.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                            LS4.SubItems.Add(StrTimerZoneNumber)
                            LS4.SubItems.Add(strALC & " dB")
                            ' Check to see if the system is marked as modified
                            If strModified = "1" Then
                                strModified = "Yes"
                            Else
                                strModified = "No"
                            End If
                            LS4.SubItems.Add(strModified)

                            LS4.SubItems.Add(strLastMod)
                            LS4.SubItems.Add(strDeviceLocationName)
                            LS4.SubItems.Add(strLastModBy)
                            LS4.SubItems.Add(strMaskingGenerator)
                            LS4.SubItems.Add(strSoftStartZone)
                            LS4.SubItems.Add(CStr(intProfileNumber))
                            LS4.SubItems.Add(strTriggerValue)
                            LS4.SubItems.Add(strTimerValue)
                            LS4.SubItems.Add(CStr(intZoneNumber))
                            LS4.SubItems.Add(strDeviceType)
                            ListView1.Items.AddRange(New ListViewItem() {LS4})
                        End If
                        ' Increment the counter
                        mCtr = mCtr + 1
                        ' Add the IP address to the array
                        ReDim Preserve SystemDeviceIPs(mCtr)
                        SystemDeviceIPs(mCtr) = tmpIP
                        ' Add the device name to the array
                        ReDim Preserve strDeviceNames(mCtr)
                        strDeviceNames(mCtr) = strTempSerialNo
                        ' Add the zone name to the array
                        ReDim Preserve SystemDeviceZone(mCtr)
                        SystemDeviceZone(mCtr) = tmpDeviceName
                        ' Add the server name to the array
                        ReDim Preserve SystemDeviceType(mCtr)
                        SystemDeviceType(mCtr) = strServerName
                        ' Add the audio levels to the array
                        ReDim Preserve TimerCurrentLevels(mCtr)
                        TimerCurrentLevels(mCtr) = strALC
                        ' Add the Timer/Zones to the array
                        ReDim Preserve SystemTimerZones(mCtr)
                        SystemTimerZones(mCtr) = CStr(StrTimerZoneNumber)
                        ' Add the SoftStart Zone to the array
                        ReDim Preserve SystemSoftStartZone(mCtr)
                        SystemSoftStartZone(mCtr) = strSoftStartZone
                        ' Add the last modify to the array
                        ReDim Preserve SystemDeviceLastMod(mCtr)
                        SystemDeviceLastMod(mCtr) = strLastMod
                        ' Add the modified variable if the control group is changed to the array
                        ReDim Preserve SystemDeviceModified(mCtr)
                        If strModified = "Yes" Then
                            SystemDeviceModified(mCtr) = CStr(1)
                        Else
                            SystemDeviceModified(mCtr) = CStr(0)
                        End If


                        ' *************************************************************************
                        ' Monitor Data
                        ' Setup the monitor data variables so we can save them
                        ' *************************************************************************

                        If booEnableMonitorData Then
                            ReDim Preserve SystemDeviceOnline(mCtr) ' for online column
                            SystemDeviceOnline(mCtr) = 1
                            ReDim Preserve SystemDeviceOut1(mCtr) ' for output 1 column
                            SystemDeviceOut1(mCtr) = tmpIOLevel(1)
                            ReDim Preserve SystemDeviceOut2(mCtr) ' for output 2 column
                            SystemDeviceOut2(mCtr) = tmpIOLevel(2)
                            ReDim Preserve SystemDeviceOut3(mCtr) ' for output 3 column
                            SystemDeviceOut3(mCtr) = tmpIOLevel(3)
                            ReDim Preserve SystemDeviceOut4(mCtr) ' for output 4 column
                            SystemDeviceOut4(mCtr) = tmpIOLevel(4)
                            ReDim Preserve SystemDeviceOut5(mCtr) ' for output 5 column
                            SystemDeviceOut5(mCtr) = tmpIOLevel(5)
                            ReDim Preserve SystemDeviceOut6(mCtr) ' for output 6 column
                            SystemDeviceOut6(mCtr) = tmpIOLevel(6)
                            ReDim Preserve SystemDeviceOut7(mCtr) ' for output 7 column
                            SystemDeviceOut7(mCtr) = tmpIOLevel(7)
                            ReDim Preserve SystemDeviceOut8(mCtr) ' for output 8 column
                            SystemDeviceOut8(mCtr) = tmpIOLevel(8)
                            ReDim Preserve SystemDeviceIn7(mCtr) ' for input 7 column
                            SystemDeviceIn7(mCtr) = tmpIOLevel(9)
                            ReDim Preserve SystemDeviceIn8(mCtr) ' for input 8 column
                            SystemDeviceIn8(mCtr) = tmpIOLevel(10)
                        End If
                    End If

                ElseIf tmpDeviceName = VB.Mid(ComboBox1.Text, 16) Then
                    'Add the IP address 
                    If booOrderByIP Then
                        ' Add the IP address
                        ListBox_IP.Items.Add(tmpIP)

                        LS5 = New ListViewItem(tmpIP, 0)


                        LS5.SubItems.Add(strTempSerialNo)
                        LS5.SubItems.Add(strServerName)
                        LS5.SubItems.Add(tmpDeviceName)
                        LS5.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                        LS5.SubItems.Add(StrTimerZoneNumber)
                        LS5.SubItems.Add(strALC & " dB")
                        ' Check to see if the system is marked as modified
                        If strModified = "1" Then
                            strModified = "Yes"
                        Else
                            strModified = "No"
                        End If
                        LS5.SubItems.Add(strModified)

                        LS5.SubItems.Add(strLastMod)
                        LS5.SubItems.Add(strDeviceLocationName)
                        LS5.SubItems.Add(strLastModBy)
                        LS5.SubItems.Add(strMaskingGenerator)
                        LS5.SubItems.Add(strSoftStartZone)
                        LS5.SubItems.Add(CStr(intProfileNumber))
                        LS5.SubItems.Add(strTriggerValue)
                        LS5.SubItems.Add(strTimerValue)
                        LS5.SubItems.Add(CStr(intZoneNumber))
                        LS5.SubItems.Add(strDeviceType)
                        ListView1.Items.AddRange(New ListViewItem() {LS5})
                    Else

                        ' Add the IP address to the list box
                        ListBox_IP.Items.Add(tmpIP)

                        LS6 = New ListViewItem(strTempSerialNo, 0)

                        LS6.SubItems.Add(tmpIP)
                        LS6.SubItems.Add(strServerName)
                        LS6.SubItems.Add(tmpDeviceName)
                        LS6.SubItems.Add(strLoudspeakerZone) ' See "DS3008" and its LSZ values
                        LS6.SubItems.Add(StrTimerZoneNumber)
                        LS6.SubItems.Add(strALC & " dB")
                        ' Check to see if the system is marked as modified
                        If strModified = "1" Then
                            strModified = "Yes"
                        Else
                            strModified = "No"
                        End If
                        LS6.SubItems.Add(strModified)

                        LS6.SubItems.Add(strLastMod)
                        LS6.SubItems.Add(strDeviceLocationName)
                        LS6.SubItems.Add(strLastModBy)
                        LS6.SubItems.Add(strMaskingGenerator)
                        LS6.SubItems.Add(strSoftStartZone)
                        LS6.SubItems.Add(CStr(intProfileNumber))
                        LS6.SubItems.Add(strTriggerValue)
                        LS6.SubItems.Add(strTimerValue)
                        LS6.SubItems.Add(CStr(intZoneNumber))
                        LS6.SubItems.Add(strDeviceType)
                        ListView1.Items.AddRange(New ListViewItem() {LS6})
                    End If

                End If
                ListBox_IP.Refresh()

                ' ***************************************************************************
                ' Fix amount of devices
                ' ***************************************************************************

                ' If the value is "All Controllers" then post device numbers needs to be fixed
                If ComboBox1.Text = "All Controllers" Then
                    ' Update the number of devices in this zone
                    txtQty.Text = " devices: " & ListBox_IP.Items.Count
                    ' The device count comes from ListBox_IP, which gets one entry per listed row
                    ' in every mode.
                    SystemDeviceCount = ListBox_IP.Items.Count
                End If

                ' Enable/disable the group buttons
                If ListBox_IP.Items.Count > 0 Then
                    ' Group buttons are enabled only for more than one device with no remote lock.
                    ' This branch never disables them.
                    If ListBox_IP.Items.Count > 1 Then
                        If GrpAdjustAll.Text = "" Then
                            If booLockedByRemote = False Then
                                btnUp.Enabled = True
                                btnDown.Enabled = True
                            End If
                            ' If they security level is set to 2(super user),
                            ' then turn enable the 4 buttons
                            If iSecurityLevel = 2 Then
                                If booLockedByRemote = False Then
                                    btnConnect.Enabled = True
                                    btnMaskingGen.Enabled = True
                                    btnInput.Enabled = True
                                    btnOutput.Enabled = True
                                End If
                            End If
                        End If
                    End If
                    ' Selection returns to the first address each time a device is added.
                    ListBox_IP.SelectedIndex = 0
                    ListView1.Focus()

                    ' If the IP address is empty then there is no controller from the command line

                    If Trim(strIP) <> "" Then
                        ' strIP holds a controller passed on the command line; meters and the
                        ' record pointer start only when it is set.
                        If booShowMeters Then
                            TimerMain1.Enabled = True
                        End If
                        iRecPointer = 1
                    End If

                Else

                    ' Disable the group buttons
                    btnUp.Enabled = False
                    btnDown.Enabled = False
                    btnConnect.Enabled = False
                    btnMaskingGen.Enabled = False
                    btnInput.Enabled = False
                    btnOutput.Enabled = False

                End If

                ' Manager1 is closed after every address, and the next iteration builds a new
                ' ManagerSlave on it. An exception skips this close.
                Manager1.Close()


            Catch ex As Exception
                ' Offline Count
                ' Count how many servers are offline
                SystemOfflineCount = SystemOfflineCount + 1
                ' Add it to this array for logging/re-scan later
                ReDim Preserve SystemOfflineIPs(SystemOfflineCount)
                ' SystemOfflineIPs was reset to a single slot, so offline entries use indices 1 to
                ' SystemOfflineCount, and slot 0 stays unused.
                SystemOfflineIPs(SystemOfflineCount) = tmpIP
            End Try


            ' This lets a stop click set booStopNetworkSeacrh, which is checked at the top of the
            ' next iteration.
            Application.DoEvents() 'allow after each ip ping to caputre the click.

        Next loopI

        ' ***************************************************
        ' If you want to search also a second range of IP addresses
        ' run the following script
        ' ***************************************************
        If booUseSecondIPRange Then
            ' With a second range, the sorting, status and monitor-table steps in the Else branch
            ' are not run here.
            RefreshNetworkFixed2()
        Else
            ' If you are not sorting by IP address the sort the columns
            If booOrderByIP = False Then
                ' ListView sorting uses the first column. Without IP ordering that is the serial
                ' number. With IP ordering, no sort keeps scan order, so octet 9 is not placed
                ' after 10 by text order.
                ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
            Else
                ListView1.Sorting = System.Windows.Forms.SortOrder.None
            End If
            'Check to see if there are any offline servers
            If SystemOfflineCount > 0 Then
                txtStatusBar.Text = " Network Status  offline:" & SystemOfflineCount
                txtStatusBar.ForeColor = Color.Red
                txtStatusBar.Refresh()
            Else
                txtStatusBar.Text = " Network Status 100%"
                txtStatusBar.ForeColor = Color.Green
                txtStatusBar.Refresh()
            End If
            ' ******************************************************************************************
            ' Update the Monitor Table - Storing the monitor data for todays report
            ' ******************************************************************************************
            If booEnableMonitorData Then

                ' Update the device monitor table
                UpdateDevMonTable()

                ' Update the system monitor table
                UpdateSysMonTable()

                ' Select the present zones
                FillZoneTable()

                ' Select the present profiles
                FillProfileTable()

            End If
        End If
        ' This restores the text saved before the combo list was rebuilt, so the chosen filter
        ' stays selected.
        ComboBox1.Text = tmpProfileText

        ' ***************************************************************************
        ' Post virtual zones to list box
        ' ***************************************************************************
        ' Be sure that volume control enabled
        If booVirtualZones Then
            If VirtualZoneQty > 0 Then
                For TmpLoopIX = 1 To VirtualZoneQty
                    ComboBox1.Items.Add("Loudspeaker Zone: " & VirtualZoneNames(TmpLoopIX))
                Next
            End If
        End If

    End Sub

#End Region


End Class
