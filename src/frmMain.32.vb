' Handles several main-form actions over SNMP and keeps in-memory tables of loudspeaker zones.
' Each zone string holds eight three-character slots. FillVirtualZones turns one controller's
' string into rows of VirtualZoneSpkrs (name, controller IP, slot number 1 to 8), and
' GetVirtualZoneNames and GetVirtualZoneIPs collect the distinct names and IPs from those rows.
' The adjust-zone handler needs VirtualZoneQty and VirtualZoneNames filled first, and lists each
' name as "Loudspeaker Zone: " plus the name, the format the clear handler later parses. The mute
' and clear handlers walk every IP in ListBox_IP, send Set messages with the "Private" community
' through a ManagerSlave built on Manager1, and end by calling btnRefreshNetwork_Click.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic
Imports Dart.Snmp
Imports GalmeVan.Pacn12Serial
Imports GalmeVan.DEVAll16Serial



Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends each listed controller one Set message that writes the same value to a fixed group of
    ''' OIDs chosen by device type. It writes 0 when the caption reads "Mute Control Group" and
    ''' &amp;H20000000 when it reads "Unmute Control Group". The caption is both the current mode
    ''' and the toggle, so it is flipped only after the loop has visited every IP.
    ''' </summary>
    Private Sub btnMuteZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuteZone.Click
        ' In demo mode nothing is sent and the caption is not flipped.
        If booDemoMode Then
            MsgBox("This control is used to mute the currently selected Control Zone only. It does ot function in Demo Mode", MsgBoxStyle.Information, "Privacy Manager Demo Mode")
            Exit Sub
        End If
        ' Declared outside the loop, so it keeps the last chosen state, and it only reaches
        ' booMuted after a reply with no error.
        Dim booSet As Boolean
        Dim thisManager As New ManagerSlave(Manager1)
        For i = 0 To ListBox_IP.Items.Count - 1
            ' Each controller is sent a message of its own, with the write community.
            Dim pSetMessage As New SetMessage
            pSetMessage.Community = "Private"
            tmpIP = ListBox_IP.Items.Item(i)
            ' GetDeviceType decides which OID set is used; for any device string other than the
            ' two compared below, the message goes out with no variables.
            Dim strDevice As String = GetDeviceType(tmpIP)
            txtStatusBar.ForeColor = Color.Red
            txtStatusBar.Text = " setting zone mute: " & tmpIP
            txtStatusBar.Refresh()
            If btnMuteZone.Text = "Mute Control Group" Then
                If strDevice = "DS8000 v3" Then
                    ' Six OIDs for this device type and eight for the next; the unmute branch
                    ' writes the same OIDs, so a change to one list must be mirrored there.
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New SimpleType.Integer(&H0)))
                ElseIf strDevice = "DS8000 v4" Then
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1109", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1110", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1111", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1112", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1113", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1114", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1115", New SimpleType.Integer(&H0)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1116", New SimpleType.Integer(&H0)))
                End If
                booSet = True
            ElseIf btnMuteZone.Text = "Unmute Control Group" Then
                If strDevice = "DS8000 v3" Then
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New SimpleType.Integer(&H20000000)))
                ElseIf strDevice = "DS8000 v4" Then
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1109", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1110", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1111", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1112", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1113", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1114", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1115", New SimpleType.Integer(&H20000000)))
                    pSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1116", New SimpleType.Integer(&H20000000)))
                End If
                booSet = False
            End If
            ' A reply with an error leaves booMuted and the schedule timer untouched for that
            ' controller, and the loop carries on with the remaining IPs.
            Dim pResponse As Dart.Snmp.ResponseMessage = thisManager.GetResponse(pSetMessage, tmpIP)
            If pResponse.ErrorStatus = ErrorStatus.noError Then
                booMuted = booSet
                ' In timer mode a successful mute stops the schedules and shows MUTE ON in the
                ' time field, and a successful unmute re-enables them; outside timer mode only
                ' booMuted changes.
                If booTimerMode = True And booMuted = True Then
                    TimerSchedules.Enabled = False
                    txtTime.Text = "MUTE ON"
                ElseIf booTimerMode = True And booMuted = False Then
                    TimerSchedules.Enabled = True
                End If
            End If
        Next
        ' The caption flips even if some or all controllers returned errors.
        If btnMuteZone.Text = "Mute Control Group" Then
            btnMuteZone.Text = "Unmute Control Group"
        Else
            btnMuteZone.Text = "Mute Control Group"
        End If

        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItemMuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMuteButton.Click
        ' The checked state drives both the flag and the button's visibility, and PutConfig runs
        ' after the flag is set so it sees the new value.
        If ToolStripMenuItemMuteButton.Checked = True Then
            booshowMuteButton = True
            btnMute.Visible = True
        Else
            booshowMuteButton = False
            btnMute.Visible = False
        End If
        PutConfig()
    End Sub

    Private Sub VSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSToolStripMenuItem.Click
        If VSToolStripMenuItem.Checked = True Then
            booShowVirtualSpeakerZones = True
        Else
            booShowVirtualSpeakerZones = False
        End If
        ' The flag is updated before PutConfig and the network refresh so both run with the new
        ' value; the cursor is set back to default afterwards.
        PutConfig()
        btnRefreshNetwork_Click(sender, e)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds one VirtualZoneSpkrs row per filled slot of a 24-character zone string: column 1 holds
    ''' the three-character name, column 2 holds strZIP, and column 3 holds the slot number as a
    ''' string. Rows are 1-based and are appended after VirtualSpkrQty, which is not reset here.
    ''' Example: "L01" followed by 18 spaces and then "L02" adds ("L01", ip, "1") and ("L02", ip,
    ''' "8") and raises VirtualSpkrQty by 2.
    ''' </summary>
    Private Sub FillVirtualZones(ByVal strZone As String, ByVal strZIP As String)
        ' Strings of any other length add nothing.
        If Len(strZone) = 24 Then
            ' Slot k starts at position 3k-2; a blank slot, or one with a leading or trailing
            ' space such as " AB", trims to fewer than three characters and is skipped.
            If Len(Trim(Mid(strZone, 1, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 1, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "1"
            End If
            If Len(Trim(Mid(strZone, 4, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 4, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "2"
            End If
            If Len(Trim(Mid(strZone, 7, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 7, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "3"
            End If
            If Len(Trim(Mid(strZone, 10, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 10, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "4"
            End If
            If Len(Trim(Mid(strZone, 13, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 13, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "5"
            End If
            If Len(Trim(Mid(strZone, 16, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 16, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "6"
            End If
            If Len(Trim(Mid(strZone, 19, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 19, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "7"
            End If
            If Len(Trim(Mid(strZone, 22, 3))) = 3 Then
                VirtualSpkrQty = VirtualSpkrQty + 1
                VirtualZoneSpkrs(VirtualSpkrQty, 1) = Mid(strZone, 22, 3)
                VirtualZoneSpkrs(VirtualSpkrQty, 2) = strZIP
                VirtualZoneSpkrs(VirtualSpkrQty, 3) = "8"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds VirtualZoneNames from scratch as the distinct names in column 1, in order of first
    ''' appearance, with index 0 unused; VirtualZoneQty ends equal to the array's UBound. A name
    ''' shared by several controllers is stored once.
    ''' </summary>
    Private Sub GetVirtualZoneNames()
        'Store unique Virtual Zone names
        ReDim VirtualZoneNames(0)
        VirtualZoneQty = 0
        For i = 1 To VirtualSpkrQty
            Dim booZoneAlreadyFound As Boolean = False
            ' On the first pass UBound is 0, so the inner loop does not run and the first name is
            ' always added.
            For j = 1 To UBound(VirtualZoneNames)
                If VirtualZoneSpkrs(i, 1) = VirtualZoneNames(j) Then
                    booZoneAlreadyFound = True
                    Exit For
                End If
            Next
            If booZoneAlreadyFound = False Then
                VirtualZoneQty = VirtualZoneQty + 1
                ReDim Preserve VirtualZoneNames(VirtualZoneQty)
                VirtualZoneNames(VirtualZoneQty) = VirtualZoneSpkrs(i, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same distinct-value scan over column 2, but VirtualZoneIPs and VirtualZoneIPQty are
    ''' not reset here, so IPs kept from earlier calls stay in the list and new IPs are matched
    ''' against them.
    ''' </summary>
    Private Sub GetVirtualZoneIPs()
        'Store unique Virtual Zone IPs
        For i = 1 To VirtualSpkrQty
            Dim booZoneAlreadyFound As Boolean = False
            ' Index 0 is unused, and VirtualZoneIPQty stays equal to UBound because each ReDim
            ' Preserve sizes the array to the new count.
            For j = 1 To UBound(VirtualZoneIPs)
                If VirtualZoneSpkrs(i, 2) = VirtualZoneIPs(j) Then
                    booZoneAlreadyFound = True
                    Exit For
                End If
            Next
            If booZoneAlreadyFound = False Then
                VirtualZoneIPQty = VirtualZoneIPQty + 1
                ReDim Preserve VirtualZoneIPs(VirtualZoneIPQty)
                VirtualZoneIPs(VirtualZoneIPQty) = VirtualZoneSpkrs(i, 2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when all eight three-character slots equal the first one; i runs 4, 7, and so
    ''' on up to 22, and the first mismatch returns False. Example: "L01" repeated eight times gives
    ''' True, and changing only the last slot to "L02" fails at i = 22. Slices past the end of a
    ''' short string are empty, so an empty string returns True.
    ''' </summary>
    Private Function VS8000All(ByVal tmpVS As String) As Boolean
        VS8000All = True
        Dim tmpBase As String = Mid(tmpVS, 1, 3)
        For i = 4 To 22 Step 3
            If Not Mid(tmpVS, i, 3) = tmpBase Then
                VS8000All = False
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Switches the panel into per-zone adjust mode. It saves the two virtual-zone flags into their
    ''' Tmp copies, pauses both timers, hides the profile and per-speaker controls, shows the zone
    ''' combo and the up/down buttons, and lists every distinct zone name. Runs only when
    ''' VirtualZoneQty is above 0, which gives the combo an item for SelectedIndex 0.
    ''' </summary>
    Private Sub btnAdjustLoudspeakerZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustLoudspeakerZone.Click

        ' Hidden up front so it stays hidden when no zones exist; the branch below shows it again.
        btnMuteSpkr.Visible = False
        lblZones.Text = "zone:"
        If VirtualZoneQty > 0 Then
            ' Saved before anything else changes, so the Tmp copies hold the values from before
            ' this mode.
            booVirtualZonesTmp = booVirtualZones
            booShowVirtualSpeakerZonesTmp = booShowVirtualSpeakerZones
            TimerDisplay.Enabled = False
            TimerSchedules.Enabled = False
            txtTime.Text = "Timers PAUSED"
            txtTime.ForeColor = Color.Red
            chkAllEight.Visible = False
            btnProfile1.Visible = False
            btnProfile2.Visible = False
            btnProfile3.Visible = False
            btnProfile4.Visible = False
            btnProfile5.Visible = False
            btnProfile6.Visible = False
            btnProfile7.Visible = False
            btnProfile8.Visible = False
            booButtonsAsleep = True
            lblSelectSpeaker.Visible = False
            lblSelect8000.Visible = False
            lblZones.Visible = True
            boo8000sOnly = True
            cmbZoneAdj.Visible = True
            lbl8000s.Visible = False
            LabelIP.Visible = False
            txtLoc.Visible = False
            labelLoc.Visible = False
            myfrmConfigDevice.lblIP.Visible = False
            lblSpeakerNo.Visible = False
            lblCurrentSpeaker.Visible = False
            cmbZoneAdj.Text = "Select zone"
            GrpAdjustAll.Visible = True
            btnSpkrUp.Visible = False
            btnSpkrDown.Visible = False
            btn8000down.Visible = True
            btn8000up.Visible = True
            lblCurrent.Visible = False
            lblCurrent2.Visible = False
            btnMuteZone.Visible = False
            btnMuteSpkr.Visible = True
            btnMuteSpkr.Enabled = True

            If booDemoMode = True Then
                GrpAdjustAll.Text = "adjust selected zone only - Demo Mode"
            Else
                GrpAdjustAll.Text = "adjust selected Loudspeaker Zone only"
            End If
            ' The change-step pointer starts at index 53 of ZoneChangeChoices, and the label shows
            ' that entry.
            tmpPointer = 53
            lbldBChange.Text = ZoneChangeChoices(tmpPointer)
            DisableButtons()
            Me.Refresh()
            Me.cmbZoneAdj.Items.Clear()

            For i = 1 To UBound(VirtualZoneNames)
                ' The 18-character prefix "Loudspeaker Zone: " puts the name at position 19, which
                ' mnuClearLoudspeakerZone_Click relies on.
                cmbZoneAdj.Items.Add("Loudspeaker Zone: " & VirtualZoneNames(i))
            Next
            If ListBox_IP.Items.Count > 0 Then
                btnMaskingUP.Enabled = True
                btnMaskingDOWN.Enabled = True
            End If
            cmbZoneAdj.SelectedIndex = 0
            ' ComboBox1 receives the same text, and the clear handler reads the zone name from
            ' that text.
            ComboBox1.Text = cmbZoneAdj.Text
            ' The mute button caption offers the opposite of the zone state that
            ' LoudSpkrZoneMuteStatus reports.
            If LoudSpkrZoneMuteStatus() = True Then
                btnMuteSpkr.Text = "unmute"
                btnMuteSpkr.Enabled = True
            Else
                btnMuteSpkr.Text = "mute"
                btnMuteSpkr.Enabled = True
            End If
        Else
            MsgBox("No Loudspeaker Zones are defined.", MsgBoxStyle.Information, "Loudspeaker Zones")
        End If
    End Sub

    ''' <summary>
    ''' After an OK confirmation, reads sysLocation from each listed controller, blanks every slot
    ''' equal to the chosen zone name and writes the string back, then removes the entry from
    ''' ComboBox1 and refreshes.
    ''' </summary>
    Private Sub mnuClearLoudspeakerZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearLoudspeakerZone.Click
        ' Position 19 skips the "Loudspeaker Zone: " prefix, so "Loudspeaker Zone: L01" gives
        ' "L01".
        Dim tmpLD As String = Mid(ComboBox1.Text, 19, 3)
        Dim thisVariable As Integer
        Dim tmpResult As Integer
        Dim strTemp As String = ""
        Dim tmpPrefix As String = ""
        tmpResult = MsgBox("Do you wish to un-assign the " + tmpLD + " Loudspeaker Zone?" & ControlChars.Cr & "Press OK to continue or cancel to keep the current settings.", MsgBoxStyle.OkCancel, "Loudspeaker Zone")
        ' 1 is the OK result of MsgBox; Cancel only shows a message and changes nothing.
        If tmpResult = 1 Then
            ' The index is captured before the loop, and the same entry is removed once all
            ' controllers are processed.
            thisVariable = ComboBox1.SelectedIndex
            'deleting from every controller connected via IP
            For i = 0 To ListBox_IP.Items.Count - 1
                Dim tmpTargetIP As String
                tmpTargetIP = CType(ListBox_IP.Items.Item(i), String)

                Dim thisManager1 As New ManagerSlave(Manager1)
                Dim pGetMessage2 As New GetMessage
                ' The sysLocation value is split into a 10-character prefix and the zone slots
                ' after it; the prefix is written back unchanged.
                pGetMessage2.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysLocation))
                Dim pResponse2 As ResponseMessage = thisManager1.GetResponse(pGetMessage2, tmpTargetIP)
                If pResponse2.ErrorStatus = ErrorStatus.noError Then
                    ' If several variables come back, the last one's value is used.
                    For Each v As Variable In pResponse2.Variables
                        Dim x As String = v.Value.ToString
                        tmpPrefix = Mid(x, 1, 10)
                        strTemp = Mid(x, 11)
                    Next
                Else
                    ' A failed read reports the status and skips this controller without writing
                    ' to it.
                    MsgBox("There was an error with the Delete Loudspeaker Zone operation: " & pResponse2.ErrorStatus.ToString)
                    Continue For
                End If

                'strTemp holds the loudspeaker zone names, three characters each
                For thisPointer = 1 To 22 Step 3
                    If Mid(strTemp, thisPointer, 3) = tmpLD Then
                        ' blank this loudspeaker zone
                        Select Case thisPointer
                            Case 1
                                strTemp = "   " + Mid(strTemp, 4)
                            Case 4
                                strTemp = Mid(strTemp, 1, 3) + "   " + Mid(strTemp, 7)
                            Case 7
                                strTemp = Mid(strTemp, 1, 6) + "   " + Mid(strTemp, 10)
                            Case 10
                                strTemp = Mid(strTemp, 1, 9) + "   " + Mid(strTemp, 13)
                            Case 13
                                strTemp = Mid(strTemp, 1, 12) + "   " + Mid(strTemp, 16)
                            Case 16
                                strTemp = Mid(strTemp, 1, 15) + "   " + Mid(strTemp, 19)
                            Case 19
                                strTemp = Mid(strTemp, 1, 18) + "   " + Mid(strTemp, 22)
                            Case 22
                                ' The last-slot case keeps only the first 21 characters, so
                                ' anything past position 24 is dropped.
                                strTemp = Mid(strTemp, 1, 21) + "   "
                        End Select
                    End If
                Next

                Dim thisManager As New ManagerSlave(Manager1)
                Dim pSetMessage As New SetMessage
                pSetMessage.Community = "Private"
                ' 1.3.6.1.2.1.1.6.0 is the standard sysLocation instance, the same object read
                ' above.
                pSetMessage.Variables.Add(New Variable("1.3.6.1.2.1.1.6.0", New SimpleType.OctetString(tmpPrefix & strTemp)))

                ' The Set is sent through thisManager1; an error is reported, and the loop
                ' continues with the next controller.
                Dim pResponse As Dart.Snmp.ResponseMessage = thisManager1.GetResponse(pSetMessage, tmpTargetIP)
                If pResponse.ErrorStatus <> ErrorStatus.noError Then
                    MsgBox("There was an error with the Delete Loudspeaker Zone operation: " & pResponse.ErrorStatus.ToString)
                End If
            Next

            ' The entry is removed once, whatever the per-controller results were.
            ComboBox1.Items.RemoveAt(thisVariable)

            MsgBox("Virtual Zones unassigned!")
            ComboBox1.Text = "All Controllers"
            btnRefreshNetwork_Click(sender, e)
            btnRefreshNetwork_Click(sender, e)
        Else
            MsgBox("operation cancelled")
        End If  'OK to delete
    End Sub


End Class
