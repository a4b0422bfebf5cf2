' Scans a range of IPv4 addresses that differ only in their last octet and queries each one with a
' single SNMP get of fourteen values. Each reply becomes a row in the device list view and an
' entry in a set of form-level parallel arrays indexed by mCtr. Replies also feed the shared
' zone-name table and the control-group combo box, and the combo box's selected text then decides
' which devices are listed. Any exception raised while handling an address sends that address to
' the offline list instead. After the scan the method sets the status bar and the list sorting,
' and when monitoring is enabled it rebuilds the monitor, zone and profile tables from the arrays
' just filled.
Imports Dart.Snmp
Imports System.Math
Imports System.Security.Principal
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports Microsoft.VisualBasic.PowerPacks.Vs


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks from the start suffix to the end suffix inclusive, making one blocking SNMP request
    ''' per address. It appends to form state (mCtr, ZoneCtr, UZoneCtr, SystemOfflineCount, their
    ''' arrays, ListView1 and ListBox_IP) without clearing any of it, so a fresh scan depends on
    ''' those being cleared before this is called.
    ''' </summary>
    Private Sub RefreshNetworkFixed2()

        Dim iStartIPPos As Integer
        Dim intStartIPSuffix As Integer
        Dim StartIP As String
        Dim intEndIPSuffix As Integer
        Dim i As Integer
        Dim j As Integer
        Dim booFound As Boolean
        Dim strLimiter As String
        ' Slots 1 to 14 receive the fourteen reply values in request order and slot 0 is never
        ' written; the initial "0" in slot 9 is overwritten by every successful reply.
        Dim strKnownZones(14) As String
        Dim strLastModified As String
        Dim iZoneID As Integer
        Dim iTemperature As Integer
        Dim strMonitorZones As String
        Dim strModifiedByEVRALIX As String
        Dim strSoftStartTime As String
        Dim lUptime As Long
        Dim iHours As String
        Dim iMinutes As String
        Dim iSeconds As String
        Dim iDays As String
        Dim iW As Integer
        Dim strModified As String
        Dim strALC As String
        Dim strDeviceName1 As String
        Dim strEmitterZone As String
        Dim strMaskingStatus As String
        Dim strTemp As String
        Dim strZoneList As String
        Dim strSP As String
        Dim strController As String
        Dim strDeviceName As String
        Dim strDelay As String
        Dim strAnalogZone As String
        Dim iPresetID As String


        strTemp = ""
        strZoneList = ""
        strMonitorZones = ""
        strEmitterZone = ""
        strModifiedByEVRALIX = ""
        strDeviceName = ""
        strController = ""
        strDeviceName1 = ""
        strLastModified = ""
        strLimiter = ""
        strDelay = ""
        strAnalogZone = ""
        strALC = ""
        strKnownZones(9) = "0"
        strSP = ""
        strModified = ""
        iPresetID = 0
        iTemperature = 0
        strSoftStartTime = ""
        strMaskingStatus = ""

        ' Splits the starting address at its last dot. If that dot is at position 10 and the
        ' addresses end in .10 and .20, the start suffix is 10, the end suffix is read from
        ' position 11 of the ending address as 20, and StartIP keeps the prefix including its
        ' trailing dot. The end address is cut at the start address's offset, so both addresses
        ' must share identical prefix text.
        iStartIPPos = InStrRev(strStartingIP2, ".", -1, CompareMethod.Text)
        intStartIPSuffix = CInt(Mid$(strStartingIP2, iStartIPPos + 1))
        iStartIPPos = InStrRev(strStartingIP2, ".", -1, CompareMethod.Text)
        intEndIPSuffix = CInt(Mid$(strEndingIP2, iStartIPPos + 1))
        StartIP = Mid$(strStartingIP2, 1, iStartIPPos)

        'find all active control units on network
        For i = intStartIPSuffix To intEndIPSuffix

            ' Str puts a leading space before a positive number, which Trim removes. tmpIP is a
            ' form-level field, so after the loop it still holds the last address tried.
            tmpIP = StartIP & Trim(Str(i))     'should give us 192.168.x.x
            txtStatusBar.ForeColor = Red
            txtStatusBar.Text = "Search:" & tmpIP
            txtStatusBar.Refresh()
            ' The splash screen mirrors the status bar so progress is visible while the form is
            ' still starting up.
            mySplashScreen.txtStartInfo.Text = "Locating network devices: " & tmpIP
            mySplashScreen.Refresh()


            ' Only the numeric last octet, not the full address, is passed to the exception check,
            ' and a skipped address is counted neither online nor offline.
            If booIsExceptedIP2(CStr(i)) Then
                Continue For
            End If

            Try

                ' A ManagerSlave built on Manager1 issues the request; Manager1 is closed at the
                ' end of each pass that completes without an exception.
                Dim manager As New ManagerSlave(Manager1)

                'new test to build a command with all variables
                Dim msg1 As New GetMessage

                ' All fourteen values go out in one GetMessage, so each device costs one round
                ' trip. The order of these Add calls fixes which strKnownZones slot each value
                ' lands in, so inserting or reordering a variable shifts every slot index used
                ' below.
                msg1.Variables.Add(Manager1.Mib.CreateVariable(NodeName.ID))
                msg1.Variables.Add(Manager1.Mib.CreateVariable(NodeName.Model))
                msg1.Variables.Add(Manager1.Mib.CreateVariable(NodeName.ZoneAssign))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1"))
                msg1.Variables.Add(Manager1.Mib.CreateVariable(NodeName.LastMod))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.1.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.3.4.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.3.3.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.2.1.1.3.0"))       'sysUpTime
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.4.4.0"))
                msg1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))

                ' Any exception raised by this call is handled by the Catch at the end of the loop
                ' body, which records the address as offline.
                Dim response1 As ResponseMessage = manager.GetResponse(msg1, tmpIP)

                If response1.ErrorStatus = ErrorStatus.NoError Then
                    'extract values into array
                    j = 1
                    ' Every value is kept as text via ToString, so the numeric fields below rely
                    ' on implicit string-to-number conversion. A response with more than fourteen
                    ' variables would run past index 14 and also end in the offline path.
                    For Each v1 As Variable In response1.Variables
                        Dim newval As String = v1.Value.ToString()

                        strKnownZones(j) = newval
                        j = j + 1
                    Next

                    ' Slot 1 serves as this device's zone or control-group name. ZoneNameLength
                    ' only ever grows here, so it keeps the longest name seen.
                    strSP = strKnownZones(1)

                    'test To get longest zone name
                    If Len(strSP) > ZoneNameLength Then
                        ZoneNameLength = Len(strSP)
                    End If

                    strController = GetShortDeviceName(strKnownZones(2))


                    ' The device name is the first 12 characters of slot 3.
                    strDeviceName = Mid$(strKnownZones(3), 1, 12)

                    If booVirtualZones Then
                        'get all the virtual zones and add to array
                        strTemp = Mid$(strKnownZones(3), 11)
                        strZoneList = strTemp

                        ' An empty list gets "n/a" for the two model prefixes tested here and a
                        ' "no loudspeakers" message for every other model.
                        If Len(Trim$(strZoneList)) = 0 Then 'if there were no VS live speaker zones
                            If strController = "DS3008" Or strController = "DS3002" Then
                                strMonitorZones = "n/a"
                            Else
                                strMonitorZones = "No Loudspeakers assigned to Loudspeaker Zones"
                            End If
                        ElseIf VS8000All(strZoneList) Then    'pac was assigned in every zone

                            ' When VS8000All reports that one zone covers every loudspeaker, the
                            ' message quotes only the first 3-character code.
                            strMonitorZones = "All Loudspeakers assigned to Loudspeaker Zone " & Mid$(strTemp, 1, 3)

                            FillVirtualZones(strZoneList, tmpIP)
                        Else
                            ' Formats up to eight 3-character slots taken from positions 1, 4, and
                            ' so on up to 22. For "001002003" it yields "1) 001  2) 002  3) 003"
                            ' followed by five empty entries, because Mid$ past the end of a
                            ' string returns an empty string.
                            strMonitorZones = "1) " & Mid$(strTemp, 1, 3) & "  2) " & Mid$(strTemp, 4, 3) & "  3) " & Mid$(strTemp, 7, 3) & "  4) " & Mid$(strTemp, 10, 3) & "  5) " & Mid$(strTemp, 13, 3) & "  6) " & Mid$(strTemp, 16, 3) & "  7) " & Mid$(strTemp, 19, 3) & "  8) " & Mid$(strTemp, 22, 3)

                            FillVirtualZones(strZoneList, tmpIP)
                        End If

                    End If

                    ' Slots 4 to 8 are taken as text, and the longer device description is cut to
                    ' 36 characters for its column.
                    strLimiter = strKnownZones(4)
                    strDelay = strKnownZones(5)
                    strDeviceName1 = Mid$(strKnownZones(6), 1, 36)
                    strModifiedByEVRALIX = strKnownZones(7)
                    strAnalogZone = strKnownZones(8)

                    ' The ALC level comes from a separate request. A level of "-100" sets
                    ' booMuted, which this method never clears, so one muted device leaves it True
                    ' for the rest of the scan.
                    strALC = Get_ALC_level(tmpIP)

                    If strALC = "-100" Then
                        booMuted = True
                    End If

                    strModified = strKnownZones(9)
                    ' Slot 10 is assigned to an Integer by implicit conversion, so non-numeric
                    ' text throws and sends the device to the offline list.
                    iTemperature = strKnownZones(10)
                    ' Hex$ converts the numeric text of slot 11 to hexadecimal, so "26" becomes
                    ' "1A"; iPresetID is a String despite its prefix.
                    iPresetID = Hex$(strKnownZones(11))

                    ' Slot 12 is sysUpTime in hundredths of a second, and dividing by 100 gives
                    ' seconds, rounded when stored in a Long. For 8640123 this gives 86401.23,
                    ' stored as 86401, which the TimeSpan splits into 1 day and 1 second, so
                    ' strSoftStartTime becomes "1:0:0:1" without zero padding.
                    lUptime = strKnownZones(12) / 100

                    Dim t As TimeSpan = TimeSpan.FromSeconds(lUptime)

                    iDays = t.Days.ToString()
                    iHours = t.Hours.ToString()
                    iMinutes = t.Minutes.ToString()
                    iSeconds = t.Seconds.ToString()

                    strSoftStartTime = iDays & ":" & iHours & ":" & iMinutes & ":" & iSeconds

                    iW = strKnownZones(13)

                    ' The first character of slot 14 is dropped, and only the remaining characters
                    ' are examined for 1s and 0s.
                    strMaskingStatus = Mid$(strKnownZones(14), 2)

                    If Mid$(strController, 1, 6) = "DS3002" Or Mid$(strController, 1, 6) = "DS3008" Then

                        strEmitterZone = "n/a"

                    Else

                        ' Classifies by which characters are present: only 1s gives "Active
                        ' Emitter", both gives "Mixed", and only 0s gives the third label. If
                        ' neither character is present, no branch runs and strEmitterZone keeps
                        ' the value from the previous device.
                        If InStr(strMaskingStatus, "1", vbTextCompare) > 0 And InStr(strMaskingStatus, "0", vbTextCompare) = 0 Then
                            strEmitterZone = "Active Emitter"

                        ElseIf InStr(strMaskingStatus, "1", vbTextCompare) > 0 And InStr(strMaskingStatus, "0", vbTextCompare) > 0 Then
                            strEmitterZone = "Mixed"
                        ElseIf InStr(strMaskingStatus, "1", vbTextCompare) = 0 And InStr(strMaskingStatus, "0", vbTextCompare) > 0 Then

                            strEmitterZone = "DS1356"
                        End If

                    End If

                    ' Every responding device gets a tmpZoneNames entry, whether or not its name
                    ' is new.
                    ZoneCtr = ZoneCtr + 1
                    tmpZoneNames(ZoneCtr) = strSP
                    booFound = False

                    ' Linear search over slots 1 to 500 of SystemZoneNames, so a shared name
                    ' enters the master list only once, and the values "n/a" and "0" are never
                    ' added.
                    For iZoneID = 1 To 500
                        If tmpZoneNames(ZoneCtr) = SystemZoneNames(iZoneID) Then
                            booFound = True
                            Exit For
                        End If
                    Next

                    If booFound Then
                    Else
                        If (tmpZoneNames(ZoneCtr) <> "n/a") And (tmpZoneNames(ZoneCtr) <> "0") Then
                            'add zone to masterZone list    
                            UZoneCtr = UZoneCtr + 1
                            SystemZoneNames(UZoneCtr) = tmpZoneNames(ZoneCtr)
                            ' The prefix "Control Group: " is 15 characters long, which is why
                            ' Mid$(ComboBox1.Text, 16) further down recovers the bare name to
                            ' compare with each device.
                            ComboBox1.Items.Add("Control Group: " & SystemZoneNames(UZoneCtr))

                        End If
                    End If
                Else
                    ' A non-NoError status is turned into an exception so that it takes the same
                    ' offline path as a communication failure.
                    Throw New Exception("SNMP error status: " & response1.ErrorStatus.ToString())
                End If
                txtZoneCount.Text = " zones: " & UZoneCtr

                ' This test runs before strController may be replaced below, so the flag is set
                ' from the short device name.
                If InStr(strController, "DS8000", vbTextCompare) > 0 Then

                    boo8000sFound = True

                End If

                If ShowVersionNumbersOnDeviceListToolStripMenuItem.Checked = True Then
                    ' With version display on, the model text is replaced by GetDeviceType's
                    ' result, and that replaced text is what the 8000-series filter and
                    ' SystemDeviceType then see.
                    strController = GetDeviceType(tmpIP)
                End If

                ' Get_IO_Levels is called under the same flag that later copies tmpIOLevel(1) to
                ' tmpIOLevel(10) into the Out and In arrays.
                If booEnableMonitorData Then
                    'get current device levels
                    Get_IO_Levels(tmpIP)
                End If


                'new way to add devices to network list
                If ComboBox1.Text = "All Controllers" Then

                    ' Only the "All Controllers" view records devices in the mCtr arrays; a
                    ' selected control group just adds matching rows. SystemDeviceCount is zeroed
                    ' here and set again from the list count after the row is added.
                    SystemDeviceCount = 0

                    ' In 8000-only mode a non-matching device gets no row and no array entry,
                    ' although its zone name was already registered above.
                    If boo8000sOnly Then 'only populating 8000 series devices to network list control

                        If InStr(strController, "DS8000", vbTextCompare) > 0 Then ' no point to checking mode or zone

                            ' The two row layouts differ only in their first two columns: IP then
                            ' device name when ordering by IP, and device name then IP otherwise.
                            ' The first column is what the ascending sort at the end orders by.
                            If booOrderByIP = True Then


                                ListBox_IP.Items.Add(tmpIP)

                                Dim lvwitem As New ListViewItem(tmpIP, 0)
                                lvwitem.SubItems.Add(strDeviceName)
                                lvwitem.SubItems.Add(strController)
                                lvwitem.SubItems.Add(strSP)
                                lvwitem.SubItems.Add(strTemp)
                                lvwitem.SubItems.Add(strAnalogZone)
                                lvwitem.SubItems.Add(strALC & " dB")
                                ' The "1" flag is rewritten to "Yes" or "No" for display, and the
                                ' SystemDeviceModified array below converts it back to "1" or "0".
                                If strModifiedByEVRALIX = "1" Then
                                    strModifiedByEVRALIX = "Yes"
                                Else
                                    strModifiedByEVRALIX = "No"
                                End If
                                lvwitem.SubItems.Add(strModifiedByEVRALIX)
                                lvwitem.SubItems.Add(strLastModified)
                                lvwitem.SubItems.Add(strDeviceName1)
                                lvwitem.SubItems.Add(strLimiter)
                                lvwitem.SubItems.Add(strDelay)
                                lvwitem.SubItems.Add(strModified)
                                lvwitem.SubItems.Add(CStr(iTemperature))
                                lvwitem.SubItems.Add(iPresetID)
                                lvwitem.SubItems.Add(strSoftStartTime)
                                lvwitem.SubItems.Add(CStr(iW))
                                lvwitem.SubItems.Add(strEmitterZone)
                                ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                            Else

                                ListBox_IP.Items.Add(tmpIP)
                                Dim lvwitem As New ListViewItem(strDeviceName, 0)
                                lvwitem.SubItems.Add(tmpIP)
                                lvwitem.SubItems.Add(strController)
                                lvwitem.SubItems.Add(strSP)
                                lvwitem.SubItems.Add(strTemp)
                                lvwitem.SubItems.Add(strAnalogZone)
                                lvwitem.SubItems.Add(strALC & " dB")
                                If strModifiedByEVRALIX = "1" Then
                                    strModifiedByEVRALIX = "Yes"
                                Else
                                    strModifiedByEVRALIX = "No"
                                End If
                                lvwitem.SubItems.Add(strModifiedByEVRALIX)
                                lvwitem.SubItems.Add(strLastModified)
                                lvwitem.SubItems.Add(strDeviceName1)
                                lvwitem.SubItems.Add(strLimiter)
                                lvwitem.SubItems.Add(strDelay)
                                lvwitem.SubItems.Add(strModified)
                                lvwitem.SubItems.Add(CStr(iTemperature))
                                lvwitem.SubItems.Add(iPresetID)
                                lvwitem.SubItems.Add(strSoftStartTime)
                                lvwitem.SubItems.Add(CStr(iW))
                                lvwitem.SubItems.Add(strEmitterZone)
                                ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                            End If

                            ' mCtr is the shared index for all these parallel arrays. Each array
                            ' is grown with ReDim Preserve to the same upper bound, so one index
                            ' describes the same device in every array.
                            mCtr = mCtr + 1
                            ReDim Preserve SystemDeviceIPs(mCtr)
                            SystemDeviceIPs(mCtr) = tmpIP

                            ReDim Preserve strDeviceNames(mCtr)
                            strDeviceNames(mCtr) = strDeviceName
                            ReDim Preserve SystemDeviceZone(mCtr)
                            SystemDeviceZone(mCtr) = strSP
                            ReDim Preserve SystemDeviceType(mCtr)
                            SystemDeviceType(mCtr) = strController

                            ReDim Preserve TimerCurrentLevels(mCtr)
                            TimerCurrentLevels(mCtr) = strALC

                            ReDim Preserve SystemTimerZones(mCtr)
                            SystemTimerZones(mCtr) = strAnalogZone

                            ReDim Preserve SystemSoftStartZone(mCtr)
                            SystemSoftStartZone(mCtr) = strModified

                            ReDim Preserve SystemDeviceLastMod(mCtr)
                            SystemDeviceLastMod(mCtr) = strLastModified

                            ReDim Preserve SystemDeviceModified(mCtr)
                            If strModifiedByEVRALIX = "Yes" Then
                                SystemDeviceModified(mCtr) = "1"
                            Else
                                SystemDeviceModified(mCtr) = "0"
                            End If

                            ' In this branch SystemDeviceOnline is grown only when monitoring is
                            ' on, whereas the all-devices branch always sets it.
                            If booEnableMonitorData Then
                                ReDim Preserve SystemDeviceOnline(mCtr)
                                SystemDeviceOnline(mCtr) = 1

                                ReDim Preserve SystemDeviceOut1(mCtr)
                                SystemDeviceOut1(mCtr) = tmpIOLevel(1)
                                ReDim Preserve SystemDeviceOut2(mCtr)
                                SystemDeviceOut2(mCtr) = tmpIOLevel(2)
                                ReDim Preserve SystemDeviceOut3(mCtr)
                                SystemDeviceOut3(mCtr) = tmpIOLevel(3)
                                ReDim Preserve SystemDeviceOut4(mCtr)
                                SystemDeviceOut4(mCtr) = tmpIOLevel(4)
                                ReDim Preserve SystemDeviceOut5(mCtr)
                                SystemDeviceOut5(mCtr) = tmpIOLevel(5)
                                ReDim Preserve SystemDeviceOut6(mCtr)
                                SystemDeviceOut6(mCtr) = tmpIOLevel(6)
                                ReDim Preserve SystemDeviceOut7(mCtr)
                                SystemDeviceOut7(mCtr) = tmpIOLevel(7)
                                ReDim Preserve SystemDeviceOut8(mCtr)
                                SystemDeviceOut8(mCtr) = tmpIOLevel(8)

                                ReDim Preserve SystemDeviceIn7(mCtr)
                                SystemDeviceIn7(mCtr) = tmpIOLevel(9)
                                ReDim Preserve SystemDeviceIn8(mCtr)
                                SystemDeviceIn8(mCtr) = tmpIOLevel(10)


                            End If

                        End If

                    Else 'all devices to network list control
                        ' Without the 8000-only filter every responding device is listed and
                        ' recorded, using the same column layouts as above.
                        If booOrderByIP = True Then

                            ListBox_IP.Items.Add(tmpIP)
                            Dim lvwitem As New ListViewItem(tmpIP, 0)
                            lvwitem.SubItems.Add(strDeviceName)
                            lvwitem.SubItems.Add(strController)
                            lvwitem.SubItems.Add(strSP)
                            lvwitem.SubItems.Add(strTemp)
                            lvwitem.SubItems.Add(strAnalogZone)
                            lvwitem.SubItems.Add(strALC & " dB")
                            If strModifiedByEVRALIX = "1" Then
                                strModifiedByEVRALIX = "Yes"
                            Else
                                strModifiedByEVRALIX = "No"
                            End If
                            lvwitem.SubItems.Add(strModifiedByEVRALIX)
                            lvwitem.SubItems.Add(strLastModified)
                            lvwitem.SubItems.Add(strDeviceName1)
                            lvwitem.SubItems.Add(strLimiter)
                            lvwitem.SubItems.Add(strDelay)
                            lvwitem.SubItems.Add(strModified)
                            lvwitem.SubItems.Add(CStr(iTemperature))
                            lvwitem.SubItems.Add(iPresetID)
                            lvwitem.SubItems.Add(strSoftStartTime)
                            lvwitem.SubItems.Add(CStr(iW))
                            lvwitem.SubItems.Add(strEmitterZone)
                            ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                        Else
                            ListBox_IP.Items.Add(tmpIP)
                            Dim lvwitem As New ListViewItem(strDeviceName, 0)
                            lvwitem.SubItems.Add(tmpIP)
                            lvwitem.SubItems.Add(strController)
                            lvwitem.SubItems.Add(strSP)
                            lvwitem.SubItems.Add(strTemp)
                            lvwitem.SubItems.Add(strAnalogZone)
                            lvwitem.SubItems.Add(strALC & " dB")
                            If strModifiedByEVRALIX = "1" Then
                                strModifiedByEVRALIX = "Yes"
                            Else
                                strModifiedByEVRALIX = "No"
                            End If
                            lvwitem.SubItems.Add(strModifiedByEVRALIX)
                            lvwitem.SubItems.Add(strLastModified)
                            lvwitem.SubItems.Add(strDeviceName1)
                            lvwitem.SubItems.Add(strLimiter)
                            lvwitem.SubItems.Add(strDelay)
                            lvwitem.SubItems.Add(strModified)
                            lvwitem.SubItems.Add(CStr(iTemperature))
                            lvwitem.SubItems.Add(iPresetID)
                            lvwitem.SubItems.Add(strSoftStartTime)
                            lvwitem.SubItems.Add(CStr(iW))
                            lvwitem.SubItems.Add(strEmitterZone)
                            ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                        End If

                        mCtr = mCtr + 1
                        ReDim Preserve SystemDeviceIPs(mCtr)
                        SystemDeviceIPs(mCtr) = tmpIP

                        ReDim Preserve strDeviceNames(mCtr)
                        strDeviceNames(mCtr) = strDeviceName
                        ReDim Preserve SystemDeviceZone(mCtr)
                        SystemDeviceZone(mCtr) = strSP
                        ReDim Preserve SystemDeviceType(mCtr)
                        SystemDeviceType(mCtr) = strController

                        ReDim Preserve TimerCurrentLevels(mCtr)
                        TimerCurrentLevels(mCtr) = strALC

                        ReDim Preserve SystemTimerZones(mCtr)
                        SystemTimerZones(mCtr) = strAnalogZone

                        ReDim Preserve SystemSoftStartZone(mCtr)
                        SystemSoftStartZone(mCtr) = strModified

                        ' Here the online flag is recorded for every device, whether or not
                        ' monitoring data is enabled.
                        ReDim Preserve SystemDeviceOnline(mCtr)
                        SystemDeviceOnline(mCtr) = 1

                        ReDim Preserve SystemDeviceLastMod(mCtr)
                        SystemDeviceLastMod(mCtr) = strLastModified

                        ReDim Preserve SystemDeviceModified(mCtr)
                        If strModifiedByEVRALIX = "Yes" Then
                            SystemDeviceModified(mCtr) = "1"
                        Else
                            SystemDeviceModified(mCtr) = "0"
                        End If

                        If booEnableMonitorData Then

                            ReDim Preserve SystemDeviceOut1(mCtr)
                            SystemDeviceOut1(mCtr) = tmpIOLevel(1)
                            ReDim Preserve SystemDeviceOut2(mCtr)
                            SystemDeviceOut2(mCtr) = tmpIOLevel(2)
                            ReDim Preserve SystemDeviceOut3(mCtr)
                            SystemDeviceOut3(mCtr) = tmpIOLevel(3)
                            ReDim Preserve SystemDeviceOut4(mCtr)
                            SystemDeviceOut4(mCtr) = tmpIOLevel(4)
                            ReDim Preserve SystemDeviceOut5(mCtr)
                            SystemDeviceOut5(mCtr) = tmpIOLevel(5)
                            ReDim Preserve SystemDeviceOut6(mCtr)
                            SystemDeviceOut6(mCtr) = tmpIOLevel(6)
                            ReDim Preserve SystemDeviceOut7(mCtr)
                            SystemDeviceOut7(mCtr) = tmpIOLevel(7)
                            ReDim Preserve SystemDeviceOut8(mCtr)
                            SystemDeviceOut8(mCtr) = tmpIOLevel(8)

                            ReDim Preserve SystemDeviceIn7(mCtr)
                            SystemDeviceIn7(mCtr) = tmpIOLevel(9)
                            ReDim Preserve SystemDeviceIn8(mCtr)
                            SystemDeviceIn8(mCtr) = tmpIOLevel(10)
                        End If

                    End If

                ElseIf strSP = Mid$(ComboBox1.Text, 16) Then

                    ' Group view: a row is added only when the device's name equals the combo text
                    ' after its prefix, and nothing is written to the mCtr arrays.
                    If booOrderByIP = True Then

                        ListBox_IP.Items.Add(tmpIP)
                        Dim lvwitem As New ListViewItem(tmpIP, 0)
                        lvwitem.SubItems.Add(strDeviceName)
                        lvwitem.SubItems.Add(strController)
                        lvwitem.SubItems.Add(strSP)
                        lvwitem.SubItems.Add(strTemp)
                        lvwitem.SubItems.Add(strAnalogZone)
                        lvwitem.SubItems.Add(strALC & " dB")
                        If strModifiedByEVRALIX = "1" Then
                            strModifiedByEVRALIX = "Yes"
                        Else
                            strModifiedByEVRALIX = "No"
                        End If
                        lvwitem.SubItems.Add(strModifiedByEVRALIX)
                        lvwitem.SubItems.Add(strLastModified)
                        lvwitem.SubItems.Add(strDeviceName1)
                        lvwitem.SubItems.Add(strLimiter)
                        lvwitem.SubItems.Add(strDelay)
                        lvwitem.SubItems.Add(strModified)
                        lvwitem.SubItems.Add(CStr(iTemperature))
                        lvwitem.SubItems.Add(iPresetID)
                        lvwitem.SubItems.Add(strSoftStartTime)
                        lvwitem.SubItems.Add(CStr(iW))
                        lvwitem.SubItems.Add(strEmitterZone)
                        ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                    Else
                        ListBox_IP.Items.Add(tmpIP)
                        Dim lvwitem As New ListViewItem(strDeviceName, 0)
                        lvwitem.SubItems.Add(tmpIP)
                        lvwitem.SubItems.Add(strController)
                        lvwitem.SubItems.Add(strSP)
                        lvwitem.SubItems.Add(strTemp)
                        lvwitem.SubItems.Add(strAnalogZone)
                        lvwitem.SubItems.Add(strALC & " dB")
                        If strModifiedByEVRALIX = "1" Then
                            strModifiedByEVRALIX = "Yes"
                        Else
                            strModifiedByEVRALIX = "No"
                        End If
                        lvwitem.SubItems.Add(strModifiedByEVRALIX)
                        lvwitem.SubItems.Add(strLastModified)
                        lvwitem.SubItems.Add(strDeviceName1)
                        lvwitem.SubItems.Add(strLimiter)
                        lvwitem.SubItems.Add(strDelay)
                        lvwitem.SubItems.Add(strModified)
                        lvwitem.SubItems.Add(CStr(iTemperature))
                        lvwitem.SubItems.Add(iPresetID)
                        lvwitem.SubItems.Add(strSoftStartTime)
                        lvwitem.SubItems.Add(CStr(iW))
                        lvwitem.SubItems.Add(strEmitterZone)
                        ListView1.Items.AddRange(New ListViewItem() {lvwitem})

                    End If
                End If
                ListBox_IP.Refresh()

                ' The device count shown and stored reflects the list only in the "All
                ' Controllers" view.
                If ComboBox1.Text = "All Controllers" Then
                    txtQty.Text = " devices: " & ListBox_IP.Items.Count
                    SystemDeviceCount = ListBox_IP.Items.Count
                End If

                ' ID device on network
                If ListBox_IP.Items.Count > 0 Then  'need to find a unit
                    ' Up/Down, and at security level 2 the other four buttons, are enabled only
                    ' when two or more devices are listed, GrpAdjustAll has empty text and
                    ' booLockedByRemote is False. With exactly one device the buttons keep their
                    ' previous state.
                    If ListBox_IP.Items.Count > 1 Then 'if there is more than one
                        If GrpAdjustAll.Text = "" Then

                            If Not booLockedByRemote Then
                                btnUp.Enabled = True
                                btnDown.Enabled = True
                            End If
                            If iSecurityLevel = 2 Then

                                If Not booLockedByRemote Then
                                    btnConnect.Enabled = True
                                    btnMaskingGen.Enabled = True
                                    btnInput.Enabled = True
                                    btnOutput.Enabled = True
                                End If

                            End If
                        End If
                    End If

                    ' This runs after every listed device, so the selection is reset to the first
                    ' entry again and again during the scan.
                    ListBox_IP.SelectedIndex = 0
                    ListView1.Focus()
                    ' iRecPointer is set only when strIP already holds a non-blank address, and
                    ' TimerMain1 additionally requires booShowMeters.
                    If Trim$(strIP) <> "" Then
                        If booShowMeters Then
                            TimerMain1.Enabled = True
                        End If

                        iRecPointer = 1
                    End If

                Else
                    ' Reached whenever nothing has been listed yet, for example when the devices
                    ' found so far were filtered out by group or by 8000-only mode.
                    btnUp.Enabled = False
                    btnDown.Enabled = False
                    btnConnect.Enabled = False
                    btnMaskingGen.Enabled = False
                    btnInput.Enabled = False
                    btnOutput.Enabled = False
                End If
                ' Close is reached only on the success path; an exception jumps straight to the
                ' Catch.
                Manager1.Close()

            Catch ex As Exception
                ' Any failure in the Try lands here, whether an SNMP error, a failed conversion or
                ' a UI update. The offline array is filled from index 1 and grows by one per
                ' failed address.
                SystemOfflineCount = SystemOfflineCount + 1
                ReDim Preserve SystemOfflineIPs(SystemOfflineCount)
                SystemOfflineIPs(SystemOfflineCount) = tmpIP

            End Try

            ' DoEvents lets the form repaint and handle input between addresses, so event handlers
            ' can run in the middle of the scan.
            Application.DoEvents()

        Next
        ' SystemOfflineCount is never reset in this method, so the figure includes any failures
        ' recorded before this call.
        If SystemOfflineCount > 0 Then
            txtStatusBar.Text = " Network Status  offline:" & SystemOfflineCount
            txtStatusBar.ForeColor = Red
            txtStatusBar.Refresh()
        Else
            txtStatusBar.Text = " Network Status 100%"
            txtStatusBar.ForeColor = Green
            txtStatusBar.Refresh()
        End If

        ' Ascending sort orders rows by their first column, which is the device name when not
        ' ordering by IP; ordering by IP keeps the scan order.
        If booOrderByIP = False Then
            ListView1.Sorting = SortOrder.Ascending
        Else
            ListView1.Sorting = SortOrder.None
        End If

        ' The monitor, zone and profile tables are rebuilt only once every address has been
        ' scanned, from the arrays filled above.
        If booEnableMonitorData Then
            Call UpdateDevMonTable()
            Call UpdateSysMonTable()
            FillZoneTable()
            FillProfileTable()
        End If

    End Sub

End Class
