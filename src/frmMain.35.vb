Imports System.IO
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Modified flag"
    ''' <summary>
    ''' Marks the device as holding settings that are not yet saved into its start-up memory
    ''' (the flag GetDirtyStatus reads and SaveFirmware looks for).
    ''' </summary>
    Public Sub SetDirty(ByVal tIP As String)
        SetModifiedFlag(tIP, 1)
    End Sub

    ''' <summary>
    ''' Clears the modified flag once the device has saved its settings.
    ''' </summary>
    Public Sub SetClean(ByVal tIP As String)
        SetModifiedFlag(tIP, 0)
    End Sub

    Private Sub SetModifiedFlag(ByVal tIP As String, ByVal iFlag As Integer)
        Try
            Dim slave As New ManagerSlave(Manager1)
            Dim Set2 As New SetMessage
            Set2.Community = "Private"
            Set2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0", New SimpleType.Integer(iFlag)))
            Dim Response As ResponseMessage = slave.GetResponse(Set2, tIP)
            If Response.ErrorStatus <> ErrorStatus.NoError Then sysErrorCount += 1
        Catch ex As Exception
            sysErrorCount += 1
        End Try
    End Sub
#End Region

#Region "Profiles"
    Private Sub LoadProfileMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadPreset1ToolStripMenuItem1.Click, LoadPreset2ToolStripMenuItem.Click, LoadPreset3ToolStripMenuItem.Click, LoadPreset4ToolStripMenuItem.Click, LoadPreset5ToolStripMenuItem.Click, LoadPreset6ToolStripMenuItem.Click, LoadPreset7ToolStripMenuItem.Click, LoadPreset8ToolStripMenuItem.Click
        ' The menu items are in profile order, so the position of the sender is the profile number
        ' less one.
        Dim items() As ToolStripItem = {LoadPreset1ToolStripMenuItem1, LoadPreset2ToolStripMenuItem, LoadPreset3ToolStripMenuItem, LoadPreset4ToolStripMenuItem, LoadPreset5ToolStripMenuItem, LoadPreset6ToolStripMenuItem, LoadPreset7ToolStripMenuItem, LoadPreset8ToolStripMenuItem}
        LoadProfileFromButton(Array.IndexOf(items, sender) + 1)
        btnRefreshNetwork_Click(sender, e) 'update page
    End Sub

    Private Sub SaveProfileMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePreset1ToolStripMenuItem1.Click, SavePreset2ToolStripMenuItem1.Click, SavePreset3ToolStripMenuItem1.Click, SavePreset4ToolStripMenuItem1.Click, SavePreset5ToolStripMenuItem1.Click, SavePreset6ToolStripMenuItem1.Click, SavePreset7ToolStripMenuItem1.Click, SavePreset8ToolStripMenuItem1.Click
        Dim items() As ToolStripItem = {SavePreset1ToolStripMenuItem1, SavePreset2ToolStripMenuItem1, SavePreset3ToolStripMenuItem1, SavePreset4ToolStripMenuItem1, SavePreset5ToolStripMenuItem1, SavePreset6ToolStripMenuItem1, SavePreset7ToolStripMenuItem1, SavePreset8ToolStripMenuItem1}
        If booDemoMode Then
            MsgBox("System-wide configurations may be stored for easy recall, or even configured to load on a pre-determined schedule." & vbCr & vbCr & "There is no effect in demo-mode.", vbInformation, "Profile")
            Exit Sub
        End If
        ' The file is the one LoadProfileFromButton reads for the same number.
        SavePreset("preset" & (Array.IndexOf(items, sender) + 1) & ".evralix")
    End Sub

    ''' <summary>
    ''' Writes the bundle numbers read from a profile record (the inverse of GetBundleNumbers).
    ''' </summary>
    Public Sub SetBundles(ByVal tmpIP As String)
        Try
            Dim mySlave As New ManagerSlave(Manager1)
            Dim mySetMessage As New SetMessage
            mySetMessage.Community = "Private"
            mySetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1", New SimpleType.Integer(iNewBundleOUT)))   '### Number of transmit bundles
            mySetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1", New SimpleType.Integer(iNewBundleIN)))    '### Number of receive bundles
            Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(mySetMessage, tmpIP)
            If myResponseMessage.ErrorStatus <> ErrorStatus.NoError Then sysErrorCount += 1
        Catch ex As Exception
            sysErrorCount += 1
        End Try
    End Sub

    ''' <summary>
    ''' The masking OIDs MaskingValuesToArray reads for the model, in its slot order: entry n of the
    ''' result (from 0) is slot n + 1 of holdEqValues and newEqValues. Blocks are 30 long (27 for a
    ''' DS8000 v4), one per generator (per speaker on a v4); an unknown model gives Nothing.
    ''' </summary>
    Private Function MaskingOIDs(ByVal tmpDeviceMode As String) As String()
        Dim strPrefix As String
        Dim strArcs As String
        If tmpDeviceMode = "DS3002 v2" Or tmpDeviceMode = "DS3008 v2" Or tmpDeviceMode = "DS3002 v1" Or tmpDeviceMode = "DS3008 v1" Then
            If Mid(tmpDeviceMode, 8) = "v2" Then
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2."
            Else
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2."
            End If
            strArcs = "413 432 438 444 450 456 462 468 474 480 486 492 498 504 510 516 522 528 534 540 546 417 420 418 421 419 422 426 427 428 " &
                "6 295 301 307 313 319 325 331 337 343 349 355 361 367 373 379 385 391 397 403 409 280 283 281 284 282 285 289 290 291 " &
                "4 160 166 172 178 184 190 196 202 208 214 220 226 232 238 244 250 256 262 268 274 145 148 146 149 147 150 154 155 156 " &
                "2 25 31 37 43 49 55 61 67 73 79 85 91 97 103 109 115 121 127 133 139 10 13 11 14 12 15 19 20 21"
        ElseIf tmpDeviceMode = "DS8000 v1" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2."
            strArcs = "416 435 441 447 453 459 465 471 477 483 489 495 501 507 513 519 525 531 537 543 549 420 423 421 424 422 425 429 430 431 " &
                "6 298 304 310 316 322 328 334 340 346 352 358 364 370 376 382 388 394 400 406 412 154 157 155 158 156 159 292 293 294 " &
                "4 34 40 46 52 58 64 70 76 82 88 94 100 106 112 118 124 130 136 142 148 19 22 20 23 21 24 28 29 30 " &
                "2 169 175 181 187 193 199 205 211 217 223 229 235 241 247 253 259 265 271 277 283 10 13 11 14 12 15 163 164 165"
        ElseIf tmpDeviceMode = "DS8000 v2" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2."
            strArcs = "142 161 167 173 179 185 197 203 209 215 221 227 233 239 245 251 257 263 269 275 281 146 149 147 150 148 151 155 156 157 " &
                "2 24 30 36 42 48 54 60 66 72 78 84 90 96 102 108 114 120 126 132 138 146 149 147 150 148 151 18 19 20"
        ElseIf tmpDeviceMode = "DS8000 v3" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
            strArcs = "413 432 438 444 450 456 462 468 474 480 486 492 498 504 510 516 522 528 534 540 546 417 420 418 421 419 422 426 427 428 " &
                "6 295 301 307 313 319 325 331 337 343 349 355 361 367 373 379 385 391 397 403 409 154 157 155 158 156 159 289 290 291 " &
                "4 34 40 46 52 58 64 70 76 82 88 94 100 106 112 118 124 130 136 142 148 19 22 20 23 21 24 28 29 30 " &
                "2 169 175 181 187 193 199 205 211 217 223 229 235 241 247 253 259 265 271 277 283 10 13 11 14 12 15 163 164 165"
        ElseIf tmpDeviceMode = "DS8000 v4" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2."
            strArcs = "576 850 856 862 868 874 880 886 892 898 904 910 916 922 928 934 940 946 952 958 964 970 580 581 582 444 1127 " &
                "6 452 458 464 470 476 482 488 494 500 506 512 518 524 530 536 542 548 554 560 566 574 56 57 58 444 1136 " &
                "974 984 990 996 1002 1008 1014 1020 1026 1032 1038 1044 1050 1056 1062 1068 1074 1080 1086 1092 1098 1104 978 979 980 444 1145 " &
                "52 724 730 736 742 748 754 760 766 772 778 784 790 796 802 808 814 820 826 832 838 844 718 719 720 444 1154 " &
                "4 320 326 332 338 344 350 356 362 368 374 380 386 392 398 404 410 416 422 428 434 440 40 41 42 444 1163 " &
                "2 194 200 206 212 218 224 230 236 242 248 254 260 266 274 280 286 292 298 304 310 316 46 47 48 444 1172 " &
                "50 68 74 80 86 92 98 104 110 116 122 128 134 140 146 152 158 164 170 176 182 188 62 63 64 444 1181 " &
                "36 592 598 604 610 616 622 628 634 640 646 652 658 664 670 676 682 688 694 700 706 712 586 587 588 444 1190"
        Else
            Return Nothing
        End If
        Dim arcs() As String = Split(strArcs, " ")
        For i As Integer = 0 To UBound(arcs)
            arcs(i) = strPrefix & arcs(i)
        Next
        Return arcs
    End Function

    ''' <summary>
    ''' Writes newEqValues back to the OIDs MaskingValuesToArray reads, one SET per block as it
    ''' reads them. The first block the device refuses ends the write, as in OutputArrayToValues.
    ''' </summary>
    Public Sub MaskingArrayToValues(ByVal tmpIP As String, ByVal tmpDeviceMode As String)
        Dim oids() As String = MaskingOIDs(tmpDeviceMode)
        If oids Is Nothing Then Return
        Dim iBlock As Integer = 30
        If tmpDeviceMode = "DS8000 v4" Then iBlock = 27
        Try
            For i As Integer = 0 To UBound(oids) Step iBlock
                Dim ManagerSub As New ManagerSlave(Manager1)
                Dim SetRequest As New SetMessage
                SetRequest.Community = "Private"
                For j As Integer = i To i + iBlock - 1
                    SetRequest.Variables.Add(New Variable(oids(j), New SimpleType.Integer(newEqValues(j + 1))))
                Next
                Dim SNMPreply As ResponseMessage = ManagerSub.GetResponse(SetRequest, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in masking file to values " & (i \ iBlock + 1) & " " & SNMPreply.ErrorStatus.ToString(), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If
            Next
        Catch
            MsgBox("error in masking file to values " & Err.Description)
        End Try
    End Sub
#End Region

#Region "Configuration files"
    Private Sub SaveConfigurationToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveConfigurationToFileToolStripMenuItem.Click
        SaveFileDialog1.Filter = "Device configuration (*.cfg)|*.cfg"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            SaveDeviceConfigFile(SaveFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Writes the selected device's settings (GetDeviceValuesForConfigFile) to strFile, one field a
    ''' line in the order LoadDeviceConfigFile reads them back.
    ''' </summary>
    Private Sub SaveDeviceConfigFile(ByVal strFile As String)
        GetDeviceValuesForConfigFile(strIP)
        Dim FileNumber As Integer = FreeFile()
        FileOpen(FileNumber, strFile, OpenMode.Output, OpenAccess.Write)
        PrintLine(FileNumber, tmpLocation)
        PrintLine(FileNumber, tmpNotes)
        PrintLine(FileNumber, tmpZoneName)
        PrintLine(FileNumber, tmpOut)
        PrintLine(FileNumber, tmpIN)
        PrintLine(FileNumber, tmpTimerZone)
        PrintLine(FileNumber, tmpGenLink)
        PrintLine(FileNumber, tmpSpeakerType)
        FileClose(FileNumber)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub IncludeLocationIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeLocationIDToolStripMenuItem.Click
        booIncludeLocation = True
        LoadConfigurationFromFileToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ExcludeLocationIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcludeLocationIDToolStripMenuItem.Click
        booIncludeLocation = False
        LoadConfigurationFromFileToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reached through Include/Exclude Location ID, which set booIncludeLocation first; a click on
    ''' the menu item itself only opens that choice.
    ''' </summary>
    Private Sub LoadConfigurationFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.Filter = "Device configuration (*.cfg)|*.cfg"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            LoadDeviceConfigFile(OpenFileDialog1.FileName)
            btnRefreshNetwork_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Reads a file written by SaveDeviceConfigFile into the selected device.
    ''' </summary>
    Private Sub LoadDeviceConfigFile(ByVal strFile As String)
        Dim FileNumber As Integer = FreeFile()
        Try
            FileOpen(FileNumber, strFile, OpenMode.Input, OpenAccess.Read)
            tmpLocation = LineInput(FileNumber)
            tmpNotes = LineInput(FileNumber)
            tmpZoneName = LineInput(FileNumber)
            tmpOut = LineInput(FileNumber)
            tmpIN = LineInput(FileNumber)
            tmpTimerZone = LineInput(FileNumber)
            tmpGenLink = LineInput(FileNumber)
            tmpSpeakerType = LineInput(FileNumber)
            FileClose(FileNumber)
        Catch ex As Exception
            FileClose(FileNumber)
            MessageBox.Show("This is not a valid configuration.")
            Exit Sub
        End Try
        SetDeviceValuesFromConfigFile(strIP, DeviceMode)
        SetDirty(strIP)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The system configuration is a profile (SavePreset) kept in a file the user picks.
    ''' </summary>
    Private Sub SaveSystemSettingsToDiskFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSystemSettingsToDiskFileToolStripMenuItem.Click
        SaveFileDialog1.Filter = "System configuration (*.evralix)|*.evralix"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            SavePreset(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub RestoreSystemSettingsFromDiskFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreSystemSettingsFromDiskFileToolStripMenuItem.Click
        OpenFileDialog1.Filter = "System configuration (*.evralix)|*.evralix"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            LoadSystemFile(OpenFileDialog1.FileName)
            btnRefreshNetwork_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Loads a file written by SavePreset into the listed devices, record by record as
    ''' LoadProfileFromButton does.
    ''' </summary>
    Private Sub LoadSystemFile(ByVal strFile As String)
        Dim filenumber As Integer = FreeFile()
        Dim strModel2 As String
        Dim TextLine As String
        Try
            For Each temp As String In ListBox_IP.Items
                strModel2 = GetDeviceType(temp)
                txtStatusBar.ForeColor = Color.Red
                txtStatusBar.Text = "device: " & temp & " " & strModel2
                txtStatusBar.Refresh()
                FileOpen(filenumber, strFile, OpenMode.Input, OpenAccess.Read)
                Do Until EOF(filenumber)
                    TextLine = LineInput(filenumber)
                    If (InStr(TextLine, temp, CompareMethod.Text) > 0) And (InStr(TextLine, strModel2, CompareMethod.Text) > 0) Then
                        iNewBundleOUT = Val(LineInput(filenumber))
                        iNewBundleIN = Val(LineInput(filenumber))
                        If strModel2 = "DS8000 v4" Then
                            For index = 1 To 216
                                newEqValues(index) = LineInput(filenumber)
                            Next
                        Else
                            For index = 1 To 120
                                newEqValues(index) = LineInput(filenumber)
                            Next
                            For index = 1 To 112
                                newInputValues(index) = LineInput(filenumber)
                            Next
                            For index = 1 To 112
                                newOutPutValues(index) = LineInput(filenumber)
                            Next
                        End If
                        SetBundles(temp)
                        MaskingArrayToValues(temp, strModel2)
                        InputArrayToValues(temp, strModel2)
                        OutputArrayToValues(temp, strModel2)
                        SetDirty(temp)
                        Exit Do
                    End If
                Loop
                FileClose(filenumber)
            Next
        Catch ex As Exception
            FileClose(filenumber)
            MessageBox.Show("This is not a valid configuration.")
        End Try
        txtStatusBar.ForeColor = Color.DimGray
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Mute"
    Public Sub MuteSoundMaskingToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MuteSoundMaskingToolStripMenuItem1.Click
        If booDemoMode Then
            MsgBox("This control mutes the sound masking of every controller. It has no effect in demo mode.", MsgBoxStyle.Information, "Demo Mode")
            Exit Sub
        End If
        MuteMasking()
    End Sub

    Public Sub ReleaseMuteCommandToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReleaseMuteCommandToolStripMenuItem.Click
        If booDemoMode Then
            MsgBox("This control releases the sound masking mute. It has no effect in demo mode.", MsgBoxStyle.Information, "Demo Mode")
            Exit Sub
        End If
        ReleaseMute()
    End Sub

    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute.Click
        If booMuted Then
            ReleaseMuteCommandToolStripMenuItem_Click(sender, e)
        Else
            MuteSoundMaskingToolStripMenuItem1_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Mutes the masking ALC of every controller of the system and holds the schedules until the
    ''' mute is released.
    ''' </summary>
    Public Sub MuteMasking()
        SetSystemALC(0)
        booMuted = True
        TimerSchedules.Enabled = False
        txtTime.ForeColor = Color.Red
        txtTime.Text = "MUTE ON"
        btnMute.Text = "Release mute"
        If booEnableRemoteControl Then UpdateCmdMute()
    End Sub

    ''' <summary>
    ''' Puts the ALC back to 0 dB, then, when schedules or soft start set the level, back to the
    ''' level they give now, and restarts the schedules.
    ''' </summary>
    Public Sub ReleaseMute()
        booMuted = False
        SetSystemALC(&H20000000)
        If booTimerMode Or booSoftStart Then
            booForceSync = True
            ResetALClevels()
            booForceSync = False
        End If
        If booTimerMode Then
            TimerSchedules.Enabled = True
            txtTime.ForeColor = Color.Green
            txtTime.Text = " Timers Active"
        Else
            txtTime.ForeColor = Color.DimGray
            txtTime.Text = "Timers OFF"
        End If
        btnMute.Text = "Mute masking"
        If booEnableRemoteControl Then UpdateCmdMute()
    End Sub

    ''' <summary>
    ''' Sets the ALC of every DS8000 v3 and v4 of the last full scan, as ResetALClevels does.
    ''' </summary>
    Private Sub SetSystemALC(ByVal iValue As Integer)
        Dim strDevice As String
        Dim ids() As Integer = Nothing
        Dim strPrefix As String = ""
        For q As Integer = 1 To SystemDeviceCount
            strDevice = GetDeviceType(SystemDeviceIPs(q))
            If strDevice = "DS8000 v3" Then
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
                ids = {886, 887, 551, 552, 553, 554}
            ElseIf strDevice = "DS8000 v4" Then
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2."
                ids = {1109, 1110, 1111, 1112, 1113, 1114, 1115, 1116}
            Else
                Continue For
            End If
            Try
                Dim thisManager As New ManagerSlave(Manager1)
                Dim pSetMessage As New SetMessage
                pSetMessage.Community = "Private"
                For Each id As Integer In ids
                    pSetMessage.Variables.Add(New Variable(strPrefix & id, New SimpleType.Integer(iValue)))
                Next
                Dim pResponse As ResponseMessage = thisManager.GetResponse(pSetMessage, SystemDeviceIPs(q))
                If pResponse.ErrorStatus <> ErrorStatus.NoError Then
                    sysErrorCount += 1
                    MsgBox("Error in set ALC " & SystemDeviceIPs(q) & " " & pResponse.ErrorStatus.ToString())
                End If
            Catch ex As Exception
                sysErrorCount += 1
            End Try
        Next
    End Sub
