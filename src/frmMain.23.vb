' Applies a dB change from the adjust panel to all masking levels, a control group, a loudspeaker
' zone or single speakers, then re-reads the speaker level and sets the up and down buttons from
' it. Levels are read with SNMP GET requests through a ManagerSlave built on Manager1, each
' request carrying one variable chosen by device type and speaker number. GetSpeakerLevel hands v4
' devices to GetSpeakerLevel_v4; for the other versions it converts the raw value itself and finds
' its row in SpeakerLevelValues. The shared Module1.booShowMeters flag is set by btnShowVU and
' btnHideMeters and then read by MeterControl to swap panels, while the same handlers switch the
' timers. Get_ALC_level reads one gain-control value and maps it through GainControlValues.
Imports Dart
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The branch is picked by the exact caption text of GrpAdjustAll, so a caption that matches
    ''' none of the four strings makes no change and only runs the tidy-up at the end. The masking,
    ''' group and zone branches clear the caption afterwards, so pressing submit again does nothing
    ''' until the caption is set again.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        'This sub processes the 100 steps all at once, once user clocks "ok" on dialog-box

        Dim i As Integer, iDirection As Integer
        Dim tmp As String
        Dim sngChange As Single

        ' CSng raises an error if the label does not hold a number, so the label must always hold
        ' numeric text, for example "0" after a reset.
        sngChange = CSng(lbldBChange.Text)
        ' The flag is set before any branch runs, so it follows the check box even in demo mode.
        If chkAllEight.Checked = True Then
            booAdjustAllEight = True
        Else
            booAdjustAllEight = False
        End If

        If Module1.booDemoMode = True Then
            ' Mid keeps the caption minus its last 12 characters, so the caption must be at least
            ' 12 characters long or Mid raises an error.
            MsgBox("In normal mode this would " & Mid(GrpAdjustAll.Text, 1, Len(GrpAdjustAll.Text) - 12) & " by " & lbldBChange.Text & " dB." & vbCr & vbCr + "There is no effect in demo-mode.", MsgBoxStyle.Information, "Profile")
            btnDone_Click(sender, e)

        ElseIf GrpAdjustAll.Text = "adjust All masking levels" Then

            AutoAdjustMasking(sngChange)
            btnDone_Click(sender, e)
            GrpAdjustAll.Text = ""
            boo8000sOnly = False

        ElseIf GrpAdjustAll.Text = "adjust selected Control Group only" Then

            AutoAdjustZoneMasking(sngChange)
            btnDone_Click(sender, e)
            GrpAdjustAll.Text = ""
            boo8000sOnly = False

        ElseIf GrpAdjustAll.Text = "adjust selected Loudspeaker Zone only" Then

            sngChange = CSng(lbldBChange.Text)
            ' Whole loudspeaker zone receives the same signed change that was read from
            ' lbldBChange.
            AutoAdjustLoudSpeakerZone(sngChange)
            btnDone_Click(sender, e)
            GrpAdjustAll.Text = ""
            boo8000sOnly = False

        ElseIf GrpAdjustAll.Text = "adjust speaker" Then
            ' Taken once before the loops so all eight calls get the same text; the same label is
            ' later passed to GetSpeakerLevel as its address.
            tmp = lbl8000s.Text

            ' v4 units take their speaker and change from labels, while the older units receive
            ' the speaker number and address as arguments.
            If Module1.DeviceMode = "DS8000 v4" Then
                If lblSpeakerNo.Text = "1-8" Then
                    ' AutoAdjustSpeaker_v4 takes its speaker from lblSpeakerNo and its change from
                    ' lbldBChange, which it signs after a set, so each speaker gets both again.
                    For iDirection = 1 To 8
                        lblSpeakerNo.Text = iDirection
                        lbldBChange.Text = sngChange
                        AutoAdjustSpeaker_v4(sngChange)
                    Next
                    ' Put back to 1 after the loop because CInt("1-8") on the next line would
                    ' raise an error; the level shown afterwards is therefore speaker 1's.
                    lblSpeakerNo.Text = 1
                Else
                    AutoAdjustSpeaker_v4(sngChange)
                End If
                ' Reset to zero so the same change is not applied a second time by a later submit.
                lbldBChange.Text = 0
                lblCurrentSpeaker.Text = GetSpeakerLevel(lbl8000s.Text, CInt(lblSpeakerNo.Text))
            ElseIf lblSpeakerNo.Text = "1-8" Then

                ' Each of the eight speakers gets the same change in turn, from 1 to 8.
                For iDirection = 1 To 8
                    AutoAdjustSpeaker(sngChange, iDirection, tmp)
                Next
                lbldBChange.Text = 0
                ' Set to 1 so the following CInt call has a single number to read, and speaker 1's
                ' level is shown.
                lblSpeakerNo.Text = 1

                lblCurrentSpeaker.Text = GetSpeakerLevel(lbl8000s.Text, CInt(lblSpeakerNo.Text))
            Else
                ' A single speaker number, e.g. "3", is converted and only that speaker is
                ' changed.
                i = CInt(lblSpeakerNo.Text)
                AutoAdjustSpeaker(sngChange, i, tmp)
                lbldBChange.Text = 0
                lblCurrentSpeaker.Text = GetSpeakerLevel(lbl8000s.Text, CInt(lblSpeakerNo.Text))
            End If

            tmpPointer = 41
            Label9.Text = tmpPointer

            ' The level readers can return "" or "??"; then both buttons are off. Below -20 both
            ' buttons are off, at exactly -20 only Up is on, and at 12 or above only Down is on.
            If Not IsNumeric(lblCurrentSpeaker.Text) Then
                btnMaskingUP.Enabled = False
                btnMaskingDOWN.Enabled = False

            ElseIf CInt(lblCurrentSpeaker.Text) < -20 Then
                btnMaskingUP.Enabled = False
                btnMaskingDOWN.Enabled = False

            ElseIf CInt(lblCurrentSpeaker.Text) = -20 Then
                btnMaskingUP.Enabled = True
                btnMaskingDOWN.Enabled = False
            ElseIf CInt(lblCurrentSpeaker.Text) >= 12 Then
                btnMaskingUP.Enabled = False
                btnMaskingDOWN.Enabled = True

            Else
                ' Readings from -19 to 11 leave both directions open; because CInt rounds, a
                ' reading of "11.5" becomes 12 and turns Up off.
                btnMaskingUP.Enabled = True
                btnMaskingDOWN.Enabled = True

            End If

        End If

        ' Submit stays off after each run, so the same change cannot be sent twice until something
        ' re-enables it.
        btnSubmit.Enabled = False
        Me.Cursor = Cursors.Default

        'tidy up
        If booShowPresets = True Then
            btnProfile1.Visible = True
            btnProfile2.Visible = True
            btnProfile3.Visible = True
            btnProfile4.Visible = True
            btnProfile5.Visible = True
            btnProfile6.Visible = True
            btnProfile7.Visible = True
            btnProfile8.Visible = True
        End If
        booEasyButton = False
    End Sub

    ''' <summary>
    ''' Both branches set the same positions and differ only in which panels are visible. In meter
    ''' mode the three meter boxes show and the easy buttons and btnShowVU are hidden; otherwise it
    ''' is the reverse. The device list sits directly under GroupBoxIn and uses its height even
    ''' while that box is hidden.
    ''' </summary>
    Private Sub MeterControl()

        If Module1.booShowMeters = True Then
            GroupBoxIn.Top = 10
            GroupBoxOut.Top = 10
            GroupBoxMask.Top = 10
            GroupBoxDeviceList.Top = GroupBoxIn.Top + GroupBoxIn.Height
            GroupBoxEasyButtons.Top = 10

            GroupBoxEasyButtons.Visible = False
            GroupBoxMask.Visible = True
            GroupBoxIn.Visible = True
            GroupBoxOut.Visible = True
            btnShowVU.Visible = False

        Else
            GroupBoxIn.Top = 10
            GroupBoxOut.Top = 10
            GroupBoxMask.Top = 10
            GroupBoxDeviceList.Top = GroupBoxIn.Top + GroupBoxIn.Height
            GroupBoxEasyButtons.Top = 10
            GroupBoxEasyButtons.Visible = True
            GroupBoxMask.Visible = False
            GroupBoxIn.Visible = False
            GroupBoxOut.Visible = False
            btnShowVU.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' The flag is set before MeterControl runs because MeterControl reads it to pick the layout.
    ''' In timer mode the schedules are paused and marked in red while meters show, and TimerMain1
    ''' takes over from TimerDisplay.
    ''' </summary>
    Private Sub btnShowVU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowVU.Click

        Module1.booShowMeters = True
        If Module1.booTimerMode = True Then
            TimerSchedules.Enabled = False
            txtTime.Text = "Timers PAUSED"
            txtTime.ForeColor = System.Drawing.Color.Red
        End If
        TimerMain1.Enabled = True
        TimerDisplay.Enabled = False

        MeterControl()

        'This updates the actual meter values from v4
        If Module1.DeviceMode = "DS8000 v4" Then
            ' On v4 units the meter values are fetched once through the configuration form
            ' straight after the panels appear.
            My.Forms.frmConfigDevice.Getv4Channel()
        End If
    End Sub

    ''' <summary>
    ''' Undoes btnShowVU_Click. Schedules resume only in timer mode and only when not muted, so a
    ''' muted system keeps its timers off after the meters close.
    ''' </summary>
    Public Sub btnHideMeters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHideMeters.Click

        Module1.booShowMeters = False

        If Module1.booTimerMode = True And Module1.booMuted = False Then
            TimerSchedules.Enabled = True
            txtTime.ForeColor = Color.Green
            txtTime.Text = " Timers Active"
        End If

        TimerMain1.Enabled = False
        TimerDisplay.Enabled = True
        MeterControl()

    End Sub


    ''' <summary>
    ''' Sends one GET holding the variable for speaker 1 to 8 and converts the reply with
    ''' GeneratorValToDecibels. Any other speaker number adds no variable, so the request goes out
    ''' empty. On a device error the message box appears and "" is returned.
    ''' </summary>
    Public Function GetSpeakerLevel_v4(ByVal tmpIP As String, ByVal tmpSpeakerNo As Integer) As String

        Dim SpRequestMessage As GetMessage
        Dim SpGetslave As ManagerSlave
        Dim SpResponseMessage As ResponseMessage
        Dim i As Integer    'master for loop
        Dim tmp As String
        Dim tmpValue As Long

        GetSpeakerLevel_v4 = ""
        SpGetslave = New ManagerSlave(Manager1)
        SpRequestMessage = New GetMessage

        Select Case tmpSpeakerNo
            Case 1
                'SingleSP1
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
            Case 2

                'SingleSP2
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6"))
            Case 3
                'SingleSP3
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974"))
            Case 4
                'SingleSP4 is MIB9
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52"))
            Case 5
                'singleSP5
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4"))
            Case 6
                'SingleSP6
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2"))
            Case 7
                'singleSP7
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50"))
            Case 8
                'singleSP8
                SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36"))
        End Select

        ' GetResponse sends the request to tmpIP and waits for the reply before the error status
        ' is checked.
        SpResponseMessage = SpGetslave.GetResponse(SpRequestMessage, tmpIP)

        i = 1   ' ensures loops through array

        If SpResponseMessage.ErrorStatus = ErrorStatus.NoError Then
            For Each v As Snmp.Variable In SpResponseMessage.Variables
                tmp = v.Value.ToString
                Select Case i
                    Case 1
                        tmpValue = tmp
                End Select

                ' Runs for each returned variable, so the last one decides the result; with the
                ' single variable requested it is that speaker's value.
                GetSpeakerLevel_v4 = GeneratorValToDecibels(tmp)

            Next
        Else
            MsgBox("An error was encountered reading device: " & tmpIP, MsgBoxStyle.Critical, "Privacy Manager")
        End If

    End Function


    ''' <summary>
    ''' Returns the speaker level as a dB string for the device at tmpIP. v4 units are handed to
    ''' GetSpeakerLevel_v4. For v1 to v3 it returns "??" on an unknown device type and "" on an SNMP
    ''' error, and btnSubmit_Click turns both buttons off when it sees either value.
    ''' </summary>
    Public Function GetSpeakerLevel(ByVal tmpIP As String, ByVal tmpSpeakerNo As Integer) As String

        Dim SpRequestMessage As GetMessage
        Dim SpGetslave As ManagerSlave
        Dim tmpDeviceType As String
        Dim SpResponseMessage As ResponseMessage
        Dim i As Integer    'master for loop
        ' The local tmpPointer hides the form-level field of the same name, so this function never
        ' changes the value set in btnSubmit_Click. SpLevels is filled from index 1, and index 0
        ' is never used.
        Dim tmp As String, tmpPointer As Integer, SpLevels(13) As Integer

        GetSpeakerLevel = ""

        tmpDeviceType = GetDeviceType(tmpIP)    ' returns the device type (of evralix series device) ie DS8000 v1

        If tmpDeviceType = "DS8000 v4" Then
            'v4 is here  - collect the level from the network
            GetSpeakerLevel = GetSpeakerLevel_v4(tmpIP, tmpSpeakerNo)

        Else    'Getting older version level(s) as appropriate
            SpGetslave = New ManagerSlave(Manager1)
            SpRequestMessage = New GetMessage


            Select Case tmpDeviceType
                Case "DS8000 v1"
                    ' The string cases match speaker numbers 1 to 8. Any other number adds no
                    ' variable, so the request is sent empty.
                    Select Case tmpSpeakerNo
                        Case "1"
                            'SingleSP1
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975"))
                        Case "2"

                            'SingleSP2
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976"))
                        Case "3"
                            'SingleSP3
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977"))
                        Case "4"
                            'SingleSP4 is MIB9
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978"))
                        Case "5"
                            'singleSP5
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979"))
                        Case "6"
                            'SingleSP6
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980"))
                        Case "7"
                            'singleSP7
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981"))
                        Case "8"
                            'singleSP8
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982"))
                    End Select

                Case "DS8000 v2"
                    Select Case tmpSpeakerNo
                        Case "1"
                            'SingleSP1
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865"))
                        Case "2"
                            'SingleSP2
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866"))
                        Case "3"
                            'SingleSP3
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867"))
                        Case "4"
                            'SingleSP4 is MIB9
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868"))
                        Case "5"
                            'singleSP5
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869"))
                        Case "6"
                            'SingleSP6
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870"))
                        Case "7"
                            'singleSP7
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871"))
                        Case "8"
                            'singleSP8
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872"))
                    End Select

                Case "DS8000 v3"
                    Select Case tmpSpeakerNo
                        Case "1"
                            'SingleSP1
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988"))
                        Case "2"
                            'SingleSP2
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989"))
                        Case "3"
                            'SingleSP3
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990"))
                        Case "4"
                            'SingleSP4 is MIB9
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991"))
                        Case "5"
                            'singleSP5
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992"))
                        Case "6"
                            'SingleSP6
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993"))
                        Case "7"
                            'singleSP7
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994"))
                        Case "8"
                            'singleSP8
                            SpRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995"))
                    End Select

                ' Returning "??" here means callers that test with IsNumeric treat the level as
                ' unreadable.
                Case Else
                    'Should never get here
                    MsgBox("unknown device type encountered in module GetSpeakerLevel", MsgBoxStyle.Critical, "Privacy Manager")
                    GetSpeakerLevel = "??"
                    Exit Function
            End Select

            SpResponseMessage = SpGetslave.GetResponse(SpRequestMessage, tmpIP)

            If SpResponseMessage.ErrorStatus = ErrorStatus.NoError Then
                tmpPointer = 0
                For Each v As Snmp.Variable In SpResponseMessage.Variables
                    tmp = v.Value.ToString
                    ' Val gives 0 for text that is not a number, so an odd reply is stored as 0
                    ' and does not raise an error.
                    SpLevels(tmpPointer + 1) = Val(v.Value.ToString)
                    tmpPointer = tmpPointer + 1
                Next

                With Me
                    ' Only the first returned value is used. Its raw form is kept in
                    ' lblValue2Hold, and lblPtr is set to the first row of SpeakerLevelValues,
                    ' from 1 to 77, whose first column equals it, or stays 0 when none does. For
                    ' example, if row 10 holds the raw value, lblPtr becomes 10. The v4 path
                    ' leaves both labels as they were.
                    GetSpeakerLevel = OutPutValuesToDecibels(SpLevels(1))
                    lblValue2Hold.Text = SpLevels(1)
                    lblPtr.Text = 0

                    For i = 1 To 77
                        If SpeakerLevelValues(i, 1) = CDbl(lblValue2Hold.Text) Then
                            lblPtr.Text = i
                            Exit For
                        End If
                    Next

                End With

            Else
                ' After this message the result stays "".
                MsgBox("There was an error in GetSpeakerLevel: " & SpResponseMessage.ErrorStatus.ToString)
            End If
        End If

    End Function

    ''' <summary>
    ''' Moves the selection one item towards the top. If the first item or nothing at all is
    ''' selected (index -1), the first item is selected.
    ''' </summary>
    Private Sub btnZoneUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoneUp.Click
        If ComboBox1.SelectedIndex <= 0 Then
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox1.SelectedIndex = ComboBox1.SelectedIndex - 1
        End If
    End Sub

    ''' <summary>
    ''' Moves one item towards the bottom and stops at the last item. With an empty list, Count - 1
    ''' is -1, so the selection is cleared.
    ''' </summary>
    Private Sub btnZoneDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoneDown.Click
        If ComboBox1.SelectedIndex >= ComboBox1.Items.Count - 1 Then
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        Else
            ComboBox1.SelectedIndex = ComboBox1.SelectedIndex + 1
        End If
    End Sub

    ''' <summary>
    ''' Raises booDisableButtons and turns off the navigation, menu, connect and signal-path
    ''' controls; btnRefreshNetwork is left as it is here.
    ''' </summary>
    Private Sub DisableButtons()
        booDisableButtons = True

        btnZoneUp.Enabled = False
        btnZoneDown.Enabled = False
        btnUp.Enabled = False
        btnDown.Enabled = False
        btnShowMenu.Enabled = False
        btnShowVU.Enabled = False
        btnConnect.Enabled = False

        btnMaskingGen.Enabled = False
        btnInput.Enabled = False
        btnOutput.Enabled = False

        ComboBox1.Enabled = False
        ListView1.Enabled = False

    End Sub
    ''' <summary>
    ''' Restores controls in two steps. Navigation comes back whenever the form is not locked by a
    ''' remote. Connect, menu and the three signal-path buttons come back only when
    ''' Module1.iSecurityLevel is 2 and the form is also not locked.
    ''' </summary>
    Private Sub EnableButtons()

        booDisableButtons = False

        If Module1.booLockedByRemote = False Then
            btnRefreshNetwork.Enabled = True
            btnUp.Enabled = True
            btnDown.Enabled = True
            btnZoneUp.Enabled = True
            btnZoneDown.Enabled = True
            btnShowVU.Enabled = True

            ComboBox1.Enabled = True
            ListView1.Enabled = True

        End If


        ' reinstate buttons based on user priviledges 
        If Module1.iSecurityLevel = 2 Then
            If Module1.booLockedByRemote = False Then
                btnConnect.Enabled = True
                btnShowMenu.Enabled = True
                btnMaskingGen.Enabled = True
                btnInput.Enabled = True
                btnOutput.Enabled = True

            End If
        End If

    End Sub

    Private Sub ShowTransAndRecOnDeviceListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTransAndRecOnDeviceListToolStripMenuItem.Click
        'Shows the bundle Tx and Rx associated with each device
        If ShowTransAndRecOnDeviceListToolStripMenuItem.Checked = True Then
            Module1.booShowBundleNos = True
        Else
            Module1.booShowBundleNos = False
        End If
        ' The flag is set and PutConfig runs before btnRefreshNetwork_Click, so the refresh runs
        ' after the new setting is in place.
        Module1.PutConfig()
        btnRefreshNetwork_Click(sender, e)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ShowNotesOnDeviceListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowNotesOnDeviceListToolStripMenuItem.Click
        'changes flag which governs whether or not notes are visible and maintains the menu header

        If ShowNotesOnDeviceListToolStripMenuItem.Checked = True Then
            Module1.booShowNotes = True
        Else
            Module1.booShowNotes = False
        End If
        ' Same order as the bundle menu: set the flag, save the configuration, then rebuild the
        ' device list.
        Module1.PutConfig()
        btnRefreshNetwork_Click(sender, e)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ShowScheduleInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowScheduleInformationToolStripMenuItem.Click
        'changes flag which governs whether or not schedeule info is vissible and maintains the menu header
        If ShowScheduleInformationToolStripMenuItem.Checked = True Then
            Module1.booShowSchedule = True
        Else
            Module1.booShowSchedule = False
        End If
        ' Same order again, this time for the schedule column.
        Module1.PutConfig()
        btnRefreshNetwork_Click(sender, e)
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub lblScheduleID_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns the gain as the second column of the GainControlValues row, from 1 to 77, whose
    ''' first column equals the raw reply. For example, if the value matches GainControlValues(5,
    ''' 1), the result is GainControlValues(5, 2). Only v3 and v4 devices get a variable added. A
    ''' missing match or a device error leaves "0", and any exception also returns "0".
    ''' </summary>
    Private Function Get_ALC_level(ByVal alc_IP As String) As String
        'Reads the current value of the specified ALC control MIB and returns it as dB string


        Dim RequestMessage As GetMessage
        Dim Getslave As ManagerSlave
        Dim tmpDeviceType As String
        Dim instance As Variable
        Dim strValue As String
        Dim ResponseMessage As ResponseMessage
        Dim intLoop As Integer
        Dim intCounter As Integer


        ' Called outside the Try block, so errors raised while the device type is read are not
        ' caught by this function.
        tmpDeviceType = GetDeviceType(alc_IP)    ' returns the device type (of evralix series device) ie DS8000 v1

        Get_ALC_level = "0"

        Try
            Getslave = New ManagerSlave(Manager1)
            RequestMessage = New GetMessage

            'Tests to see which GAIN CONTROL MIBS neeed to be requested, based on device type
            If tmpDeviceType = "DS8000 v3" Then
                RequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886"))   'Get_ALC_level


            ElseIf tmpDeviceType = "DS8000 v4" Then
                RequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1109"))
            End If

            ResponseMessage = Getslave.GetResponse(RequestMessage, alc_IP)


            If ResponseMessage.ErrorStatus = ErrorStatus.NoError Then
                ' The configuration form's IP label is set from Module1.strIP, not from alc_IP.
                myfrmConfigDevice.lblIP.Text = Module1.strIP

                intCounter = 1
                For Each instance In ResponseMessage.Variables
                    strValue = instance.Value.ToString

                    Select Case intCounter
                        Case 1
                            'Value found in strValue should be same as in first part of arrays 
                            For intLoop = 1 To 77
                                ' CDbl raises an error on a value that is not a number; the Catch
                                ' below then returns "0".
                                If CDbl(strValue) = GainControlValues(intLoop, 1) Then
                                    Get_ALC_level = GainControlValues(intLoop, 2)
                                    Exit For
                                End If
                            Next

                    End Select
                    intCounter = intCounter + 1
                Next
            End If

        Catch ex As Exception
            Get_ALC_level = 0
            Exit Function
        End Try

    End Function

End Class
