' Handles zone mirroring, the hover hints shown in the main status text box, menu routing that
' depends on the device firmware type, a zone consistency check and a bulk zone conversion over
' SNMP. Mirroring and the bulk conversion both act on the addresses listed in ListBox_IP and on
' flags shared with the masking, input, output and PoE limiter forms, whose banner text is
' rewritten to show the zone's state. VerifyZoneIntegrity queries each listed device and enables
' or disables the link and mirror check boxes, so it must run after the list is filled. The Active
' Emitter action writes one SNMP value to each device, then calls per-zone helpers in a fixed
' order before reloading the list.
Imports Dart.Snmp
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles zone mirroring. In demo mode only the mirrored and linked flags and the navigation
    ''' lock change, and the method returns before any form or device control is touched. Otherwise
    ''' linking and mirroring are kept mutually exclusive: checking mirror clears both the link
    ''' check box and booLinked.
    ''' </summary>
    Private Sub chkMirror_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMirror.Click

        If booDemoMode = True Then
            If chkMirror.Checked = True Then
                booMirrored = True
                booLinked = False
                Call LockNavigation()
            Else
                booMirrored = False
                booLinked = False
                Call UnLockNavigation()
            End If
            Exit Sub
        End If
        ' Both equalizer range menu items are disabled on every non-demo click, whether mirroring
        ' is being turned on or off, and nothing in this method re-enables them.
        ToolStrip125to10k.Enabled = False
        ToolStrip100to8k.Enabled = False
        ' Turning mirroring on: each sub-form that is currently open (its active flag is set) gets
        ' a red-on-white warning naming the zone from ComboBox1, so edits made there are flagged
        ' as zone-wide.
        If chkMirror.Checked = True Then
            chkLinkZone.Checked = False
            myfrmConfigDevice.Hide()

            booLinked = False
            If booGenActive = True Then

                myformMasking.txtGenDemo.BackColor = Color.White
                myformMasking.txtGenDemo.ForeColor = Color.Red
                myformMasking.txtGenDemo.Text = ComboBox1.Text & " is MIRRORED!    A CHANGE TO ANY CONTROL WILL MIRROR ALL GENERATOR / EQUALIZER SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS"

            End If
            If booInputActive = True Then

                myformInputMgr.txtInputDemo.BackColor = Color.White
                myformInputMgr.txtInputDemo.ForeColor = Color.Red
                myformInputMgr.txtInputDemo.Text = ComboBox1.Text & " is MIRRORED!    A CHANGE TO ANY CONTROL WILL MIRROR ALL GENERATOR / EQUALIZER SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS"

            End If
            If booOutActive = True Then

                myformOutputMgr.txtOutputDemo.BackColor = Color.White
                myformOutputMgr.txtOutputDemo.ForeColor = Color.Red
                myformOutputMgr.txtOutputDemo.Text = ComboBox1.Text & " is MIRRORED!    A CHANGE TO ANY CONTROL WILL MIRROR ALL GENERATOR / EQUALIZER SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS"

            End If
            ' The PoE limiter banner is changed only when the current device mode is the v3 type.
            ' The restore path further down has no such condition.
            If booPoELimiterActive = True And DeviceMode = "DS8000 v3" Then

                myformPoElimiter.lblSyncInfo.BackColor = Color.White
                myformPoElimiter.lblSyncInfo.ForeColor = Color.Red
                myformPoElimiter.lblSyncInfo.Text = ComboBox1.Text & " is MIRRORED!    A CHANGE TO ANY CONTROL WILL MIRROR ALL GENERATOR / EQUALIZER SETTINGS FOR THE ENTIRE ZONE TO THE CURRENTLY DISPLAYED SETTINGS"


            End If

            ' Connect and refresh stay disabled while mirrored, so the user cannot reconnect or
            ' reload the device list until mirroring is turned off and the Else branch re-enables
            ' them. Meters are then shown and navigation locked.
            btnConnect.Enabled = False
            booMirrored = True
            btnRefreshNetwork.Enabled = False
            Call btnShowVU_Click(sender, e)
            Call LockNavigation()

        ElseIf booDemoMode = True Then
            btnConnect.Enabled = True
            booMirrored = False

            myformOutputMgr.txtOutputDemo.Visible = True
            myformOutputMgr.txtOutputDemo.BackColor = Color.LightCyan
            myformOutputMgr.txtOutputDemo.ForeColor = Color.Black
            myformOutputMgr.txtOutputDemo.Text = "DS8000: Every individual speaker has a 12 channel mixer offering 8 network audio channels and 4 masking generator channels and a single gain control for the mixed speaker output."

            If booInputActive = False And booOutActive = False And booGenActive = False Then
                btnRefreshNetwork.Enabled = True
                Call btnHideMeters_Click(sender, e)
                Call UnLockNavigation()
            End If
        Else
            ' Turning mirroring off in live mode: each open sub-form's banner goes back to the
            ' connection summary built from strIP, DeviceMode and strLocCode.
            If booGenActive = True Then

                myformMasking.txtGenDemo.BackColor = Color.LightCyan
                myformMasking.txtGenDemo.ForeColor = Color.Black
                myformMasking.txtGenDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

            End If
            If booInputActive = True Then

                myformInputMgr.txtInputDemo.BackColor = Color.LightCyan
                myformInputMgr.txtInputDemo.ForeColor = Color.Black
                myformInputMgr.txtInputDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

            End If
            If booOutActive = True Then

                myformOutputMgr.txtOutputDemo.BackColor = Color.LightCyan
                myformOutputMgr.txtOutputDemo.ForeColor = Color.Black
                myformOutputMgr.txtOutputDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

            End If
            If booPoELimiterActive = True Then

                myformPoElimiter.lblSyncInfo.BackColor = Color.LightCyan
                myformPoElimiter.lblSyncInfo.ForeColor = Color.Black
                myformPoElimiter.lblSyncInfo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

            End If
            btnConnect.Enabled = True
            booMirrored = False

            ' Navigation is unlocked, refresh re-enabled and meters hidden only when no sub-form
            ' is open. If any of the four is still open, navigation stays locked and refresh stays
            ' disabled.
            If booInputActive = False And booOutActive = False And booGenActive = False And booPoELimiterActive = False Then
                btnRefreshNetwork.Enabled = True
                Call btnHideMeters_Click(sender, e)
                Call UnLockNavigation()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Generators menu item opens the same editor that the Outputs menu item opens on the v4
    ''' device mode (see ToolStripMenuItem18_Click).
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripGenerators.Click

        NewEQToolStripMenuItem_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Each MouseHover/MouseLeave pair below uses txtMainDemo as a hint line. Hover writes the hint
    ''' on a LightCyan background, and leave clears the text and restores Gainsboro.
    ''' </summary>
    Private Sub btnConnect_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConnect.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Device Configuration."
    End Sub

    Private Sub btnConnect_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConnect.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    ''' <summary>
    ''' On the v4 device mode the Outputs route leads to the generator editor, as in
    ''' ToolStripMenuItem18_Click, so the hint text follows DeviceMode.
    ''' </summary>
    Private Sub btnOutput_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutput.MouseHover
        If DeviceMode = "DS8000 v4" Then
            txtMainDemo.BackColor = Color.LightCyan
            txtMainDemo.Text = "Generator, Input and Speaker Controls."
        Else
            txtMainDemo.BackColor = Color.LightCyan
            txtMainDemo.Text = "Output and Mixer Controls."
        End If
    End Sub

    Private Sub btnOutput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutput.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnInput_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInput.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Input Controls"
    End Sub

    Private Sub btnInput_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInput.MouseLeave
        txtMainDemo.Text = ""
        txtMainDemo.BackColor = Color.Gainsboro
    End Sub

    Private Sub btnMaskingGen_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaskingGen.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Masking Generators"
    End Sub

    Private Sub btnMaskingGen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaskingGen.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnRefreshNetwork_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshNetwork.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Refresh the device list"
    End Sub

    Private Sub btnRefreshNetwork_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshNetwork.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnZoneUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoneUp.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Change selected Zone"
    End Sub

    Private Sub btnZoneUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoneUp.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub



    Private Sub btnZoneDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoneDown.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Change selected zone."
    End Sub

    Private Sub btnZoneDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoneDown.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnAdjustAllMasking_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustAllMasking.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Adjust sound masking levels system-wide."

    End Sub

    Private Sub btnAdjustAllMasking_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustAllMasking.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnSaveFirm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveFirm.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Save system start-up settings."

    End Sub

    Private Sub btnSaveFirm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveFirm.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub


    Private Sub btnLock_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLock.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Lock Privacy Manager access."
    End Sub

    Private Sub btnLock_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLock.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnShowVU_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowVU.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Show masking, input and output monitor for selected device."
    End Sub

    Private Sub btnShowVU_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowVU.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnShowMenu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowMenu.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Show drop-down Menu."
    End Sub

    Private Sub btnShowMenu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowMenu.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    ''' <summary>
    ''' Forces a full repaint of the form and its child controls once the user finishes resizing.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call Refresh()
    End Sub


    Private Sub btnAdjustZone_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustZone.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Adjust sound masking levels for Selected Zone."
    End Sub

    Private Sub btnAdjustSpeaker_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustSpeaker.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Adjust sound masking levels for the Selected Speaker."
    End Sub
    Private Sub btnAdjustZone_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustZone.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnAdjustSpeaker_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjustSpeaker.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    ''' <summary>
    ''' The profile hints are fixed text per button number and are not read from the stored
    ''' profiles.
    ''' </summary>
    Private Sub btnProfile1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile1.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 1"
    End Sub

    Private Sub btnProfile2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile2.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 2"
    End Sub

    Private Sub btnProfile2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile2.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile3.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 3"
    End Sub

    Private Sub btnProfile3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile3.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile4.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 4"
    End Sub

    Private Sub btnProfile4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile4.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile5.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 5"
    End Sub

    Private Sub btnProfile5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile5.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile6.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 6"
    End Sub

    Private Sub btnProfile6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile6.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile7.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 7"
    End Sub

    Private Sub btnProfile7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile7.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    Private Sub btnProfile8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile8.MouseHover
        txtMainDemo.BackColor = Color.LightCyan
        txtMainDemo.Text = "Load Saved Profile 8"
    End Sub

    Private Sub btnProfile8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfile8.MouseLeave
        txtMainDemo.BackColor = Color.Gainsboro
        txtMainDemo.Text = ""
    End Sub

    ''' <summary>
    ''' On the v4 device mode the Inputs menu only reports that it is unavailable. Every other mode
    ''' opens the input manager.
    ''' </summary>
    Private Sub ToolStripInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripInputs.Click
        If DeviceMode = "DS8000 v4" Then
            MsgBox("Not available")
        Else
            Call InputManagerToolStripMenuItem1_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' v4 devices route Outputs to the same editor as the Generators menu, and other modes open the
    ''' output manager.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripOutputs.Click
        If DeviceMode = "DS8000 v4" Then
            Call NewEQToolStripMenuItem_Click(sender, e)
        Else
            Call OutputManagerToolStripMenuItem2_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' This menu entry reuses the Connect button handler, so both paths behave identically.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDeviceConfig.Click
        Call btnConnect_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Scans every address in ListBox_IP, reads each one's device type, and reads two SNMP values
    ''' for v3 devices only. It then reports every inconsistency it finds in a single message box.
    ''' The only controls it changes are the link and mirror check boxes.
    ''' </summary>
    Public Sub VerifyZoneIntegrity()
        Dim i As Integer
        Dim i2 As Integer
        Dim n As Integer
        Dim x As String
        ' One row per listed device. Column 1 holds the type, column 2 the address, and columns 3
        ' and 4 the two SNMP values; columns 0 and 5 are unused. With an empty list the upper
        ' bound is -1, the array has no rows and the loop below does nothing.
        Dim AllDevices(ListBox_IP.Items.Count - 1, 5) As String
        Dim tmparray(3) As String
        Dim Ver1 As Integer
        Dim Ver2 As Integer
        Dim Ver3 As Integer
        Dim Ver4 As Integer
        Dim tmpStr As String
        Dim ActiveEmitters As Integer
        Dim PlenumUnits As Integer

        ' i and i2 count the v3 devices whose first SNMP value equals one of two fixed strings.
        ' Together they drive the equalizer-range warning.
        i = 0
        i2 = 0
        ActiveEmitters = 0
        PlenumUnits = 0

        For n = 0 To ListBox_IP.Items.Count - 1
            ' tmpIP is not declared in this method, so it is shared state and is left holding the
            ' last address scanned.
            tmpIP = ListBox_IP.Items(n)

            AllDevices(n, 1) = GetDeviceType(tmpIP)
            AllDevices(n, 2) = tmpIP
            If AllDevices(n, 1) = "DS8000 v3" Then
                Try
                    ' Only v3 devices are queried. Any failure in the exchange is swallowed by the
                    ' empty Catch, so a failure before the assignments leaves columns 3 and 4
                    ' unset, and that device then adds to the version count only.
                    Dim manager2 As New ManagerSlave(Manager1)

                    'Create SNMP GET message
                    Dim gMsg As New GetMessage

                    'GET specific values
                    gMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544"))
                    gMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))
                    'Send GET message & get response
                    Dim gresponse As ResponseMessage = manager2.GetResponse(gMsg, tmpIP)
                    Dim intLoop As Integer
                    ' The buffer is cleared for every device, so a response with a non-zero error
                    ' status leaves columns 3 and 4 as Nothing instead of inheriting the previous
                    ' device's values.
                    Array.Clear(tmparray, 0, tmparray.Length)

                    If gresponse.ErrorStatus = 0 Then
                        ' Response values are stored from index 1 in request order, so tmparray(1)
                        ' holds the first requested variable and tmparray(2) the second.
                        intLoop = 1
                        For Each v As Variable In gresponse.Variables
                            tmpStr = v.Value.ToString
                            tmparray(intLoop) = tmpStr
                            intLoop = intLoop + 1
                        Next
                    End If
                    AllDevices(n, 3) = tmparray(1)
                    AllDevices(n, 4) = tmparray(2)

                    If AllDevices(n, 3) = "1602741433" Then
                        i = i + 1
                    ElseIf AllDevices(n, 3) = "2141049338" Then
                        i2 = i2 + 1
                    End If
                    ' Mid(..., 2) skips the first character before searching. For example,
                    ' "111111111" becomes "11111111", which contains "1" but no "0", so the device
                    ' counts only as an active emitter; "101" would be counted in both totals.
                    If InStr(Mid(AllDevices(n, 4), 2), "1", CompareMethod.Text) > 0 Then
                        ActiveEmitters = ActiveEmitters + 1
                    End If

                    If InStr(Mid(AllDevices(n, 4), 2), "0", CompareMethod.Text) > 0 Then
                        PlenumUnits = PlenumUnits + 1
                    End If


                Catch : End Try

            End If
            ' Because of ElseIf, each device is counted under the first version tag found in its
            ' type string, checked in the order v1, v2, v3, v4.
            If InStr(AllDevices(n, 1), "v1", CompareMethod.Text) <> 0 Then
                Ver1 = Ver1 + 1
            ElseIf InStr(AllDevices(n, 1), "v2", CompareMethod.Text) <> 0 Then
                Ver2 = Ver2 + 1
            ElseIf InStr(AllDevices(n, 1), "v3", CompareMethod.Text) <> 0 Then
                Ver3 = Ver3 + 1
            ElseIf InStr(AllDevices(n, 1), "v4", CompareMethod.Text) <> 0 Then
                Ver4 = Ver4 + 1
            End If
        Next
        x = ""
        ' Only pairings that include v3 are tested, and only the first matching pair is reported.
        ' Any of these pairings disables both the link and mirror check boxes.
        If Ver3 > 0 And Ver4 > 0 Then
            Me.chkLinkZone.Enabled = False
            Me.chkMirror.Enabled = False
            x = "Zones cannot contain mixed firmware versions!" & vbCr & vbCr & "Zone has " & Ver3 & "ea. DS8000 v3 and " & Ver4 & "ea. DS8000 v4 assigned to the same zone."
        ElseIf Ver3 > 0 And Ver1 > 0 Then
            Me.chkLinkZone.Enabled = False
            Me.chkMirror.Enabled = False
            x = "Zones cannot contain mixed firmware versions!" & vbCr & vbCr & "Zone has " & Ver3 & "ea. DS8000 v3 and " & Ver1 & "ea. DS8000 v1 assigned to the same zone."
        ElseIf Ver3 > 0 And Ver2 > 0 Then
            Me.chkLinkZone.Enabled = False
            Me.chkMirror.Enabled = False
            x = "Zones cannot contain mixed firmware versions!" & vbCr & vbCr & "Zone has " & Ver3 & "ea. DS8000 v3 and " & Ver2 & "ea. DS8000 v2 assigned to the same zone."
        End If

        ' A blank-line separator is appended whenever earlier text exists, before each following
        ' section, so all findings appear in one message.
        If x <> "" Then x &= vbCr & vbCr
        ' This warning fires only when at least one device matched each of the two fixed values
        ' read into column 3.
        If i > 0 And i2 > 0 Then
            x &= "This zone currently includes 100Hz-8k masking equalizers and 125Hz-10K masking equalizers. 1/3 octave band equalizer center frequencies must be consistent within a zone. Please choose the desired zone-wide equalizer setting from the System Menu."
        End If
        If x <> "" Then x &= vbCr & vbCr
        ' The emitter/plenum mix is checked only for zones with more than one device.
        If ListBox_IP.Items.Count > 1 Then
            If ActiveEmitters > 0 And PlenumUnits > 0 Then x &= "This zone currently includes Active Emitters and Plenum Speakers. Speaker/Emitter type must be consistent within a zone. Please create separate zones for Active Emitters and Plenum Speakers."
        End If
        If x <> "" Then MsgBox(x)
        ' Linking is also disabled for the v1 and v2 device modes, whatever the scan found.
        ' Mirroring is not affected by this line.
        If DeviceMode = "DS8000 v1" Or DeviceMode = "DS8000 v2" Then Me.chkLinkZone.Enabled = False

    End Sub
    ''' <summary>
    ''' Converts every device of the selected zone to the Active Emitter setup. Two guards run
    ''' first: the zone-wide EQ range read for strIP must not be the 100 Hz one, and a specific zone
    ''' rather than "All Controllers" must be selected.
    ''' </summary>
    Private Sub ActiveEmitterToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiveEmitterToolStrip.Click
        Dim i As Integer
        Dim strIP9 As String
        If GetEQRange100(strIP) = True Then
            MsgBox("You must set zone-wide Masking EQ range to 125 Hz to 10K before changing this zone to Active Emitter.", MsgBoxStyle.Exclamation, "Privacy Manager")
            Exit Sub
        End If
        If ComboBox1.Text = "All Controllers" Then
            MsgBox("Select desired Zone and click refresh before selecting this option.", MsgBoxStyle.Exclamation, "Active Emitter Config.")
            Exit Sub
        End If
        ' MsgBox returns 6 for Yes. The same variable i is then reused as the loop index.
        i = MsgBox("Do you want to set " & ComboBox1.Text & " for Active Emitters?" & vbCr & vbCr & "All PoE limiters and Input filters will be set to the default Active Emitter configuration. A,B,C and D masking generators will be linked and set to the default Active Emitter EQ." & vbCr & vbCr & "DS8000 speaker outputs will be set to alternate between generators A,B,C and D." & vbCr & vbCr & "Select Yes to Accept or No to cancel this action", MsgBoxStyle.YesNo, "Active Emitter Configuration")
        If i = 6 Then
            ' If the device list has not been refreshed, it is reloaded first, so the loop works
            ' on the zone's current members.
            If booListUpdated = False Then Call btnRefreshNetwork_Click(sender, e)
            For i = 0 To ListBox_IP.Items.Count - 1
                strIP9 = ListBox_IP.Items(i)
                ' The status bar is refreshed explicitly because the loop runs on the UI thread,
                ' and the text would otherwise not repaint until all devices are done.
                txtStatusBar.ForeColor = Color.Red
                txtStatusBar.Text = "  setting: " + strIP9
                txtStatusBar.Refresh()
                Try
                    Dim manager2 As New ManagerSlave(Manager1)

                    'Create SNMP SET message
                    Dim gMsg As New SetMessage
                    ' The SET below writes 111111111 to the same variable that VerifyZoneIntegrity
                    ' reads into column 4. A later scan therefore counts this unit as an active
                    ' emitter and not as a plenum unit.
                    gMsg.Community = "Private"
                    'SET specific values
                    gMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0", New SimpleType.Integer(111111111)))

                    'Send SET message & get response
                    Dim gresponse As ResponseMessage = manager2.GetResponse(gMsg, strIP9)
                    ' A non-zero SNMP error status is only reported, and the helper calls below
                    ' still run for that device.
                    If gresponse.ErrorStatus <> 0 Then
                        Call MsgBox("Error in set SNMP Set Emitters " & strIP9 & " " & gresponse.ErrorStatus.ToString())
                    End If
                    ' The helpers run in this order for each device, all with mode 2 except
                    ' SetGenLink, which receives 1. An exception in any of them skips the rest for
                    ' that device and shows its message, and the loop then moves on to the next
                    ' address.
                    Call SetPoeLimitersPerZone(sender, e, 2, strIP9)
                    Call SetInputFiltersPerZone(sender, e, 2, strIP9)
                    Call SetOutputMixerForActiveEmitters(sender, e, 2, strIP9)
                    Call SetGenLink(1, strIP9)
                    Call SetCurveByZone(sender, e, 2, strIP9)
                    Call SetDirty(strIP9)


                Catch ex As Exception
                    Call MsgBox("Error in Active Emitter configuration " & strIP9 & " " & ex.Message)
                End Try
            Next
            ' The list is reloaded once after all devices have been set, so the form reflects the
            ' new configuration.
            Call btnRefreshNetwork_Click(sender, e)
        End If
    End Sub
End Class