#End Region

#Region "Level adjustment"
    Private Sub btnAdjustAllMasking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustAllMasking.Click
        StartAdjustMode(False, False)
        If booDemoMode = True Then
            GrpAdjustAll.Text = "adjust All masking levels - Demo Mode"
        Else
            GrpAdjustAll.Text = "adjust All masking levels"
            ' AutoAdjustMasking works on the listed devices, so the list must hold all of them.
            If ComboBox1.Text <> "All Controllers" Then
                ComboBox1.Text = "All Controllers"
                RefreshNetwork()
            End If
        End If
    End Sub

    Private Sub btnAdjustZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustZone.Click
        StartAdjustMode(True, False)
        lblZones.Text = "Group:"
        cmbZoneAdj.Items.Clear()
        ' The groups of the list's choice box, without "All ..." and the loudspeaker zones (the demo
        ' list names its groups "Zone n").
        For Each item As Object In ComboBox1.Items
            If Mid(CStr(item), 1, 4) <> "All " And Mid(CStr(item), 1, 16) <> "Loudspeaker Zone" Then cmbZoneAdj.Items.Add(item)
        Next
        If cmbZoneAdj.Items.Count = 0 Then
            btnDone_Click(sender, e)
            MsgBox("No Control Groups are defined.", MsgBoxStyle.Information, "Control Groups")
            Exit Sub
        End If
        If booDemoMode = True Then
            GrpAdjustAll.Text = "adjust selected Control Group only - Demo Mode"
        Else
            GrpAdjustAll.Text = "adjust selected Control Group only"
        End If
        ' The group shown in the list stays selected; otherwise the first group is taken.
        cmbZoneAdj.SelectedIndex = Math.Max(0, cmbZoneAdj.Items.IndexOf(ComboBox1.Text))
        ComboBox1.Text = cmbZoneAdj.Text
        RefreshNetwork()
        If Not booDemoMode AndAlso ListBox_IP.Items.Count > 0 Then
            If Get_ALC_level(CStr(ListBox_IP.Items(0))) = "-100" Then
                btnMuteZone.Text = "Unmute Control Group"
            Else
                btnMuteZone.Text = "Mute Control Group"
            End If
        End If
    End Sub

    Private Sub btnAdjustSpeaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustSpeaker.Click
        Dim strConnectedIP As String = strIP
        StartAdjustMode(False, True)
        ' The DS8000 arrows step through the list, which the search now fills with the DS8000s
        ' only (boo8000sOnly); the connected one stays chosen, else the first DS8000.
        RefreshNetwork()
        ListBox_IP.SelectedItem = strConnectedIP
        lbl8000s.Text = strIP
        txtLoc.Text = strLocCode
        lblSpeakerNo.Text = "1"
        If booDemoMode = True Then
            GrpAdjustAll.Text = "adjust speaker - Demo Mode"
            lblCurrentSpeaker.Text = "0"
        Else
            GrpAdjustAll.Text = "adjust speaker"
            ShowSpeakerLevel()
        End If
    End Sub

    ''' <summary>
    ''' Opens the adjustment group the way btnAdjustLoudspeakerZone_Click does, with the controls of
    ''' the group mode or of the speaker mode shown.
    ''' </summary>
    Private Sub StartAdjustMode(ByVal booGroup As Boolean, ByVal booSpeaker As Boolean)
        booVirtualZonesTmp = booVirtualZones
        booShowVirtualSpeakerZonesTmp = booShowVirtualSpeakerZones
        TimerDisplay.Enabled = False
        TimerSchedules.Enabled = False
        txtTime.Text = "Timers PAUSED"
        txtTime.ForeColor = Color.Red
        btnProfile1.Visible = False
        btnProfile2.Visible = False
        btnProfile3.Visible = False
        btnProfile4.Visible = False
        btnProfile5.Visible = False
        btnProfile6.Visible = False
        btnProfile7.Visible = False
        btnProfile8.Visible = False
        booButtonsAsleep = True
        boo8000sOnly = booGroup Or booSpeaker

        lblZones.Visible = booGroup
        cmbZoneAdj.Visible = booGroup
        btnMuteZone.Visible = booGroup
        btn8000down.Visible = booGroup Or booSpeaker
        btn8000up.Visible = booGroup Or booSpeaker
        lblSelect8000.Visible = booSpeaker
        lbl8000s.Visible = booSpeaker
        LabelIP.Visible = booSpeaker
        txtLoc.Visible = booSpeaker
        labelLoc.Visible = booSpeaker
        lblSelectSpeaker.Visible = booSpeaker
        lblSpeakerNo.Visible = booSpeaker
        btnSpkrUp.Visible = booSpeaker
        btnSpkrDown.Visible = booSpeaker
        chkAllEight.Visible = booSpeaker
        lblCurrent.Visible = booSpeaker
        lblCurrent2.Visible = booSpeaker
        lblCurrentSpeaker.Visible = booSpeaker
        btnMuteSpkr.Visible = booSpeaker
        btnMuteSpkr.Enabled = True
        chkAllEight.Checked = False

        ' The change starts at 0 dB: index 41 of SpeakerLevelChoices for a speaker, index 53 of
        ' ZoneChangeChoices otherwise (the pointers btnSubmit and the loudspeaker zone use).
        If booSpeaker Then
            tmpPointer = 41
            lbldBChange.Text = SpeakerLevelChoices(tmpPointer)
        Else
            tmpPointer = 53
            lbldBChange.Text = ZoneChangeChoices(tmpPointer)
        End If
        btnMaskingUP.Enabled = True
        btnMaskingDOWN.Enabled = True
        btnSubmit.Enabled = False
        GrpAdjustAll.Visible = True
        DisableButtons()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Closes the adjustment group and gives back what opening it took: navigation, timers and
    ''' the profile buttons.
    ''' </summary>
    Public Sub btnDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.Click
        GrpAdjustAll.Visible = False
        GrpAdjustAll.Text = ""
        btnSubmit.Enabled = False
        boo8000sOnly = False
        booVirtualZones = booVirtualZonesTmp
        booShowVirtualSpeakerZones = booShowVirtualSpeakerZonesTmp
        EnableButtons()
        If booMuted Then
            txtTime.ForeColor = Color.Red
            txtTime.Text = "MUTE ON"
        ElseIf booTimerMode Then
            TimerSchedules.Enabled = True
            txtTime.ForeColor = Color.Green
            txtTime.Text = " Timers Active"
        Else
            txtTime.ForeColor = Color.DimGray
            txtTime.Text = "Timers OFF"
        End If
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
        booButtonsAsleep = False
        TimerDisplay.Enabled = True
    End Sub

    Private Sub btnMaskingUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskingUP.Click
        StepChange(1)
    End Sub

    Private Sub btnMaskingDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaskingDOWN.Click
        StepChange(-1)
    End Sub

    ''' <summary>
    ''' Moves the pending change one step. A speaker walks SpeakerLevelChoices (-20 to +18 dB) and,
    ''' below the v4, stops where the resulting offset reaches -20 or +12; the other modes walk
    ''' ZoneChangeChoices (-100 to +10 dB).
    ''' </summary>
    Private Sub StepChange(ByVal iStep As Integer)
        If Mid(GrpAdjustAll.Text, 1, 14) = "adjust speaker" Then
            tmpPointer = Math.Max(1, Math.Min(77, tmpPointer + iStep))
            lbldBChange.Text = SpeakerLevelChoices(tmpPointer)
            lblChangeResult.Text = CStr(Val(lbldBChange.Text) + Val(lblCurrentSpeaker.Text))
            If DeviceMode <> "DS8000 v4" Then
                btnMaskingUP.Enabled = Val(lblChangeResult.Text) < 12
                btnMaskingDOWN.Enabled = Val(lblChangeResult.Text) > -20
            End If
        Else
            tmpPointer = Math.Max(1, Math.Min(73, tmpPointer + iStep))
            lbldBChange.Text = ZoneChangeChoices(tmpPointer)
        End If
        Label9.Text = tmpPointer
        btnSubmit.Enabled = True
    End Sub

    Private Sub btnSpkrUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpkrUp.Click
        If lblSpeakerNo.Text = "1-8" Then Exit Sub
        lblSpeakerNo.Text = Math.Min(8, CInt(lblSpeakerNo.Text) + 1)
        ShowSpeakerLevel()
    End Sub

    Private Sub btnSpkrDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpkrDown.Click
        If lblSpeakerNo.Text = "1-8" Then Exit Sub
        lblSpeakerNo.Text = Math.Max(1, CInt(lblSpeakerNo.Text) - 1)
        ShowSpeakerLevel()
    End Sub

    ''' <summary>
    ''' Reads the level of the speaker in lblSpeakerNo, restarts the change at 0 dB and sets the
    ''' raise/lower buttons with the limits btn8000up/down_MouseUp use.
    ''' </summary>
    Private Sub ShowSpeakerLevel()
        If booDemoMode Then Exit Sub
        lblCurrentSpeaker.Text = GetSpeakerLevel(lbl8000s.Text, CInt(lblSpeakerNo.Text))
        tmpPointer = 41
        lbldBChange.Text = SpeakerLevelChoices(tmpPointer)
        lblChangeResult.Text = lblCurrentSpeaker.Text
        If DeviceMode = "DS8000 v4" Then
            lblCurrent2.Text = "level:"
        Else
            lblCurrent2.Text = "offset:"
            If lblCurrentSpeaker.Text = "-100" Then
                btnMuteSpkr.Text = "unmute"
            Else
                btnMuteSpkr.Text = "mute"
            End If
            btnMaskingUP.Enabled = Val(lblCurrentSpeaker.Text) >= -20 And Val(lblCurrentSpeaker.Text) < 12
            btnMaskingDOWN.Enabled = Val(lblCurrentSpeaker.Text) > -20
        End If
    End Sub

    Private Sub chkAllEight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllEight.CheckedChanged
        booAdjustAllEight = chkAllEight.Checked
        btnSpkrUp.Enabled = Not chkAllEight.Checked
        btnSpkrDown.Enabled = Not chkAllEight.Checked
        btnMuteSpkr.Enabled = Not chkAllEight.Checked
    End Sub

    Private Sub chkAllEight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllEight.Click
        ' btnSubmit adjusts the eight speakers one by one when the label reads "1-8".
        If chkAllEight.Checked Then
            lblSpeakerNo.Text = "1-8"
        Else
            lblSpeakerNo.Text = "1"
            ShowSpeakerLevel()
        End If
    End Sub
#End Region

#Region "Control group operations"
    ''' <summary>
    ''' Sets the OIDs to iValue on each listed device (of model strModel only, when one is given),
    ''' marks the devices that accept it as modified, then refreshes, as the modified-status menu
    ''' items do.
    ''' </summary>
    Private Sub SetForControlGroup(ByVal sender As Object, ByVal e As EventArgs, ByVal iValue As Integer, ByVal strModel As String, ByVal ParamArray strOIDs() As String)
        If ComboBox1.Text = "All Controllers" Then ' group is selected
            MsgBox("Select desired Zone and click refresh before selecting this option.")
            Exit Sub
        End If
        For i As Integer = 0 To ListBox_IP.Items.Count - 1
            tmpIP = CStr(ListBox_IP.Items(i))
            If strModel <> "" AndAlso GetDeviceType(tmpIP) <> strModel Then Continue For
            txtStatusBar.ForeColor = Color.Red
            txtStatusBar.Text = "  setting: " & tmpIP
            txtStatusBar.Refresh()
            Try
                Dim slave As New ManagerSlave(Manager1)
                Dim Set2 As New SetMessage
                Set2.Community = "Private"
                For Each strOID As String In strOIDs
                    Set2.Variables.Add(New Variable(strOID, New SimpleType.Integer(iValue)))
                Next
                Dim Response As ResponseMessage = slave.GetResponse(Set2, tmpIP)
                If Response.ErrorStatus = ErrorStatus.NoError Then
                    SetDirty(tmpIP)
                Else
                    MsgBox("Error in set " & tmpIP & " " & Response.ErrorStatus.ToString())
                End If
            Catch
            End Try
        Next
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub ClearSoftStartStatusForAllDevicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSoftStartStatusForAllDevicesToolStripMenuItem.Click
        SetForControlGroup(sender, e, 1, "", "1.3.6.1.4.1.2680.1.1.10.1.1.0")
    End Sub

    Private Sub TurnOffSoftStartForSelectedZoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurnOffSoftStartForSelectedZoneToolStripMenuItem.Click
        SetForControlGroup(sender, e, 0, "", "1.3.6.1.4.1.2680.1.1.10.1.1.0")
    End Sub

    Private Sub TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Click
        ' Schedules 1 to 7 are the masking schedules of System Setup; 0 takes the group off them.
        Dim strAnswer As String = InputBox("Masking schedule for " & ComboBox1.Text & " (1-7, 0 for none):", "Masking Schedule", "1")
        If strAnswer = "" Then Exit Sub
        SetForControlGroup(sender, e, CInt(Val(strAnswer)), "", "1.3.6.1.4.1.2680.1.1.10.1.6.0")
    End Sub

    Private Sub ToolStripBundle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBundle.Click
        Dim strAnswer As String = InputBox("Receive bundle for " & ComboBox1.Text & ":", "Receive Bundle")
        If strAnswer = "" Then Exit Sub
        SetForControlGroup(sender, e, CInt(Val(strAnswer)), "", "1.3.6.1.4.1.2680.1.1.6.1.1.2.1")
    End Sub

    ''' <summary>
    ''' The two EQ range values are the ones GetEQRange100 tells apart, written to both bands of
    ''' each DS8000 v3.
    ''' </summary>
    Private Sub ToolStrip100to8k_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip100to8k.Click
        SetForControlGroup(sender, e, 2141049338, "DS8000 v3", "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544", "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.545")
    End Sub

    Private Sub ToolStrip125to10k_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip125to10k.Click
        SetForControlGroup(sender, e, 1602741433, "DS8000 v3", "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544", "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.545")
    End Sub
#End Region

#Region "Speaker types"
    ' iType is 1 for DS1356 speakers and 2 for Active Emitters (StandardSpeakerToolStrip_Click and
    ' ActiveEmitterToolStrip_Click). These settings exist on the DS8000 v3 only; other models are
    ' left as they are.

    ''' <summary>
    ''' Writes the PoE limiter of all eight speakers with the values SetDeviceValuesFromConfigFile
    ''' uses for a 1 (Active Emitter) or 0 (DS1356) in the speaker type, in the order of
    ''' frmPoElimiter.SetPoECompressor8000: threshold, ratio, soft knee, fixed value.
    ''' </summary>
    Public Sub SetPoeLimitersPerZone(ByVal sender As Object, ByVal e As EventArgs, ByVal iType As Integer, ByVal tIP As String)
        If GetDeviceType(tIP) <> "DS8000 v3" Then Exit Sub
        Dim values() As Integer
        If iType = 2 Then
            values = {130023424, -2126008811, 113246208, 71581}
        Else
            values = {150994944, -2126008811, 201326592, 715708}
        End If
        ' One base per speaker, as in SetDeviceValuesFromConfigFile.
        SendZoneBlocks(tIP, {1060, 1040, 1033, 1026, 1019, 1012, 1005, 998}, {0, 2, 1, 4}, values, "PoE limiters")
    End Sub

    ''' <summary>
    ''' Writes the input high-pass filters of the six inputs as frmInFilters.SetInputFilters does:
    ''' 125 Hz for Active Emitters (whose zones use the 125 Hz-10 kHz masking EQ), 60 Hz (the
    ''' filter form's default) for DS1356 speakers.
    ''' </summary>
    Public Sub SetInputFiltersPerZone(ByVal sender As Object, ByVal e As EventArgs, ByVal iType As Integer, ByVal tIP As String)
        If GetDeviceType(tIP) <> "DS8000 v3" Then Exit Sub
        Dim values() As Integer
        If iType = 2 Then
            values = {2083526559, 2120758631, 2147196181, 2147196181, 1, 1}   ' 125 Hz
        Else
            values = {2116543617, 2134613557, 2147417414, 2147417414, 1, 1}   ' 60 Hz
        End If
        SendZoneBlocks(tIP, {836, 785, 734, 683, 632, 581}, {0, 3, 1, 4, 2, 5}, values, "input filters")
    End Sub

    ''' <summary>
    ''' Sets, in one DS8000 v3 message, values(n) at the OID base + offsets(n) of every base.
    ''' </summary>
    Private Sub SendZoneBlocks(ByVal tIP As String, ByVal bases() As Integer, ByVal offsets() As Integer, ByVal values() As Integer, ByVal strWhat As String)
        Dim request As New SetMessage
        request.Community = "Private"
        For Each b As Integer In bases
            For n As Integer = 0 To offsets.Length - 1
                request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2." & (b + offsets(n)), New SimpleType.Integer(values(n))))
            Next
        Next
        SendZoneSet(request, tIP, strWhat)
    End Sub

    ''' <summary>
    ''' Feeds each speaker from one masking generator in turn (A, B for DS1356; A, B, C, D for
    ''' Active Emitters) at 0 dB and closes the other generator inputs, in the speaker blocks of
    ''' frmOutput.SetOutputs8000v3 (generators A-D at the 9th to 12th OID of each block).
    ''' </summary>
    Public Sub SetOutputMixerForActiveEmitters(ByVal sender As Object, ByVal e As EventArgs, ByVal iType As Integer, ByVal tIP As String)
        If GetDeviceType(tIP) <> "DS8000 v3" Then Exit Sub
        Dim iGenerators As Integer = 2
        If iType = 2 Then iGenerators = 4
        Dim s As New SetMessage
        s.Community = "Private"
        For iSpeaker As Integer = 0 To 7
            For iGen As Integer = 0 To 3
                Dim iValue As Integer = 0
                If iGen = iSpeaker Mod iGenerators Then iValue = &H20000000
                s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2." & (898 + 12 * iSpeaker + iGen), New SimpleType.Integer(iValue)))
            Next
        Next
        SendZoneSet(s, tIP, "output mixer")
    End Sub

    ''' <summary>
    ''' The generator-linking flag, as frmMaskingEQ.SetGenLinking writes it for the connected device.
    ''' </summary>
    Public Sub SetGenLink(ByVal Glink As Integer, ByVal tIP As String)
        Dim msg As New SetMessage
        msg.Community = "Private"
        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.5.0", New SimpleType.Integer(Glink)))
        SendZoneSet(msg, tIP, "generator link")
    End Sub

    ''' <summary>
    ''' Writes the speaker type's masking curve (the values frmMaskingEQ's btnAE_Click and
    ''' Button5_Click build) to the linked generators: A and B for DS1356, A to D for Active
    ''' Emitters. A generator's 30 curve values go to its 30 OIDs in MaskingValuesToArray's order,
    ''' which is also the order frmMaskingEQ reads a curve in.
    ''' </summary>
    Public Sub SetCurveByZone(ByVal sender As Object, ByVal e As EventArgs, ByVal iType As Integer, ByVal tIP As String)
        If GetDeviceType(tIP) <> "DS8000 v3" Then Exit Sub
        Dim curve() As Integer
        Dim iGenerators As Integer
        If iType = 2 Then
            curve = {5988180, 1428465889, 675880433, 638072274, 568682513, 380075498, 478486703, 536870912, 602379070, 675880433,
                675880433, 758350319, 715928867, 638072274, 758350319, 338742644, 151310781, 85088305, 67588043, 67588043,
                67588043, 2108095109, 2108095109, 2147299667, 2147299667, 1, 1, -2011337926, 2142885720, 0}
            iGenerators = 4
        Else
            curve = {4239307, 1904889878, 1201904259, 954706488, 638072274, 536870912, 451720577, 402596388, 402596388, 402596388,
                358814408, 380075498, 402596388, 402596388, 380075498, 358814408, 338742644, 301904700, 239811427, 201776170,
                113467078, 2108095109, 2108095109, 2147299667, 2147299667, 1, 1, -2011337926, 2142885720, 0}
            iGenerators = 2
        End If
        Dim oids() As String = MaskingOIDs("DS8000 v3")
        For iGen As Integer = 0 To iGenerators - 1
            Dim gMsg As New SetMessage
            gMsg.Community = "Private"
            For n As Integer = 0 To 29
                gMsg.Variables.Add(New Variable(oids(30 * iGen + n), New SimpleType.Integer(curve(n))))
            Next
            SendZoneSet(gMsg, tIP, "masking curve")
        Next
    End Sub

    Private Sub SendZoneSet(ByVal msg As SetMessage, ByVal tIP As String, ByVal strWhat As String)
        Dim manager2 As New ManagerSlave(Manager1)
        Dim gresponse As ResponseMessage = manager2.GetResponse(msg, tIP)
        If gresponse.ErrorStatus <> ErrorStatus.NoError Then
            sysErrorCount += 1
            MsgBox("Error in set " & strWhat & " " & tIP & " " & gresponse.ErrorStatus.ToString())
        End If
    End Sub
#End Region

End Class
