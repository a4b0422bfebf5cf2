' Drives the main form's step buttons, profile buttons, device save commands and the
' contact-closure serial input for a set of SNMP-managed devices. Each mouse-down handler stores a
' step code in iButtonPointer and starts TimerButtonRepeat, whose tick repeats that step until a
' mouse-up stops the timer. The two list-stepping mouse-up handlers also move the selection and
' reload level, mute and masking-button state for the adjust mode named by GrpAdjustAll's caption.
' The modified-flag menu items and SaveFirmware walk each IP in ListBox_IP and then rerun the
' refresh handler. TimerContactClosure polls the serial hardware, and SerialPort1_DataReceived
' collects its replies into strSerialData and, through Invoke, into txtSerialReply.
Imports Dart.Snmp
Imports System.Threading
Imports System.IO.Ports
Imports PACNFirm

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form
    'define global variables and default sizes



    Private Sub btn8000down_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn8000down.MouseUp

        ' Code 2 makes TimerButtonRepeat_Tick call btnDown_Click if the timer fires again before
        ' it is disabled later in this handler.
        iButtonPointer = 2 'we are connecting from down button

        ' GrpAdjustAll's caption doubles as the mode switch and is compared as exact text, so
        ' rewording a caption anywhere else breaks the match here. The demo branches query no
        ' device.
        If GrpAdjustAll.Text = "adjust speaker - Demo Mode" Then
            'get the current selected index, increment it and set it to that index

            TimerButtonRepeat.Enabled = False
            ' In demo mode the timer is stopped before stepping, so releasing the button gives
            ' this one step and no further repeats.
            btnDown_Click(sender, e)
            ' With booOrderByIP set, the IP is the row's own text and the location sits in
            ' sub-item 1; otherwise the two columns are swapped. SelectedItems(0) needs a selected
            ' row after btnDown_Click, or an exception is raised.
            If booOrderByIP = True Then
                lbl8000s.Text = ListView1.SelectedItems(0).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).SubItems(1).Text  'display location of connected system
                ' Demo mode shows a fixed level of 0 instead of reading one from a device.
                lblCurrentSpeaker.Text = "0"
                ' This Exit Sub skips the cursor reset at the end of the handler.
                Exit Sub
            Else
                lbl8000s.Text = ListView1.SelectedItems(0).SubItems(1).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).Text  'display location of connected system
                lblCurrentSpeaker.Text = "0"
                Exit Sub
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Control Group only - Demo Mode" Then
            ' Steps one entry down the list, clamped at the last item. For example, with 4 items
            ' and index 3, 3+1=4 is not within 3, so the index stays 3.
            If cmbZoneAdj.SelectedIndex + 1 <= cmbZoneAdj.Items.Count - 1 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex + 1
            Else
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.Items.Count - 1
            End If
            ' ComboBox1 is kept equal to cmbZoneAdj before RefreshNetwork runs. No caption in the
            ' chain below matches this demo mode, so control then falls through to the cursor
            ' reset at the end.
            ComboBox1.Text = cmbZoneAdj.Text
            RefreshNetwork()
        End If

        ' This is a second If chain. The demo speaker branch has already exited, and the demo
        ' Control Group branch passes through it without a match.
        If GrpAdjustAll.Text = "adjust speaker" Then
            'get the current selected index, increment it and set it to that index
            btnDown_Click(sender, e)

            If booOrderByIP = True Then
                lbl8000s.Text = ListView1.SelectedItems(0).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).SubItems(1).Text  'display location of connected system
                ' The level is read for strIP as it stands after btnDown_Click, for the speaker
                ' number in lblSpeakerNo. CInt raises an exception if that label is not numeric.
                lblCurrentSpeaker.Text = GetSpeakerLevel(strIP, CInt(lblSpeakerNo.Text))

            Else
                lbl8000s.Text = ListView1.SelectedItems(0).SubItems(1).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).Text  'display location of connected system
                lblCurrentSpeaker.Text = GetSpeakerLevel(strIP, CInt(lblSpeakerNo.Text))
            End If

            ' Only the non-v4 device mode shows an offset and drives the mute caption and the
            ' masking buttons. The v4 mode only changes the field label.
            If DeviceMode = "DS8000 v4" Then
                lblCurrent2.Text = "level:"

            Else
                lblCurrent2.Text = "offset:"
                ' A level of -100 is taken as muted, so the button offers unmute.
                If lblCurrentSpeaker.Text = "-100" Then
                    btnMuteSpkr.Text = "unmute"
                Else
                    btnMuteSpkr.Text = "mute"
                End If
                'prevent resulting level
                lblChangeResult.Text = CStr(CSng(lbldBChange.Text) + CSng(lblCurrentSpeaker.Text))

                ' lblChangeResult, set just above, is the pending change plus the current level;
                ' for example, 3 and -5 give -2. The masking buttons then follow the level: -25
                ' disables both, -20 allows only up, 12 or more allows only down, and 0 enables
                ' both.
                If CInt(lblCurrentSpeaker.Text) < -20 Then
                    btnMaskingUP.Enabled = False
                    btnMaskingDOWN.Enabled = False
                ElseIf CInt(lblCurrentSpeaker.Text) = -20 Then
                    'fix pink noise volume issue
                    btnMaskingUP.Enabled = True
                    btnMaskingDOWN.Enabled = False
                ElseIf CInt(lblCurrentSpeaker.Text) >= 12 Then
                    btnMaskingUP.Enabled = False
                    btnMaskingDOWN.Enabled = True
                Else 'enable up and down
                    btnMaskingUP.Enabled = True
                    btnMaskingDOWN.Enabled = True
                End If
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Control Group only" Then

            ' Same clamped downward step as the demo branch, followed by a read of the selected
            ' group's ALC level for strIP.
            If cmbZoneAdj.SelectedIndex + 1 <= cmbZoneAdj.Items.Count - 1 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex + 1
            Else
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.Items.Count - 1
            End If
            ComboBox1.Text = cmbZoneAdj.Text
            RefreshNetwork()

            Dim tmpStr As String
            tmpStr = Get_ALC_level(strIP)

            ' As with speakers, -100 marks a muted Control Group, and the button caption switches
            ' to offer the opposite action.
            If tmpStr = "-100" Then
                btnMuteZone.Text = "Unmute Control Group"
            Else
                btnMuteZone.Text = "Mute Control Group"
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Loudspeaker Zone only" Then
            'check current selection
            If cmbZoneAdj.SelectedIndex + 1 <= cmbZoneAdj.Items.Count - 1 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex + 1
            Else
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.Items.Count - 1
            End If
            'just in case
            ComboBox1.Text = cmbZoneAdj.Text

            RefreshNetwork()

            ' In this mode the mute state comes from LoudSpkrZoneMuteStatus, and the button is
            ' enabled whichever state is returned.
            If LoudSpkrZoneMuteStatus() = True Then
                btnMuteSpkr.Text = "unmute"
                btnMuteSpkr.Enabled = True
            Else
                btnMuteSpkr.Text = "mute"
                btnMuteSpkr.Enabled = True
            End If
        End If

        ' Reached by every path except the two demo speaker exits. Stopping the timer here ends
        ' any repeat started by a mouse-down.
        Me.Cursor = Cursors.Default
        TimerButtonRepeat.Enabled = False
    End Sub

    ''' <summary>
    ''' Codes outside 1 to 6 do nothing. The speaker and masking codes use PerformClick, which
    ''' raises Click only while the button can be selected, so a masking button disabled at a level
    ''' limit stops stepping further.
    ''' </summary>
    Private Sub TimerButtonRepeat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButtonRepeat.Tick
        ' Repeats the step of the button held down, as its mouse-down code names it.
        Select Case iButtonPointer
            Case 1 : btnUp_Click(sender, e)
            Case 2 : btnDown_Click(sender, e)
            Case 3 : btnSpkrUp.PerformClick()
            Case 4 : btnSpkrDown.PerformClick()
            Case 5 : btnMaskingUP.PerformClick()
            Case 6 : btnMaskingDOWN.PerformClick()
        End Select
    End Sub


    ''' <summary>
    ''' Mirrors btn8000down_MouseUp, stepping the other way. The list-based modes move up the list
    ''' instead of down.
    ''' </summary>
    Private Sub btn8000up_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn8000up.MouseUp
        iButtonPointer = 2 'we are connecting from UP button

        If GrpAdjustAll.Text = "adjust speaker - Demo Mode" Then
            'get the current selected index, increment it and set it to that index

            TimerButtonRepeat.Enabled = False
            btnUp_Click(sender, e)
            If booOrderByIP = True Then
                lbl8000s.Text = ListView1.SelectedItems(0).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).SubItems(1).Text  'display location of connected system
                lblCurrentSpeaker.Text = "0"
                Exit Sub
            Else
                lbl8000s.Text = ListView1.SelectedItems(0).SubItems(1).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).Text  'display location of connected system
                lblCurrentSpeaker.Text = "0"
                Exit Sub
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Control Group only - Demo Mode" Then
            ' Clamped at the top. With index 0, 0-1 is negative, so the index stays 0; with no
            ' selection (-1), the index becomes 0.
            If cmbZoneAdj.SelectedIndex - 1 >= 0 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex - 1
            Else
                cmbZoneAdj.SelectedIndex = 0
            End If
            ComboBox1.Text = cmbZoneAdj.Text
            RefreshNetwork()
        End If

        ' As in the down handler, btnUp_Click runs only in the adjust speaker mode.
        If GrpAdjustAll.Text = "adjust speaker" Then
            btnUp_Click(sender, e)
            If booOrderByIP = True Then
                lbl8000s.Text = ListView1.SelectedItems(0).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).SubItems(1).Text  'display location of connected system
                lblCurrentSpeaker.Text = GetSpeakerLevel(strIP, CInt(lblSpeakerNo.Text))
            Else
                lbl8000s.Text = ListView1.SelectedItems(0).SubItems(1).Text 'display connected ip
                txtLoc.Text = ListView1.SelectedItems(0).Text  'display location of connected system
                lblCurrentSpeaker.Text = GetSpeakerLevel(strIP, CInt(lblSpeakerNo.Text))
            End If

            ' The level label, mute caption and masking-button limits follow the same rules as in
            ' the down handler.
            If DeviceMode = "DS8000 v4" Then
                lblCurrent2.Text = "level:"
            Else
                lblCurrent2.Text = "offset:"
                If lblCurrentSpeaker.Text = "-100" Then
                    btnMuteSpkr.Text = "unmute"
                Else
                    btnMuteSpkr.Text = "mute"
                End If
                'prevent resulting level
                lblChangeResult.Text = CStr(CSng(lbldBChange.Text) + CSng(lblCurrentSpeaker.Text))

                ' For example, a level of 12 leaves only the down button enabled, as in the down
                ' handler.
                If CInt(lblCurrentSpeaker.Text) < -20 Then
                    btnMaskingUP.Enabled = False
                    btnMaskingDOWN.Enabled = False
                ElseIf CInt(lblCurrentSpeaker.Text) = -20 Then
                    'fix pink noise volume issue
                    btnMaskingUP.Enabled = True
                    btnMaskingDOWN.Enabled = False
                ElseIf CInt(lblCurrentSpeaker.Text) >= 12 Then
                    btnMaskingUP.Enabled = False
                    btnMaskingDOWN.Enabled = True
                Else 'enable up and down
                    btnMaskingUP.Enabled = True
                    btnMaskingDOWN.Enabled = True
                End If
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Control Group only" Then
            ' Same clamped upward step as the demo branch, followed by the ALC read and mute
            ' caption update.
            If cmbZoneAdj.SelectedIndex - 1 >= 0 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex - 1
            Else
                cmbZoneAdj.SelectedIndex = 0
            End If
            ComboBox1.Text = cmbZoneAdj.Text
            RefreshNetwork()

            Dim tmpStr As String
            tmpStr = Get_ALC_level(strIP)

            If tmpStr = "-100" Then
                btnMuteZone.Text = "Unmute Control Group"
            Else
                btnMuteZone.Text = "Mute Control Group"
            End If
        ElseIf GrpAdjustAll.Text = "adjust selected Loudspeaker Zone only" Then
            ' The Loudspeaker Zone mode uses the same clamp at index 0 and then refreshes the mute
            ' button from LoudSpkrZoneMuteStatus.
            If cmbZoneAdj.SelectedIndex - 1 >= 0 Then
                cmbZoneAdj.SelectedIndex = cmbZoneAdj.SelectedIndex - 1
            Else
                cmbZoneAdj.SelectedIndex = 0
            End If
            ComboBox1.Text = cmbZoneAdj.Text
            RefreshNetwork()
            If LoudSpkrZoneMuteStatus() = True Then
                btnMuteSpkr.Text = "unmute"
                btnMuteSpkr.Enabled = True
            Else
                btnMuteSpkr.Text = "mute"
                btnMuteSpkr.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
        TimerButtonRepeat.Enabled = False
    End Sub

    ''' <summary>
    ''' Code 1 maps to btnUp_Click in TimerButtonRepeat_Tick. The repeat runs from here until
    ''' btn8000up_MouseUp disables the timer.
    ''' </summary>
    Private Sub btn8000up_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn8000up.MouseDown
        iButtonPointer = 1 'we are connecting from up button
        TimerButtonRepeat.Enabled = True
    End Sub

    ''' <summary>
    ''' Codes 3 to 6 are the speaker and masking buttons. Their mouse-up handlers below only stop
    ''' the timer and do no step of their own.
    ''' </summary>
    Private Sub btnSpkrUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSpkrUp.MouseDown
        iButtonPointer = 3
        TimerButtonRepeat.Enabled = True
    End Sub

    Private Sub btnSpkrDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSpkrDown.MouseDown
        iButtonPointer = 4
        TimerButtonRepeat.Enabled = True
    End Sub

    Private Sub btnMaskingUP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMaskingUP.MouseDown
        iButtonPointer = 5
        TimerButtonRepeat.Enabled = True
    End Sub

    Private Sub btnMaskingDOWN_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMaskingDOWN.MouseDown
        iButtonPointer = 6
        TimerButtonRepeat.Enabled = True
    End Sub

    ''' <summary>
    ''' Each of these mouse-up handlers stops the repeat that the matching mouse-down started.
    ''' </summary>
    Private Sub btnMaskingDOWN_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMaskingDOWN.MouseUp
        TimerButtonRepeat.Enabled = False
    End Sub
    Private Sub btnMaskingUP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMaskingUP.MouseUp
        TimerButtonRepeat.Enabled = False
    End Sub
    Private Sub btnSpkrUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSpkrUp.MouseUp
        TimerButtonRepeat.Enabled = False
    End Sub
    Private Sub btnSpkrDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSpkrDown.MouseUp
        TimerButtonRepeat.Enabled = False
    End Sub


    ''' <summary>
    ''' Each profile button loads its numbered profile and then reruns the refresh handler, so the
    ''' page shows the newly loaded values.
    ''' </summary>
    Private Sub btnProfile8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile8.Click
        LoadProfileFromButton(8)
        btnRefreshNetwork_Click(sender, e) 'update page
    End Sub

    Private Sub btnProfile5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile5.Click
        LoadProfileFromButton(5)
        btnRefreshNetwork_Click(sender, e) 'update page
    End Sub

    Private Sub btnProfile6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile6.Click
        LoadProfileFromButton(6)
        btnRefreshNetwork_Click(sender, e) 'update page
    End Sub

    Private Sub btnProfile7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile7.Click
        LoadProfileFromButton(7)
        btnRefreshNetwork_Click(sender, e) 'update page
    End Sub


    Private Sub ClearModifiedStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearModifiedStatusToolStripMenuItem.Click
        ' Refuses to run with the whole controller group selected. The loop writes to each IP in
        ' ListBox_IP, which the message asks the user to fill by refreshing a single zone.
        If ComboBox1.Text = "All Controllers" Then ' group is selected
            MsgBox("Select desired Zone and click refresh before selecting this option.")
            Exit Sub
        End If

        Dim i As Integer
        Dim Response As Dart.Snmp.ResponseMessage

        Dim slave As ManagerSlave

        Dim Set2 As Dart.Snmp.SetMessage

        ' An exception for one device, such as no reply, is reported, and the
        ' loop goes on with the next IP.
        For i = 0 To ListBox_IP.Items.Count - 1

            'get current ip from listbox_ip
            tmpIP = CStr(ListBox_IP.Items(i))

            txtStatusBar.ForeColor = Color.Red
            ' Refresh repaints the status text right away, because the loop keeps the UI thread
            ' busy until every device has been handled.
            txtStatusBar.Text = "  Clearing: " & tmpIP

            txtStatusBar.Refresh()

            Try
                ' A new ManagerSlave on Manager1 is made for each device, and the set uses Private
                ' as its write community string.
                slave = New ManagerSlave(Manager1)     'set ip for detected system
                Set2 = New Dart.Snmp.SetMessage()
                Set2.Community = "Private"

                'set save firm status flag to 0
                Set2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0", New Dart.Snmp.SimpleType.Integer(0)))
                ' GetResponse sends the set and waits for the device's reply. A nonzero
                ' ErrorStatus means the device rejected the write; that is reported, and the loop
                ' continues.
                Response = slave.GetResponse(Set2, tmpIP)

                If Not Response.ErrorStatus = 0 Then
                    MsgBox("Error in clear save flag " & tmpIP & " " & Response.ErrorStatus.ToString())
                End If
            Catch ex As Exception
                MsgBox("Error in clear save flag " & tmpIP & " " & ex.Message)
            End Try

        Next

        'update listview
        btnRefreshNetwork_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Same walk over ListBox_IP as the clear item, but it writes 1 to the same flag, marking each
    ''' listed device as modified. Errors are reported per device without stopping the loop.
    ''' </summary>
    Private Sub SetModifiedStatusForAllDevicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetModifiedStatusForAllDevicesToolStripMenuItem.Click
        If ComboBox1.Text = "All Controllers" Then ' group is selected
            MsgBox("Select desired Zone and click refresh before selecting this option.")
            Exit Sub
        End If

        Dim i As Integer
        Dim Response As Dart.Snmp.ResponseMessage

        Dim slave As ManagerSlave

        Dim Set2 As Dart.Snmp.SetMessage

        For i = 0 To ListBox_IP.Items.Count - 1

            'get current ip from listbox_ip
            tmpIP = CStr(ListBox_IP.Items(i))

            txtStatusBar.ForeColor = Color.Red
            txtStatusBar.Text = "  Search:" & tmpIP
            txtStatusBar.Refresh()

            Try
                ' One ManagerSlave per device again, with the same community string and the same
                ' reply check as the clear item.
                slave = New ManagerSlave(Manager1)     'set ip for detected system
                Set2 = New Dart.Snmp.SetMessage()
                Set2.Community = "Private"

                'set save firm status flag to 1
                Set2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0", New Dart.Snmp.SimpleType.Integer(1)))
                Response = slave.GetResponse(Set2, tmpIP)

                If Not Response.ErrorStatus = 0 Then
                    MsgBox("Error in clear save flag " & tmpIP & " " & Response.ErrorStatus.ToString())
                End If
            Catch ex As Exception
                MsgBox("Error in set save flag " & tmpIP & " " & ex.Message)
            End Try

        Next

        'update listview
        btnRefreshNetwork_Click(sender, e)
    End Sub

    ''' <summary>
    ''' In demo mode this only explains the feature and disables the button. Otherwise the save runs
    ''' with schedules paused and the main buttons disabled, then the list is refreshed;
    ''' confirmation is asked only when boo8000sFound is set.
    ''' </summary>
    Public Sub btnSaveFirm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveFirm.Click
        If booDemoMode = True Then
            Dim response = MsgBox("This feature is used to save the current settings to permanent memory to ensure proper start up after system shutdown or power failures. It has no effect in demo mode.", MsgBoxStyle.Information, "Demo Mode")
            btnSaveFirm.Enabled = False
            Exit Sub
        End If

        If boo8000sFound = True Then

            Dim strSuccess As Integer = CInt(MsgBox("ALL current settings will be saved into Start-Up memory, including current scheduled attenuation levels. Click OK to proceed or Cancel to exit", MsgBoxStyle.OkCancel, "System Start-Up Settings"))

            ' MsgBox returns 1 for OK and 2 for Cancel, so Cancel leaves the timers, buttons and
            ' devices untouched.
            If strSuccess = 1 Then


                '************************TURN TIMERS OFF FOR DEVICE UPDATES*****************
                TimerSchedules.Enabled = False
                txtTime.Text = "Timers PAUSED"
                txtTime.ForeColor = Color.Red


                '----------------diable all buttons while saving firmware---------
                btnRefreshNetwork.Enabled = False
                btnMaskingGen.Enabled = False
                btnInput.Enabled = False
                btnOutput.Enabled = False
                btnConnect.Enabled = False


                ' The buttons are disabled around SaveFirmware so no refresh, connect or masking
                ' action can start while devices are being saved.
                SaveFirmware()


                '----------------------enable all buttons after saving firmware--------------
                btnRefreshNetwork.Enabled = True
                btnMaskingGen.Enabled = True
                btnInput.Enabled = True
                btnOutput.Enabled = True
                btnConnect.Enabled = True

                'update listview contents
                btnRefreshNetwork_Click(sender, e)

                ' Schedules restart only in timer mode and when not muted. Otherwise txtTime keeps
                ' showing Timers PAUSED and TimerSchedules stays off.
                If booTimerMode = True And booMuted = False Then
                    'turn on scheduling
                    TimerSchedules.Enabled = True

                    'show timers now active
                    txtTime.ForeColor = Color.Green
                    txtTime.Text = " Timers Active"
                End If
            End If
        Else


            '************************TURN TIMERS OFF FOR DEVICE UPDATES*****************
            TimerSchedules.Enabled = False
            ' Without boo8000sFound, the same pause, save, restore and refresh sequence runs with
            ' no confirmation.
            txtTime.Text = "Timers PAUSED"
            txtTime.ForeColor = Color.Red


            '----------------diable all buttons while saving firmware---------
            btnRefreshNetwork.Enabled = False
            btnMaskingGen.Enabled = False
            btnInput.Enabled = False
            btnOutput.Enabled = False
            btnConnect.Enabled = False


            SaveFirmware()


            '----------------------enable all buttons after saving firmware--------------
            btnRefreshNetwork.Enabled = True
            btnMaskingGen.Enabled = True
            btnInput.Enabled = True
            btnOutput.Enabled = True
            btnConnect.Enabled = True

            'update listview contents
            btnRefreshNetwork_Click(sender, e)

            ' Same restart rule as the confirmed branch: schedules come back only in timer mode
            ' and when not muted.
            If booTimerMode = True And booMuted = False Then
                'turn on scheduling
                TimerSchedules.Enabled = True

                'show timers now active
                txtTime.ForeColor = Color.Green
                txtTime.Text = " Timers Active"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves to start-up memory only the devices in ListBox_IP whose GetDirtyStatus is True, so
    ''' unchanged devices are skipped. TimerMain1 is disabled here and not re-enabled by this
    ''' method, and booSaveError is passed to each UpdateFirmWare call.
    ''' </summary>
    Sub SaveFirmware()
        TimerMain1.Enabled = False
        Dim i As Integer
        For i = 0 To ListBox_IP.Items.Count - 1
            If GetDirtyStatus(CStr(ListBox_IP.Items(i))) = True Then 'an alc value has been updated
                UpdateFirmWare(CStr(ListBox_IP.Items(i)), booSaveError)
            End If
        Next
        Me.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResyncToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResyncToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Polls the contact-closure hardware on each tick. Nothing happens in demo mode, or when
    ''' CCHardwareType matches neither branch below.
    ''' </summary>
    Private Sub TimerContactClosure_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerContactClosure.Tick
        'read input from serial port
        Dim strTemp As String = ""

        If booDemoMode = True Then
            Exit Sub
        End If

        ' This hardware is answered within the same tick: the request is sent, the counting loop
        ' waits, and the first five characters received are examined.
        If CCHardwareType = "Superlogics" Then
            'get input data from CC system - preset setup to: " I0000"

            Try
                ' "I" followed by a carriage return asks the unit for its current input state.
                ' SerialPort1_DataReceived collects the reply in strSerialData.
                strSerialData = ""
                SerialPort1.Write("I" & Chr(13))
                ' The length of the wait depends on processor speed. A reply that is incomplete
                ' after the wait gives a short or empty strTemp, which matches no Case below.
                Dim intI As Long
                For intI = 1 To 100000000
                Next

                ' Takes five characters from position 1; for example, I0001 followed by a carriage
                ' return yields I0001.
                strTemp = Mid(strSerialData, 1, 5)
                'check for change from last read
                If strTemp = SystemLastCCCommand Then Exit Sub

                ' Acting only on a change makes each input edge-triggered: a held closure mutes or
                ' loads its profile once, not on every tick. A code with more than one input set,
                ' such as I0003, matches no Case and leaves SystemLastCCCommand unchanged.
                Select Case strTemp
                    Case "I0000" 'no command - reset timers if mute cleared
                        ' Release acts only on a mute that a closure set. A mute made elsewhere is
                        ' left alone, though SystemLastCCCommand is still updated.
                        If booMutedbyCC = True Then
                            booMutedbyCC = False
                            ' With neither timer mode nor soft start, the release goes through the
                            ' release-mute menu handler instead of the reset below.
                            If booTimerMode = True Or booSoftStart = True Then
                                ' booMuted is cleared first, and booForceSync is True only around
                                ' ResetALClevels. Because booMuted was just cleared, the restart
                                ' check below depends on booTimerMode alone: with only soft start
                                ' set, levels are reset but schedules stay off.
                                booForceSync = True
                                booMuted = False
                                ResetALClevels()
                                booForceSync = False
                                If booEnableRemoteControl Then UpdateCmdMute()
                                If booTimerMode = True And booMuted = False Then
                                    txtTime.ForeColor = Color.Green
                                    txtTime.Text = " Timers Active"
                                    TimerSchedules.Enabled = True
                                    booCCHardwareFound = True
                                End If
                            Else
                                'call mute function
                                ReleaseMuteCommandToolStripMenuItem_Click(sender, e)
                            End If

                        End If
                        SystemLastCCCommand = strTemp

                        '********NOISE MASKING CONTROL*********
                    Case "I0100"    'Mute Sound Masking system (mute timer also)
                        ' booMutedbyCC makes this mute run once and lets the I0000 release know
                        ' that a closure caused the mute.
                        If booMutedbyCC = False Then
                            MuteSoundMaskingToolStripMenuItem1_Click(sender, e)
                            booMutedbyCC = True
                            booCCHardwareFound = True
                        End If
                        SystemLastCCCommand = strTemp

                        '*****PROFILE LOADING*******************

                    Case "I0200"
                    ' Like I0200 above, these codes are matched but do nothing and do not update
                    ' SystemLastCCCommand, so they are tested again on each tick.
                    Case "I0400"
                    Case "I0800"
                    Case "I1000"
                    Case "I2000"
                    Case "I4000"
                    Case "I8000"

                    Case "I0001" 'load profile 1
                        ' booAutoLoadProfile reads True only while a closure-driven load is
                        ' running. The eight profile cases differ only in their code and profile
                        ' number.
                        booAutoLoadProfile = True
                        LoadProfileFromButton(1)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0002" 'load profile 2
                        booAutoLoadProfile = True
                        LoadProfileFromButton(2)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0004" 'load profile 3
                        booAutoLoadProfile = True
                        LoadProfileFromButton(3)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0008" 'load profile 4
                        booAutoLoadProfile = True
                        LoadProfileFromButton(4)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0010" 'load profile 5
                        booAutoLoadProfile = True
                        LoadProfileFromButton(5)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0020" 'load profile 6
                        booAutoLoadProfile = True
                        LoadProfileFromButton(6)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0040" 'load profile 7
                        booAutoLoadProfile = True
                        LoadProfileFromButton(7)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                    Case "I0080" 'load profile 8
                        booAutoLoadProfile = True
                        LoadProfileFromButton(8)
                        booAutoLoadProfile = False
                        SystemLastCCCommand = strTemp

                End Select

            Catch ex As Exception
                ' Any exception in the poll, such as writing to a closed port, turns contact
                ' closure off: the flags are cleared, this timer is stopped, and remote control is
                ' updated when it is enabled.
                booEnableContactClosure = False
                booCCHardwareFound = False
                TimerContactClosure.Enabled = False
                If booEnableRemoteControl Then UpdateCmdCCTimers()
                MsgBox("No Serial Device located. Contact Closure timers have been turned off.", MsgBoxStyle.Information, "Contact Closure Error")

            End Try
        ElseIf CCHardwareType = "Weeder Technologies" Then
            ' This hardware is sent ARA, and the tick returns at once. Its reply arrives later in
            ' txtSerialReply through SerialPort1_DataReceived and ReceivedText, and clearing the
            ' box first means only that reply collects there.
            txtSerialReply.Text = ""
            Try
                SerialPort1.Write("ARA" & Chr(13))
            Catch ex As Exception
                booEnableContactClosure = False
                booCCHardwareFound = False
                TimerContactClosure.Enabled = False
                If booEnableRemoteControl Then UpdateCmdCCTimers()
                MsgBox("No Serial Device located. Contact Closure timers have been turned off.", MsgBoxStyle.Information, "Contact Closure Error")

            End Try


        End If

    End Sub


    ''' <summary>
    ''' Has the same signature as ReceivedText, so the method can pass itself to Invoke.
    ''' </summary>
    Private Delegate Sub SetTextCallback(ByVal [text] As String)
    Private Sub ReceivedText(ByVal [text] As String)

        'get the text to the textbox
        If Me.txtSerialReply.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            Me.Invoke(x, New Object() {(text)})
        Else
            Me.txtSerialReply.Text &= [text]
        End If
    End Sub

    Public Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' ReadExisting returns only what has arrived so far, so one reply may come in several
        ' events, and both destinations append rather than replace.
        Dim strReply As String = SerialPort1.ReadExisting()
        ' Kept here on the serial thread as well: the Superlogics poll reads strSerialData while its
        ' wait loop holds the UI thread, so the Invoke into txtSerialReply only runs after it.
        strSerialData &= strReply
        ReceivedText(strReply) 'call to get text into textbox

    End Sub

    Private Sub lblMoveInSchedule_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
