' Drives the main form's speaker and loudspeaker-zone commands by reading and rewriting values on
' networked units over SNMP through Manager1, with a fresh ManagerSlave for each request. Zone
' assignment lives in each unit's location string: the first 10 characters are kept as a prefix
' and the zone text follows them. Mute-hold levels live in the contact string: 36 characters of
' notes, then eight 3-digit slots, one per speaker. Muting a speaker saves its level into that
' slot, and unmuting reads it back, sharing the form-level strNotes. A timer watches the serial
' reply box and locks or unlocks the adjustment controls on "AAL" and "AAH" codes.
Imports System
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Threading
Imports System.Timers
Imports System.Net.Sockets
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.IO.File
Imports PACNFirm
Imports Microsoft.Win32
Imports System.Security
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "GUI Components"

#End Region

    ' loudspeaker zone menu on main form

    Private Sub mnuRemoveAllLoudspeakerZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveAllLoudspeakerZone.Click
        Dim strInstallDateString As String = ""
        Dim SetValue As Integer
        Dim strOID As String = ""
        ' MsgBox returns 1 only for OK, so closing the box or pressing Cancel both reach the Else
        ' branch and nothing is sent.
        SetValue = MsgBox("Do you wish to un-assign ALL Loudspeaker Zones?" & Chr(13) & "Press OK to continue or cancel to keep the current settings.", MsgBoxStyle.OkCancel, "Loudspeaker Zones")
        If SetValue = 1 Then
            Dim intCount As Integer
            ' VirtualZoneIPs is read from index 1 to VirtualZoneIPQty, so any entry at index 0 is
            ' never touched here.
            For intCount = 1 To VirtualZoneIPQty
                Dim strCurrentIP As String
                Dim getResult As Global.Dart.Snmp.ResponseMessage
                Dim setResult As Global.Dart.Snmp.ResponseMessage
                Dim manager As Global.Dart.Snmp.ManagerSlave
                Dim setManager As Global.Dart.Snmp.ManagerSlave
                Dim getMsg As Global.Dart.Snmp.GetMessage
                Dim setMsg As Global.Dart.Snmp.SetMessage
                strCurrentIP = VirtualZoneIPs(intCount)
                manager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
                getMsg = New Global.Dart.Snmp.GetMessage
                getMsg.Variables.Add(Me.Manager1.Mib.CreateVariable(Global.Dart.Snmp.NodeName.genericLocation))
                ' Each unit is read before it is written, so its 10-character prefix survives the
                ' clear.
                getResult = manager.GetResponse(getMsg, strCurrentIP)
                If getResult.ErrorStatus = ErrorStatus.noError Then
                    For Each var As Global.Dart.Snmp.Variable In getResult.Variables
                        Dim strInfo As String = var.Value.ToString
                        ' Mid$ does not pad here, so a location shorter than 10 characters is kept
                        ' whole as the prefix.
                        strOID = Mid$(strInfo, 1, 10)
                        strInstallDateString = Mid$(strInfo, 11)
                    Next
                Else
                    ' A unit whose read fails is skipped without a message and keeps its zone
                    ' assignment.
                    Continue For
                End If
                setManager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
                setMsg = New Global.Dart.Snmp.SetMessage
                setMsg.Community = "Private"
                ' Writing back only the prefix drops the zone text, e.g. "ABCDEFGHIJxyz" becomes
                ' "ABCDEFGHIJ".
                setMsg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.2.1.1.6.0", New Global.Dart.Snmp.SimpleType.OctetString(strOID)))
                setResult = manager.GetResponse(setMsg, strCurrentIP)
                If setResult.ErrorStatus = ErrorStatus.noError Then
                Else
                    ' A failed write is reported for that unit only; the loop goes on, and the
                    ' completion message still appears afterwards.
                    MsgBox("There was an error with the Delete Loudspeaker Zone operation: " & setResult.ErrorStatus.ToString)
                End If
            Next
            MsgBox("ALL Virtual Zones Deleted!")
            btnRefreshNetwork_Click(sender, e)
            btnRefreshNetwork_Click(sender, e)
        Else
            MsgBox("Operation Cancelled", vbInformation, "Loudspeaker Zones")
        End If
    End Sub

    Private Sub mnuAddControlGoupToLoudSpeakerZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddControlGoupToLoudSpeakerZone.Click
        ' Opens the zone form without blocking; this handler itself sends nothing to any unit.
        frmSpeakerZones.Show()
    End Sub

    ''' <summary>
    ''' Assigns the zone in LSzone2AssignString to every address listed in ListBox_IP, but only when
    ''' LSzone2Assign is non-blank. Each unit's location becomes its 10-character prefix followed by
    ''' that string.
    ''' </summary>
    Public Sub AddControlGoupToLoudspeakerZone()

        Dim strOID As String = ""
        Dim strCurrentIP As String
        Dim strLSToAdd As String
        Dim intCount As Integer
        If Len(Trim(LSzone2Assign)) > 0 Then

                For intCount = 0 To ListBox_IP.Items.Count - 1
                    strCurrentIP = ListBox_IP.Items(intCount)
                    Dim getResult As Global.Dart.Snmp.ResponseMessage
                    Dim setResult As Global.Dart.Snmp.ResponseMessage
                    Dim manager As Global.Dart.Snmp.ManagerSlave
                    Dim setManager As Global.Dart.Snmp.ManagerSlave
                    Dim getMsg As Global.Dart.Snmp.GetMessage
                    Dim setMsg As Global.Dart.Snmp.SetMessage
                    manager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
                    getMsg = New Global.Dart.Snmp.GetMessage
                    getMsg.Variables.Add(Me.Manager1.Mib.CreateVariable(Global.Dart.Snmp.NodeName.genericLocation))
                    getResult = manager.GetResponse(getMsg, strCurrentIP)
                    If getResult.ErrorStatus = ErrorStatus.noError Then
                        For Each var As Global.Dart.Snmp.Variable In getResult.Variables
                            Dim strInfo As String = var.Value.ToString
                            ' Padding with ten spaces before cutting fixes the prefix at exactly
                            ' 10 characters, e.g. "AB" becomes "AB" plus eight spaces.
                            strOID = Mid$(strInfo & Space(10), 1, 10)
                        Next
                    Else
                        Continue For
                    End If
                    ' The suffix replaces whatever zone text the unit held, so a unit carries one
                    ' assignment at a time.
                    strLSToAdd = strOID & LSzone2AssignString
                    setManager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
                    setMsg = New Global.Dart.Snmp.SetMessage
                    setMsg.Community = "Private"
                    setMsg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.2.1.1.6.0", New Global.Dart.Snmp.SimpleType.OctetString(strLSToAdd)))
                    setResult = manager.GetResponse(setMsg, strCurrentIP)
                    If (setResult.ErrorStatus = ErrorStatus.noError) Then

                    Else
                        MsgBox("There was an error with the Assign Control Goup to Loudspeaker Zone operation: " + setResult.ErrorStatus.ToString)
                    End If

                Next
            ' Shown even if some units were skipped or failed; the name comes from ComboBox1.Text.
            MsgBox(ComboBox1.Text & " added to loudspeaker zone " & LSzone2Assign & ".")
        Else
            ' A blank LSzone2Assign sends nothing to any unit.
            MsgBox("Operation Cancelled")
        End If
    End Sub

    Private Sub btnMuteSpkr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuteSpkr.Click
        'Mute/un-mute an individual speaker
        Dim intCurrentSpeaker As Integer
        Dim strCurrentIP As String = lbl8000s.Text
        Dim SetValue As Integer
        ' The mode is chosen by the exact group box caption. In loudspeaker-zone mode no mute-hold
        ' value is saved, and the zone routines do the work.
        If GrpAdjustAll.Text = "adjust selected Loudspeaker Zone only" Then         'do not set mute hold values in loudspeaker zones, just mute/unmute.  turn on/off Mute Hold LED
            If btnMuteSpkr.Text = "mute" Then
                MuteLoudspeakerZone()
                Exit Sub
            ElseIf btnMuteSpkr.Text = "unmute" Then
                UnMuteLoudspeakerZone()
                Exit Sub
            End If
        Else

            ' CInt throws if the label does not hold a number.
            intCurrentSpeaker = CInt(lblSpeakerNo.Text)
            strCurrentIP = lbl8000s.Text
            If btnMuteSpkr.Text = "mute" Then
                SetValue = 0
            ElseIf btnMuteSpkr.Text = "unmute" Then
                ' Muting writes 0, and unmuting restores the level saved in the unit's mute-hold
                ' slot for this speaker.
                SetValue = GetMuteHoldValues(intCurrentSpeaker, strCurrentIP)
            End If
            Dim manager As Global.Dart.Snmp.ManagerSlave
            Dim msg As Global.Dart.Snmp.SetMessage
            Dim err As Global.Dart.Snmp.ResponseMessage

            manager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
            msg = New Global.Dart.Snmp.SetMessage()
            msg.Community = "Private"
            If intCurrentSpeaker = 1 Then
                ' Speakers 1 to 8 map to OIDs ending 988 to 995; any other number adds no variable
                ' to the message.
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 2 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 3 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 4 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 5 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 6 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 7 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            ElseIf intCurrentSpeaker = 8 Then
                msg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New Global.Dart.Snmp.SimpleType.Integer(SetValue)))
            End If

            err = manager.GetResponse(msg, strCurrentIP)
            If err.ErrorStatus = ErrorStatus.noError Then
                ' Button captions, masking buttons and the saved mute-hold change only after the
                ' unit accepts the set, so a failure leaves the screen as it was.
                SetDirty(strCurrentIP)
                If btnMuteSpkr.Text = "mute" Then
                    btnMuteSpkr.Text = "unmute"
                    btnMaskingUP.Enabled = False
                    btnMaskingDOWN.Enabled = False
                    ' lblPtr.Text is stored after the mute succeeds, so the next unmute for this
                    ' speaker can send that level back.
                    SetMuteHoldValues(intCurrentSpeaker, strCurrentIP, lblPtr.Text)
                ElseIf btnMuteSpkr.Text = "unmute" Then
                    btnMuteSpkr.Text = "mute"
                    btnMaskingUP.Enabled = True
                    btnMaskingDOWN.Enabled = True
                End If
                ' The level label is re-read from the unit instead of being set locally.
                lblCurrentSpeaker.Text = GetSpeakerLevel(strCurrentIP, intCurrentSpeaker)
            Else
                MsgBox("an error was encountered updating device: " & strCurrentIP, MsgBoxStyle.Critical, "Privacy Manager")
            End If
        End If
        ' Reached on every path except the two Exit Sub calls in zone mode.
        Me.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Stores MuteHoldValue in speaker spkr's 3-digit slot of the unit's contact string and keeps
    ''' the 36-character notes and the other seven slots.
    ''' </summary>
    Private Sub SetMuteHoldValues(ByVal spkr As Integer, ByVal MuteHoldIP As String, ByVal MuteHoldValue As String)

        Dim strMuteHoldNumber As String = "00" & MuteHoldValue
        ' Left-padding then taking three characters gives "7" as "007", "12" as "012" and "123" as
        ' "123".
        strMuteHoldNumber = Microsoft.VisualBasic.Strings.Right(strMuteHoldNumber, 3)
        Dim TempString As String = ""
        Dim getResult As Global.Dart.Snmp.ResponseMessage
        Dim setResult As Global.Dart.Snmp.ResponseMessage
        Dim manager As Global.Dart.Snmp.ManagerSlave
        Dim setManager As Global.Dart.Snmp.ManagerSlave
        Dim getMsg As Global.Dart.Snmp.GetMessage
        Dim setMsg As Global.Dart.Snmp.SetMessage
        manager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
        getMsg = New Global.Dart.Snmp.GetMessage
        getMsg.Variables.Add(Me.Manager1.Mib.CreateVariable(Global.Dart.Snmp.NodeName.contact))
        getResult = manager.GetResponse(getMsg, MuteHoldIP)
        If getResult.ErrorStatus = ErrorStatus.noError Then
            For Each var As Global.Dart.Snmp.Variable In getResult.Variables
                Dim strInfo As String = var.Value.ToString
                ' strNotes is shared with GetMuteHoldValues. A failed read ends this sub below,
                ' so notes left from another unit are never written back.
                strNotes = Mid(strInfo, 1, 36)
                ' Everything after character 36 holds the eight slots, speaker 1 first.
                TempString = Mid(strInfo, 37)
            Next
        Else
            MsgBox("There was an error with the Assign Mute Hold Value operation: " + getResult.ErrorStatus.ToString)
            ' Exiting before the write keeps a failed read from overwriting the unit's contact
            ' with stale data.
            Exit Sub
        End If
        If Len(Trim(TempString)) = 0 Then
            ' A unit with no slots yet starts from eight "000" slots.
            TempString = "000000000000000000000000"
        End If
        ' Padding the notes to 36 characters keeps the slots starting at character 37 after the
        ' write.
        strNotes = Mid(strNotes & Space(36), 1, 36)
        Dim StringToAdd As String = ""
        ' Speaker n owns characters 3n-2 to 3n, so for speaker 3 with "012", characters 1 to 6 are
        ' kept, "012" is inserted, and the rest follows from character 10.
        Select Case spkr
            Case 1
                StringToAdd = strMuteHoldNumber & Mid$(TempString, 4)
            Case 2
                StringToAdd = Mid$(TempString, 1, 3) & strMuteHoldNumber & Mid$(TempString, 7)
            Case 3
                StringToAdd = Mid$(TempString, 1, 6) & strMuteHoldNumber & Mid$(TempString, 10)
            Case 4
                StringToAdd = Mid$(TempString, 1, 9) & strMuteHoldNumber & Mid$(TempString, 13)
            Case 5
                StringToAdd = Mid$(TempString, 1, 12) & strMuteHoldNumber & Mid$(TempString, 16)
            Case 6
                StringToAdd = Mid$(TempString, 1, 15) & strMuteHoldNumber & Mid$(TempString, 19)
            Case 7
                StringToAdd = Mid$(TempString, 1, 18) & strMuteHoldNumber & Mid$(TempString, 22)
            Case 8
                StringToAdd = Mid$(TempString, 1, 21) & strMuteHoldNumber
        End Select
        ' A spkr outside 1 to 8 leaves StringToAdd empty, so only the notes are written and the
        ' slots are cleared.
        TempString = strNotes & StringToAdd


        setManager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
        setMsg = New Global.Dart.Snmp.SetMessage
        setMsg.Community = "Private"
        ' Written to the same contact object that was read, as notes followed by slots.
        setMsg.Variables.Add(New Global.Dart.Snmp.Variable("1.3.6.1.2.1.1.4.0", New Global.Dart.Snmp.SimpleType.OctetString(TempString)))
        setResult = manager.GetResponse(setMsg, MuteHoldIP)
        If setResult.ErrorStatus = ErrorStatus.noError Then
        Else
            MsgBox("There was an error with the Assign Mute Hold Value operation: " + setResult.ErrorStatus.ToString)
        End If
    End Sub
    ''' <summary>
    ''' Returns the level to send on unmute for speaker spkr, found by looking up its stored 3-digit
    ''' slot in SpeakerLevelValues. strNotes is refreshed as a side effect.
    ''' </summary>
    Private Function GetMuteHoldValues(ByVal spkr As Integer, ByVal MuteHoldIP As String) As Integer
        Dim intMuteHoldValue As Integer
        Dim MuteHoldNumber As Integer
        Dim TempString As String = ""
        Dim getResult As Global.Dart.Snmp.ResponseMessage
        Dim manager As Global.Dart.Snmp.ManagerSlave
        Dim getMsg As Global.Dart.Snmp.GetMessage
        manager = New Global.Dart.Snmp.ManagerSlave(Me.Manager1)
        getMsg = New Global.Dart.Snmp.GetMessage
        getMsg.Variables.Add(Me.Manager1.Mib.CreateVariable(Global.Dart.Snmp.NodeName.contact))
        getResult = manager.GetResponse(getMsg, MuteHoldIP)
        ' A failed read gives no message; TempString stays empty, becomes all zeros, and slot 0 is
        ' used.
        If getResult.ErrorStatus = ErrorStatus.noError Then
            For Each var As Global.Dart.Snmp.Variable In getResult.Variables
                Dim strInfo As String = var.Value.ToString
                strNotes = Mid(strInfo, 1, 36)
                TempString = Mid(strInfo, 37)

            Next
        End If
        If Len(Trim(TempString)) = 0 Then
            TempString = "000000000000000000000000"
        End If

        ' Each slot string converts implicitly to Integer, so "012" gives 12. A non-digit slot
        ' throws, and a spkr outside 1 to 8 leaves 0.
        Select Case spkr

            Case 1
                MuteHoldNumber = (Mid(TempString, 1, 3))
            Case 2
                MuteHoldNumber = (Mid(TempString, 4, 3))
            Case 3
                MuteHoldNumber = (Mid(TempString, 7, 3))
            Case 4
                MuteHoldNumber = (Mid(TempString, 10, 3))
            Case 5
                MuteHoldNumber = (Mid(TempString, 13, 3))
            Case 6
                MuteHoldNumber = (Mid(TempString, 16, 3))
            Case 7
                MuteHoldNumber = (Mid(TempString, 19, 3))
            Case 8
                MuteHoldNumber = (Mid(TempString, 22, 3))
        End Select
        ' Column 1 of SpeakerLevelValues at the stored index is the value written to the unit.
        intMuteHoldValue = SpeakerLevelValues(MuteHoldNumber, 1)

        Return intMuteHoldValue
    End Function

    Private Sub GetSerialPorts()
        Try
            myPort = SerialPort.GetPortNames()
            ' AddRange appends, so repeated calls add the ports again. Any exception is swallowed,
            ' leaving the list as it was.
            frmNetSetup.cmbCommPort.Items.AddRange(myPort)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TimerWCC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWCC.Tick
        'Determine if Foreign Commands are active


        TimerWCC.Enabled = False
        ' The timer was switched off just before this line, so each burst of text changes is
        ' handled by a single tick.
        Newcode = Mid(txtSerialReply.Text, 1, 3)
        ' A code equal to the last one handled is ignored, so a repeated "AAL" does not mute
        ' twice.
        If Newcode = Prevcode Then
        Else
            ' "AAL" mutes masking and disables every adjustment, mute and profile control, so the
            ' user cannot undo the external command.
            If Newcode = "AAL" Then
                MuteSoundMaskingToolStripMenuItem1_Click(sender, e)
                MuteSoundMaskingToolStripMenuItem1.Enabled = False
                ReleaseMuteCommandToolStripMenuItem.Enabled = False
                btnAdjustAllMasking.Enabled = False
                btnAdjustZone.Enabled = False
                btnAdjustSpeaker.Enabled = False
                btnAdjustLoudspeakerZone.Enabled = False

                btnMute.Enabled = False

                btnProfile1.Enabled = False
                btnProfile2.Enabled = False
                btnProfile3.Enabled = False
                btnProfile4.Enabled = False
                btnProfile5.Enabled = False
                btnProfile6.Enabled = False
                btnProfile7.Enabled = False
                btnProfile8.Enabled = False
            ElseIf Newcode = "AAH" Then
                ' "AAH" releases the mute and re-enables the same set of controls.
                ReleaseMuteCommandToolStripMenuItem_Click(sender, e)
                MuteSoundMaskingToolStripMenuItem1.Enabled = True
                ReleaseMuteCommandToolStripMenuItem.Enabled = True
                btnAdjustAllMasking.Enabled = True
                btnAdjustZone.Enabled = True
                btnAdjustSpeaker.Enabled = True
                btnAdjustLoudspeakerZone.Enabled = True
                btnMute.Enabled = True

                btnProfile1.Enabled = True
                btnProfile2.Enabled = True
                btnProfile3.Enabled = True
                btnProfile4.Enabled = True
                btnProfile5.Enabled = True
                btnProfile6.Enabled = True
                btnProfile7.Enabled = True
                btnProfile8.Enabled = True

            End If
            ' Any new code is remembered, including unknown ones, so "AAL", then another code,
            ' then "AAL" mutes again.
            Prevcode = Newcode
        End If
    End Sub

    Private Sub txtSerialReply_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialReply.TextChanged
        ' Re-arming the timer hands processing to TimerWCC_Tick instead of reacting to each change
        ' here.
        TimerWCC.Enabled = True
    End Sub

    Private Sub btn8000up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8000up.Click

    End Sub

    Private Sub btn8000down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8000down.Click

    End Sub


    Private Sub ExitDemoModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitDemoModeToolStripMenuItem.Click
        Dim SetValue As Integer
        SetValue = MsgBox("Privacy Manager must be restarted to use non-demo mode. Press OK to close Privacy Manager or Cancel to remain in demo mode", vbOKCancel, "Privacy Manager")
        ' On OK, End stops the application at once, and the user restarts it to leave demo mode.
        If SetValue = MsgBoxResult.Ok Then
            End
        ElseIf SetValue = MsgBoxResult.Cancel Then
            Exit Sub
        End If
    End Sub

End Class
