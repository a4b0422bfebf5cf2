' Provides the per-device settings window, which reads and writes values on the connected device
' over SNMP through the Dart.Snmp manager and keeps frmMain's controls in step. Editable labels
' are double-clicked to pick an OID and a value type, and doSetRequest then shows frmSet and sends
' a single-variable set to strIP. In "DS8000 v4" mode the window also reads and writes a channel
' number, and the matching frmMain label is highlighted. Much of the state is shared with other
' forms through module-level values such as DeviceMode, strIP, tmpSetDeviceValue and the boo*
' flags. Closing the window hides it rather than disposing it, and restores the main window.
Imports Dart.Snmp

Public Class frmConfigDevice

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Only v4 devices have a channel to save. The channel is written first and then read back,
        ' so cbChannel and frmMain's channel labels show what the device holds and not just what
        ' was typed.
        If DeviceMode = "DS8000 v4" Then
            Call Setv4Channel()
            Call Getv4Channel()

        End If

        ' Closing goes through frmConfigDevice_FormClosing, where the window is hidden instead of
        ' disposed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs each time the window gains focus, so in v4 mode the channel is read from the device
    ''' again on every activation.
    ''' </summary>
    Private Sub frmConfigDevice_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        lblIP.Visible = True
        If DeviceMode = "DS8000 v4" Then
            cbChannel.Visible = True
            lblChannel.Visible = True
            ' In v4 mode the bundle labels move down to make room for the channel combo box; the
            ' other branch puts them back at the higher position.
            lblBundleOUT.Left = 329
            lblBundleOUT.Top = 62
            lblCNTrn.Left = 246
            lblCNTrn.Top = 64
            Call Getv4Channel()
            btnMaskingGen.Visible = False
            btnInput.Visible = False
            btnOutput.Enabled = True
        Else
            cbChannel.Visible = False
            lblChannel.Visible = False
            lblBundleOUT.Left = 329
            lblBundleOUT.Top = 34
            lblCNTrn.Left = 246
            lblCNTrn.Top = 37
            btnMaskingGen.Visible = True
            btnInput.Visible = True
            btnOutput.Visible = True
            btnMaskingGen.Enabled = True
            btnInput.Enabled = True
            btnOutput.Enabled = True

        End If
        booConfigActive = True

    End Sub

    Private Sub frmConfigDevice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user-initiated closes are intercepted. Any other close reason is left alone and is
        ' not cancelled.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub

        ' Demo mode leaves the main timer off and most file and configuration menus disabled, and
        ' stops any WAV playback in frmOutput.
        If booDemoMode Then

            frmMain.TimerMain1.Enabled = False

            Me.Text = "SoldevanPro Privacy Manager DEMO MODE"
            frmMain.TimerSchedules.Enabled = True

            frmMain.txtTime.ForeColor = Color.Gray
            frmMain.txtTime.Text = " Timer Status"
            frmMain.txtMainDemo.Text = "The home screen displays all network devices, level adjustment buttons and Profile buttons."

            frmMain.LoadConfigurationFromFileToolStripMenuItem.Enabled = False
            frmMain.SaveConfigurationToFileToolStripMenuItem.Enabled = False

            frmMain.SaveSystemSettingsToDiskFileToolStripMenuItem.Enabled = False
            frmMain.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Enabled = False
            frmMain.OutputManagerToolStripMenuItem2.Enabled = True
            frmMain.SoundmaskingToolStripMenuItem.Enabled = False
            frmOutput.StopWavs(sender, e)
        Else
            Me.Text = (DeviceMode)

            ' Schedule timers resume only when timer mode is on and the meters are not shown.
            If booTimerMode = True And booShowMeters = False Then
                frmMain.TimerSchedules.Enabled = True
                frmMain.txtTime.ForeColor = Color.Green
                frmMain.txtTime.Text = " Timers Active"
            End If

        End If

        frmMain.NetworkToolStripMenuItem.Enabled = True
        frmMain.ViewToolStripMenuItem.Enabled = True
        frmMain.SoundmaskingToolStripMenuItem.Enabled = False
        frmMain.btnRefreshNetwork.Visible = True
        frmMain.ComboBox1.Enabled = True
        frmMain.ComboBox1.Visible = True

        ' Marks the device as disconnected, so the double-click editors on this form do nothing
        ' until a connection is made again.
        booConnected = False

        frmMain.UnLockNavigation()
        If booUsePasswords = True Then
            frmMain.btnLock.Enabled = False
            frmMain.btnLock.Visible = True
            frmMain.btnUnlock.Visible = False

        Else
            frmMain.btnLock.Enabled = False
            frmMain.btnLock.Visible = True
            frmMain.btnUnlock.Visible = False
        End If
        frmMain.ListView1.Enabled = True
        frmMain.ListView1.Focus()
        booConfigActive = False

        ' Each sub-window opened from this form is hidden, and its flag is cleared so it is not
        ' treated as open next time.
        If booGenActive = True Then
            booGenActive = False
            frmMain.myformMasking.Hide()
        End If

        If booInputActive = True Then
            booInputActive = False
            frmMain.myformInputMgr.Hide()
        End If
        If booOutActive = True Then
            booOutActive = False
            frmMain.myformOutputMgr.Hide()
        End If

        If booPoELimiterActive = True Then
            booPoELimiterActive = False
            frmMain.myformPoElimiter.Hide()
        End If

        frmMain.txtConDevInfo.Text = ""
        frmMain.btnHideMeters_Click(sender, e)

        If booBigList Then
            frmMain.BigDeviceListToolStripMenuItem_Click(sender, e)
        End If

        ' The close is cancelled and the form is hidden, so later Show calls reuse this same
        ' instance and its controls.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub frmConfigDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub


    ''' <summary>
    ''' Sends one SNMP get for the channel variable and parses the reply with Val. For example, "3"
    ''' gives 3, and a non-numeric reply gives 0. If the device returns an error status, RetChannel
    ''' stays 0, so cbChannel shows 0 and no channel label is lit. Values outside 1 to 8 leave
    ''' v4ChannelNo unchanged.
    ''' </summary>
    Public Sub Getv4Channel()
        Dim RetChannel As Integer
        Dim strChannel As String
        Dim ManagerSlave1 As New ManagerSlave(Me.Manager1)
        Dim GarMsg1 As New GetMessage
        Dim counter As Integer
        Dim vBasics4 As Variable

        'set get vtext
        GarMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))

        'set response
        Dim resp As ResponseMessage = ManagerSlave1.GetResponse(CType(GarMsg1, RequestMessage), strIP)

        If resp.ErrorStatus = 0 Then

            counter = 1
            ' Only one variable was requested, so the loop runs over the single returned value. If
            ' more came back, the last one would win.
            For Each vBasics4 In resp.Variables
                strChannel = vBasics4.Value.ToString()
                RetChannel = Val(vBasics4.Value.ToString())
                counter = counter + 1
            Next

        Else
            MsgBox("Error in GetChannel DS8000 v4 " & resp.ErrorStatus.ToString(), MsgBoxStyle.Critical)
        End If

        Me.cbChannel.Text = RetChannel

        ' All eight channel labels are cleared first so that exactly one, or none, is lit after
        ' the Select Case.
        frmMain.Label1.Enabled = False
        frmMain.Label2.Enabled = False
        frmMain.Label3.Enabled = False
        frmMain.Label4.Enabled = False
        frmMain.Label5.Enabled = False
        frmMain.Label6.Enabled = False
        frmMain.Label7.Enabled = False
        frmMain.Label8.Enabled = False

        Select Case RetChannel
            Case 1
                frmMain.Label1.Enabled = True
                v4ChannelNo = 1
            Case 2
                frmMain.Label2.Enabled = True
                v4ChannelNo = 2
            Case 3
                frmMain.Label3.Enabled = True
                v4ChannelNo = 3
            Case 4
                frmMain.Label4.Enabled = True
                v4ChannelNo = 4
            Case 5
                frmMain.Label5.Enabled = True
                v4ChannelNo = 5
            Case 6
                frmMain.Label6.Enabled = True
                v4ChannelNo = 6
            Case 7
                frmMain.Label7.Enabled = True
                v4ChannelNo = 7
            Case 8
                frmMain.Label8.Enabled = True
                v4ChannelNo = 8

        End Select
    End Sub

    ''' <summary>
    ''' Writes the combo box text as an SNMP integer to the same OID that Getv4Channel reads, using
    ''' the "Private" community. On success the device is flagged through frmMain.SetDirty.
    ''' </summary>
    Private Sub Setv4Channel()

        Dim ManagerSlave1 As New ManagerSlave(Me.Manager1)
        Dim GarMsg1 As New SetMessage

        tmpSetDeviceValue = Me.cbChannel.Text

        GarMsg1.Community = "Private"
        GarMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444", New SimpleType.Integer(tmpSetDeviceValue)))

        'set response
        Dim resp As ResponseMessage = ManagerSlave1.GetResponse(CType(GarMsg1, RequestMessage), strIP)

        If resp.ErrorStatus = 0 Then
            frmMain.SetDirty(strIP)

        Else
            MsgBox("There was an error with the Set Bundle operation: " & resp.ErrorStatus.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Sends a set only when frmSet returns OK. The value sent is whatever tmpSetDeviceValue holds
    ''' at that point, and strCurrentValue is not read here. Only "integer" and "string" types add a
    ''' variable; any other type sends a set with no variables.
    ''' </summary>
    Private Sub doSetRequest(ByVal tmpOID As String, ByVal strCurrentValue As String, ByVal strType As String, ByVal strDesc As String)

        Dim dlg As New frmSet()

        If dlg.ShowDialog() = DialogResult.OK Then

            Dim resp As ResponseMessage
            Dim ManagerSlave1 As New ManagerSlave(Me.Manager1)
            Dim SetMsg1 As New SetMessage
            ' These two fields are fixed-width: the entered text is padded with spaces or cut to
            ' 36 or 10 characters, and then a shared suffix is appended. For example,
            ' "Lobby-North-Wing" becomes "Lobby-Nort" followed by strLoudspeakerZones.
            If strDesc = "Edit Notes for this device." Then
                tmpSetDeviceValue = Mid(tmpSetDeviceValue & Space(36), 1, 36) & strMuteHold
            ElseIf strDesc = "Set Location" Then
                tmpSetDeviceValue = Mid(tmpSetDeviceValue & Space(10), 1, 10) & strLoudspeakerZones
            End If

            SetMsg1.Community = "Private"

            If strType = "integer" Then
                SetMsg1.Variables.Add(New Variable(tmpOID, New SimpleType.Integer(tmpSetDeviceValue)))

            ElseIf strType = "string" Then
                SetMsg1.Variables.Add(New Variable(tmpOID, New SimpleType.OctetString(tmpSetDeviceValue)))
            End If

            resp = ManagerSlave1.GetResponse(CType(SetMsg1, RequestMessage), strIP)

            If resp.ErrorStatus = 0 Then


            Else
                MsgBox("There was an error with the Set Request operation: " & resp.ErrorStatus.ToString)
                ' Failed sets are counted in the shared sysErrorCount as well as shown to the
                ' user.
                sysErrorCount = sysErrorCount + 1
            End If

        End If

    End Sub

    Private Sub frmConfigDevice_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'create gradient across the form
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Paints a vertical gradient from WhiteSmoke at the top to SlateGray at the bottom. The
        ' brush is disposed straight after use to release its GDI handle.
        Dim b As Brush = New Drawing2D.LinearGradientBrush(r, Color.WhiteSmoke, Color.SlateGray, Drawing2D.LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(b, r)
        b.Dispose()

    End Sub


    Private Sub pbox3008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbox3008.Click

    End Sub

    ''' <summary>
    ''' The label edit handlers below all follow the same pattern: set the shared description,
    ''' current value, type and OID, call doSetRequest, and then copy tmpSetDeviceValue back into
    ''' the label. The label is updated even if the dialog was cancelled, in which case it shows the
    ''' last value tmpSetDeviceValue held.
    ''' </summary>
    Private Sub lblLocation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLocation.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Set Location"
            strCurrentValue = Trim(lblLocation.Text)
            strType = "string"
            tmpOID = "1.3.6.1.2.1.1.6.0"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            ' Shows only the first 10 characters, so the appended zone suffix added in
            ' doSetRequest stays hidden.
            lblLocation.Text = Mid(tmpSetDeviceValue, 1, 10)
        End If
    End Sub


    Private Sub lblContact_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContact.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Edit Notes for this device."
            strCurrentValue = Trim(lblContact.Text)
            strType = "string"
            tmpOID = "1.3.6.1.2.1.1.4.0"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            ' Shows only the 36-character notes part and hides the appended strMuteHold suffix.
            lblContact.Text = Mid(tmpSetDeviceValue, 1, 36)
        End If
    End Sub

    Private Sub lblBundleOUT_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBundleOUT.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Set Transmit Bundle"
            strCurrentValue = lblBundleOUT.Text
            tmpOID = "1.3.6.1.4.1.2680.1.1.7.1.1.2.1"
            strType = "integer"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            lblBundleOUT.Text = tmpSetDeviceValue
        End If
    End Sub

    Private Sub lblBundleIN_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBundleIN.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Set Recieve Bundle"
            strCurrentValue = lblBundleIN.Text
            tmpOID = "1.3.6.1.4.1.2680.1.1.6.1.1.2.1"
            strType = "integer"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            lblBundleIN.Text = tmpSetDeviceValue
        End If
    End Sub

    Private Sub lblName_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Control Zone"
            strCurrentValue = lblName.Text
            strType = "string"
            tmpOID = "1.3.6.1.2.1.1.5.0"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            lblName.Text = tmpSetDeviceValue
        End If
    End Sub

    Private Sub lblIP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIP.DoubleClick
        ' Unlike the other editors, this one checks only booConnected and not booDeviceValid.
        If booConnected Then
            frmSetIP.Show()
        End If
    End Sub

    Private Sub lblScheduleID_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblScheduleID.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Set schedule"
            strCurrentValue = lblScheduleID.Text
            tmpOID = "1.3.6.1.4.1.2680.1.1.10.1.6.0"
            strType = "integer"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            lblScheduleID.Text = tmpSetDeviceValue
        End If
    End Sub

    Private Sub lblMoveInSchedule_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMoveInSchedule.DoubleClick
        If booDeviceValid AndAlso booConnected Then
            strDesc = "Set Move-In schedule"
            strCurrentValue = lblMoveInSchedule.Text
            tmpOID = "1.3.6.1.4.1.2680.1.1.10.1.1.0"
            strType = "integer"
            Call doSetRequest(tmpOID, strCurrentValue, strType, strDesc)
            lblMoveInSchedule.Text = tmpSetDeviceValue

            ' The device is marked dirty after the dialog whether or not a set was sent or
            ' succeeded.
            frmMain.SetDirty(strIP)
        End If
    End Sub

    Private Sub cbChannel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbChannel.SelectedIndexChanged

    End Sub

    Private Sub btnOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutput.Click
        ' On v4 devices the output button opens the same window as the masking-generator button,
        ' because that button is hidden in v4 mode.
        If DeviceMode = "DS8000 v4" Then
            frmMain.NewEQToolStripMenuItem_Click(sender, e)
        Else
            frmMain.OutputManagerToolStripMenuItem2_Click(sender, e)

        End If
    End Sub

    Private Sub btnMaskingGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskingGen.Click
        frmMain.NewEQToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click
        frmMain.InputManagerToolStripMenuItem1_Click(sender, e)
    End Sub

    Private Sub lblContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContact.Click

    End Sub

    Private Sub lblName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.Click

    End Sub

    Private Sub lblLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLocation.Click

    End Sub
End Class
