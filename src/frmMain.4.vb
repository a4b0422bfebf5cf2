' Scans one or two IPv4 address ranges and polls each address over SNMP with a single GET, storing
' the answers in a slot array indexed from 1. A device is listed only when one of the eight
' three-character codes after the location text equals the code selected in ComboBox1. Listed
' devices get a row in ListView1 and an entry in ListBox_IP, with columns derived from the polled
' values and from Get_ALC_level. The form-level flags booUseSecondIPRange, booOrderByIP and
' booStopNetworkSeacrh, together with the range strings, must be set before the scan is called.
Option Strict Off
Option Explicit On

Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub VZRefreshNetworkFixed1()

        ' tmpZoneData is filled from index 1, so index 0 stays unused. The 14 requested variables
        ' occupy slots 1 to 14 of the 16 available.
        Dim tmpZoneData(15), tmpIPTemp, tmpZoneLookup, tmpStringToSeach As String
        Dim tmpZoneFoundinPatch As Boolean

        Dim tmpZoneValueInZoneTable As String
        tmpIPTemp = ""

        tmpZoneLookup = ""

        tmpStringToSeach = ""
        Dim tmpLightColor As String
        tmpLightColor = ""

        Dim IPParsing As Integer
        IPParsing = 1
        ' With the second range enabled, the outer loop runs twice, first over
        ' strStartingIP/strEndingIP and then over strStartingIP2/strEndingIP2.
        If booUseSecondIPRange Then IPParsing = 2

        Dim eccc As Integer
        Dim v As Integer

        Dim tmpDeviceStartPosName, tmpUnit, tmpSubnet, tmpZoneName As String
        Dim tmpMixedorca As String

        Dim tmpMuteStatus, tmpZonePreset As String
        Dim tmpTech10container As String
        Dim tmpALCLevel As String

        Dim tmpTech10Value As Integer
        Dim tmpLanguage As String
        Dim tmpEventsCount As Integer

        Dim tmpModelName As String

        Dim intUpTimeSeconds As Long

        Dim tmpDay, tmpHour, tmpMinute, tmpSecond As String
        Dim intStartingIPRange, intEndingIPRange As Integer
        Dim HexBinaryString As String
        Dim z As Integer

        tmpZonePreset = ""
        tmpMixedorca = ""

        Me.Cursor = Cursors.WaitCursor
        ListBox_IP.Items.Clear()
        ListView1.Items.Clear()
        ListView1.Refresh()
        For myIPRange = 1 To IPParsing
            If (myIPRange = 1) Then
                Dim intRevDotPos As Integer
                ' Only the last octet is iterated. The text after the final dot gives the numeric
                ' bounds, and the text up to and including that dot becomes the fixed prefix in
                ' tmpIPTemp, so a range ending ".20" stops at host 20.
                intRevDotPos = InStrRev(strStartingIP, ".", , CompareMethod.Text)
                intStartingIPRange = CInt(Mid(strStartingIP, intRevDotPos + 1))
                intRevDotPos = InStrRev(strStartingIP, ".", , CompareMethod.Text)
                intEndingIPRange = CInt(Mid(strEndingIP, intRevDotPos + 1))
                tmpIPTemp = Mid(strStartingIP, 1, intRevDotPos)
            ElseIf (myIPRange = 2) Then
                Dim intRevDotPos As Integer
                intRevDotPos = InStrRev(strStartingIP2, ".", , CompareMethod.Text)
                intStartingIPRange = CInt(Mid(strStartingIP2, intRevDotPos + 1))
                intRevDotPos = InStrRev(strStartingIP2, ".", , CompareMethod.Text)
                intEndingIPRange = CInt(Mid(strEndingIP2, intRevDotPos + 1))
                tmpIPTemp = Mid(strStartingIP2, 1, intRevDotPos)
            End If


            ListBox_IP.Refresh()

            For myIP = intStartingIPRange To intEndingIPRange
                ' The stop flag is checked before each address, so a scan can be cancelled between
                ' hosts but not during a request.
                If booStopNetworkSeacrh Then
                    Exit Sub
                End If
                ' Str puts a leading space before non-negative numbers, and Trim removes it before
                ' the octet is appended to the prefix.
                tmpIP = tmpIPTemp & Trim(Str(myIP))
                txtStatusBar.ForeColor = Color.Red
                txtStatusBar.Text = "Search:" & tmpIP
                txtStatusBar.Refresh()

                ' Excluded hosts jump to Never100 and are never polled or listed.
                If booIsExceptedIP(myIP) Then
                    GoTo Never100
                End If

                Dim tmpMessageContainer As String

                Dim response As ResponseMessage
                ' Clearing the array keeps values from the previous host from being read as this
                ' host's answers when the request fails or returns fewer variables.
                Array.Clear(tmpZoneData, 0, tmpZoneData.Length)
                Try
                    Dim container As New ManagerSlave(Manager1)
                    Dim request As New GetMessage()
                    ' The order the variables are added in fixes the slot numbers read below: 1
                    ' name, 2 description, 3 location, 6 contact, and slots 4, 5 and 7 to 14 for
                    ' the remaining OIDs in order.
                    request.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysName))
                    request.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysDescr))
                    request.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysLocation))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1"))

                    request.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysContact))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.1.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.3.4.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.3.3.0"))

                    request.Variables.Add(New Variable("1.3.6.1.2.1.1.3.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.4.4.0"))

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))

                    response = container.GetResponse(request, tmpIP)
                    ' Values are stored only on a zero error status, and any exception is
                    ' swallowed. In both cases the slots stay empty, the preset text below is
                    ' empty, and the host is not listed.
                    If response.ErrorStatus = 0 Then
                        eccc = 1
                        Dim snmpVariable As Variable

                        For Each snmpVariable In response.Variables
                            tmpMessageContainer = snmpVariable.Value.ToString()

                            tmpZoneData(eccc) = tmpMessageContainer
                            eccc = eccc + 1
                        Next snmpVariable
                    End If
                Catch
                End Try

                ' Slot 3 carries two fields: its first 10 characters are the location and the rest
                ' is the preset, read as eight three-character codes.
                tmpZonePreset = Mid(tmpZoneData(3), 11)
                If Len(Trim(tmpZonePreset)) > 0 Then
                    v = 1
                    ' v steps 1, 4, 7, … 22, so each pass compares one three-character code with
                    ' the ComboBox1 text from character 19 onward. The first match is enough to
                    ' list the device.
                    For z = 1 To 8
                        If Mid(ComboBox1.Text, 19) = Mid(tmpZonePreset, v, 3) Then
                            tmpZoneFoundinPatch = True
                            Exit For
                        End If
                        v = v + 3
                    Next z
                End If

                If tmpZoneFoundinPatch Then
                    tmpDeviceStartPosName = tmpZoneData(1)

                    ' ZoneNameLength only ever grows, keeping the longest device name seen so far.
                    If Len(tmpDeviceStartPosName) > ZoneNameLength Then
                        ZoneNameLength = Len(tmpDeviceStartPosName)
                    End If

                    tmpModelName = GetShortDeviceName(tmpZoneData(2))
                    tmpLocation = Mid(tmpZoneData(3), 1, 10)
                    tmpUnit = tmpZoneData(4)
                    tmpSubnet = tmpZoneData(5)
                    tmpZoneName = Mid(tmpZoneData(6), 1, 36)

                    tmpMuteStatus = tmpZoneData(7)

                    tmpZoneValueInZoneTable = tmpZoneData(8)
                    tmpALCLevel = Get_ALC_level(tmpIP)
                    ' An ALC level of "-100" sets booMuted. This method never clears it.
                    If tmpALCLevel = "-100" Then
                        booMuted = True
                    End If
                    tmpTech10container = tmpZoneData(9)
                    tmpTech10Value = CInt(tmpZoneData(10))
                    HexBinaryString = Hex(tmpZoneData(11))

                    ' The raw uptime is divided by 100 as hundredths of a second. For example,
                    ' 9000000 gives 90000 seconds, shown as "1:1:0:0" (days:hours:minutes:seconds,
                    ' without zero padding).
                    intUpTimeSeconds = CLng(CDbl(tmpZoneData(12)) / 100)
                    Dim elapsedTime As TimeSpan = TimeSpan.FromSeconds(intUpTimeSeconds)
                    tmpDay = elapsedTime.Days.ToString
                    tmpHour = elapsedTime.Hours.ToString
                    tmpMinute = elapsedTime.Minutes.ToString
                    tmpSecond = elapsedTime.Seconds.ToString
                    Dim tmpUptime As String
                    tmpUptime = tmpDay & ":" & tmpHour & ":" & tmpMinute & ":" & tmpSecond
                    tmpEventsCount = tmpZoneData(13)
                    ' The first character of slot 14 is dropped, and the remaining characters are
                    ' searched for the digits '1' and '0'.
                    tmpLanguage = Mid(tmpZoneData(14), 2)
                    ' Only '1' characters give "Active Emitter", both digits give "Mixed", only
                    ' '0' gives "DS1356". With neither digit, tmpMixedorca stays empty.
                    tmpMixedorca = ""
                    If (InStr(tmpLanguage, "1", CompareMethod.Text) > 0) And (InStr(tmpLanguage, "0", CompareMethod.Text) = 0) Then
                        tmpMixedorca = "Active Emitter"
                    ElseIf (InStr(tmpLanguage, "1", CompareMethod.Text) > 0) And (InStr(tmpLanguage, "0", CompareMethod.Text) > 0) Then
                        tmpMixedorca = "Mixed"
                    ElseIf (InStr(tmpLanguage, "1", CompareMethod.Text) = 0) And (InStr(tmpLanguage, "0", CompareMethod.Text) > 0) Then
                        tmpMixedorca = "DS1356"
                    End If

                    tmpStringToSeach = tmpZonePreset

                    ' The zone summary has three cases: an empty preset, a preset that VS8000All
                    ' accepts (labelled with its first code), or a list of the positions whose
                    ' code matches the selection, e.g. "(2) 005  ". The last two cases also pass
                    ' the preset to FillVirtualZones.
                    If Len(Trim(tmpStringToSeach)) = 0 Then
                        tmpZoneLookup = "No speakers assigned to Loudspeaker zones"
                    ElseIf VS8000All(tmpStringToSeach) Then
                        tmpZoneLookup = "All speakers assigned to Loudspeaker zone " & Mid(tmpZonePreset, 1, 3)
                        FillVirtualZones(tmpStringToSeach, tmpIP)
                    Else
                        v = 1
                        tmpZoneLookup = ""

                        For z = 1 To 8
                            If Mid(ComboBox1.Text, 19) = Mid(tmpZonePreset, v, 3) Then
                                tmpZoneLookup = tmpZoneLookup & "(" & z & ") " & Mid(tmpZonePreset, v, 3) & "  "
                            End If
                            v = v + 3
                        Next z
                        FillVirtualZones(tmpStringToSeach, tmpIP)
                    End If


                    ' Both branches add the same columns. booOrderByIP only decides whether the IP
                    ' or the location is the row's main text, with the other value going into the
                    ' first subitem.
                    If booOrderByIP Then
                        ListBox_IP.Items.Add(tmpIP)

                        Dim ListViewItem1 As New ListViewItem(tmpIP, 0)
                        ListViewItem1.SubItems.Add(tmpLocation)
                        ListViewItem1.SubItems.Add(tmpModelName)
                        ListViewItem1.SubItems.Add(tmpDeviceStartPosName)
                        ListViewItem1.SubItems.Add(tmpZoneLookup)
                        ListViewItem1.SubItems.Add(tmpZoneValueInZoneTable)
                        ListViewItem1.SubItems.Add(tmpALCLevel & " dB")
                        ' A mute value of exactly "1" is shown as "Yes". Any other value,
                        ' including an empty one, is shown as "No".
                        If tmpMuteStatus = "1" Then tmpMuteStatus = "Yes" Else tmpMuteStatus = "No"

                        ListViewItem1.SubItems.Add(tmpMuteStatus)
                        ' tmpLightColor is set to "" at the start and never changed, so this
                        ' column stays blank.
                        ListViewItem1.SubItems.Add(tmpLightColor)
                        ListViewItem1.SubItems.Add(tmpZoneName)
                        ListViewItem1.SubItems.Add(tmpUnit)
                        ListViewItem1.SubItems.Add(tmpSubnet)
                        ListViewItem1.SubItems.Add(tmpTech10container)
                        ListViewItem1.SubItems.Add(tmpTech10Value)
                        ListViewItem1.SubItems.Add(HexBinaryString)
                        ListViewItem1.SubItems.Add(tmpUptime)

                        ListViewItem1.SubItems.Add(tmpEventsCount)
                        ListViewItem1.SubItems.Add(tmpMixedorca)
                        ListView1.Items.AddRange(New ListViewItem() {ListViewItem1})
                    Else
                        ListBox_IP.Items.Add(tmpIP)

                        Dim ListViewItem1 As New ListViewItem(tmpLocation, 0)
                        ListViewItem1.SubItems.Add(tmpIP)
                        ListViewItem1.SubItems.Add(tmpModelName)
                        ListViewItem1.SubItems.Add(tmpDeviceStartPosName)
                        ListViewItem1.SubItems.Add(tmpZoneLookup)
                        ListViewItem1.SubItems.Add(tmpZoneValueInZoneTable)
                        ListViewItem1.SubItems.Add(tmpALCLevel & " dB")
                        If tmpMuteStatus = "1" Then tmpMuteStatus = "Yes" Else tmpMuteStatus = "No"
                        ListViewItem1.SubItems.Add(tmpMuteStatus)
                        ListViewItem1.SubItems.Add(tmpLightColor)

                        ListViewItem1.SubItems.Add(tmpZoneName)
                        ListViewItem1.SubItems.Add(tmpUnit)
                        ListViewItem1.SubItems.Add(tmpSubnet)
                        ListViewItem1.SubItems.Add(tmpTech10container)
                        ListViewItem1.SubItems.Add(tmpTech10Value)
                        ListViewItem1.SubItems.Add(HexBinaryString)
                        ListViewItem1.SubItems.Add(tmpUptime)

                        ListViewItem1.SubItems.Add(tmpEventsCount)
                        ListViewItem1.SubItems.Add(tmpMixedorca)
                        ListView1.Items.AddRange(New ListViewItem() {ListViewItem1})

                    End If
                End If
                ' The match flag is reset after every listed or unlisted host, so one match
                ' doesn't carry over to the next address. Excluded hosts skip this reset, but the
                ' flag is already False at that point.
                tmpZoneFoundinPatch = False
Never100:
            Next
        Next

        ' The summary depends on SystemOfflineCount as it stands when the scan ends. This method
        ' neither counts nor resets it.
        If SystemOfflineCount > 0 Then
            txtStatusBar.Text = " Network Status  offline:" & SystemOfflineCount
            txtStatusBar.ForeColor = Color.Red
            txtStatusBar.Refresh()
        Else
            txtStatusBar.Text = " Network Status 100%"

            txtStatusBar.ForeColor = Color.Green
            txtStatusBar.Refresh()
        End If

        ' Selecting the first IP runs the list box's selection handling for the first device
        ' found, but only when at least one device was listed.
        If ListBox_IP.Items.Count > 0 Then
            ListBox_IP.SelectedIndex = 0
        End If
    End Sub
End Class
