' Adjusts, mutes and restores loudspeaker levels on networked devices over SNMP, using the form's
' labels, the zone combo box and the device list. AutoAdjustSpeaker_v4 reads one speaker's level
' from the device named in lbl8000s, passes it with the label text to ReturnLevelAjustment and
' writes the result back to the same variable. The mute, unmute and status routines walk each
' address in ListBox_IP and read that device's zone list. They then act on each of its eight slots
' whose three-character code equals characters 19 to 21 of cmbZoneAdj. Muting records each slot's
' level-table row through SetMuteHoldValues before writing zero, and unmuting writes back what
' GetMuteHoldValues returns, so the two share a hold store keyed by slot number and device
' address. Writes are followed by SetDirty for the device concerned.
Imports Microsoft.VisualBasic.ControlChars
Imports Dart.Snmp
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Functions"
    ''' <summary>
    ''' Reads the level of the speaker chosen by lblSpeakerNo from the device whose address is in
    ''' lbl8000s, computes a new level with ReturnLevelAjustment and writes it to the same variable.
    ''' A failed read shows a message and returns before anything is written. A successful write
    ''' marks the device dirty and gives the change label an explicit sign.
    ''' </summary>
    Private Sub AutoAdjustSpeaker_v4(ByVal dBChange As Single)
        ' This label text is the address that both requests here are sent to, and the name shown
        ' in the error messages.
        Dim strCurrent8000value As String = lbl8000s.Text
        Dim lngCurrentValue As Long
        Dim i As Integer
        Dim intNewValue As Integer
        Dim resp As ResponseMessage
        Dim resp2 As ResponseMessage
        Dim mgr As ManagerSlave
        Dim mgr2 As ManagerSlave
        Dim msg As New GetMessage
        Dim svar As Variable
        Dim setMsg As Dart.Snmp.SetMessage


        ' ManagerSlave wraps Manager1, so the MIB and settings loaded into that component are
        ' shared by every request in this file.
        mgr = New ManagerSlave(Me.Manager1)

        ' The label text is compared numerically with 1 to 8, each mapping to one fixed variable;
        ' for any other number no variable is added and the request goes out with nothing in it.
        If lblSpeakerNo.Text = 1 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
        ElseIf lblSpeakerNo.Text = 2 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6"))
        ElseIf lblSpeakerNo.Text = 3 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974"))
        ElseIf lblSpeakerNo.Text = 4 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52"))
        ElseIf lblSpeakerNo.Text = 5 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4"))
        ElseIf lblSpeakerNo.Text = 6 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2"))
        ElseIf lblSpeakerNo.Text = 7 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50"))
        ElseIf lblSpeakerNo.Text = 8 Then
            msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36"))
        End If

        ' The second argument names the device that answers the request.
        resp = mgr.GetResponse(msg, strCurrent8000value)
        i = 1

        ' Only the first returned variable is kept, selected through the counter i. Its text is
        ' converted implicitly to Long, so a non-numeric value raises a conversion error.
        If resp.ErrorStatus = ErrorStatus.noError Then
            For Each svar In resp.Variables
                Dim ReturnedValues = svar.Value.ToString
                Select Case i
                    Case 1
                        'obtained speaker spider value
                        lngCurrentValue = ReturnedValues
                End Select
                i = i + 1
            Next
        Else
            MsgBox("an error was encountered reading device: " & strCurrent8000value, MsgBoxStyle.Critical, "Privacy Manager")
            Exit Sub
        End If

        ' ReturnLevelAjustment receives the level just read and the lbldBChange text as currently
        ' shown; its integer result is what gets written back.
        intNewValue = ReturnLevelAjustment(lngCurrentValue, lbldBChange.Text)

        '4.Write updated value to 8000s store. Send the updated value back to 8000s
        mgr2 = New ManagerSlave(Me.Manager1)

        'Create a new set message and set its community. 
        setMsg = New SetMessage
        ' Only the set message has its community assigned explicitly in this method.
        setMsg.Community = "Private"

        ' The same speaker-number mapping as the read is repeated, so the write targets exactly
        ' the variable that was read.
        If lblSpeakerNo.Text = 1 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 2 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 3 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 4 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 5 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 6 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 7 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50", New SimpleType.Integer(intNewValue)))
        ElseIf lblSpeakerNo.Text = 8 Then
            setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36", New SimpleType.Integer(intNewValue)))
        End If

        resp2 = mgr2.GetResponse(setMsg, strCurrent8000value)

        ' SetDirty runs only after the device accepts the write, so a rejected write leaves the
        ' device unmarked.
        If resp2.ErrorStatus = ErrorStatus.noError Then
            'write to programming file
            SetDirty(strCurrent8000value)

            ' Gives the displayed change a sign: "3" becomes "+3", while "-2" or "+1" stay as they
            ' are.
            If (InStr(lbldBChange.Text, "-") <> 0) Or (InStr(lbldBChange.Text, "+") <> 0) Then
            Else
                lbldBChange.Text = "+" & lbldBChange.Text
            End If
        Else
            MsgBox("an error was encountered updating device: " & strCurrent8000value, MsgBoxStyle.Critical, "Privacy Manager")
        End If


    End Sub

    ''' <summary>
    ''' For each device address in ListBox_IP, finds the slots whose zone code matches the selected
    ''' zone. For each such slot it stores the slot's current level as a row of SpeakerLevelValues
    ''' through SetMuteHoldValues, then writes 0 to that slot's level variable. SetDirty runs once
    ''' per device whether or not any slot matched, and the button caption changes to "unmute" after
    ''' all devices are done.
    ''' </summary>
    Private Sub MuteLoudspeakerZone()
        Dim strCurrent8000value As String = ""
        Dim intCounter As Integer = 0
        Dim lngCurrentValue As Integer
        Dim strIP8000value As String
        Dim i, j As Integer
        Dim msg As GetMessage
        Dim resp As ResponseMessage
        Dim resp2 As ResponseMessage
        Dim mgr As ManagerSlave
        Dim mgr2 As ManagerSlave
        Dim mgr3 As ManagerSlave
        Dim svar As Variable
        Dim setMsg As SetMessage
        Dim strMuteFlag As String = "00"

        For i = 0 To Me.ListBox_IP.Items.Count - 1
            ' The slot counter and zone list are reset per device, so slot numbers run 1 to 8 for
            ' each address and a failed read cannot reuse the previous device's zones.
            intCounter = 0
            strCurrent8000value = ""
            strIP8000value = ListBox_IP.Items(i)

            'get 8000 internal data
            '1. Get current 8000s value from 8000s store. Read it from the 8000s
            mgr = New ManagerSlave(Me.Manager1)
            msg = New GetMessage
            ' The variable is built by node name from the MIB loaded into Manager1 rather than
            ' from a numeric identifier.
            msg.Variables.Add(Me.Manager1.Mib.CreateVariable(NodeName.ip_utility_pv_spkCurrent))
            resp = mgr.GetResponse(msg, strIP8000value)

            ' If the read fails or returns no variables, strCurrent8000value stays empty for this
            ' device.
            If resp.ErrorStatus = ErrorStatus.noError Then
                'loop at each answer
                For Each svar In resp.Variables

                    'convert to string
                    Dim ReturnedValues = svar.Value.ToString

                    'extract only zones from DB from 11-21 values
                    strCurrent8000value = Mid(ReturnedValues, 11)

                Next

            End If

            ' The zone list is cut into eight three-character slots at positions 1, 4, 7, 10, 13,
            ' 16, 19 and 22, numbered 1 to 8 by intCounter. For example, if the text after the
            ' first ten characters is "101205317" and cmbZoneAdj holds "205" at characters 19 to
            ' 21, only the slot at j = 4, slot 2, matches.
            For j = 1 To 22 Step 3
                'Loop For Each zone
                intCounter = intCounter + 1

                ' Several slots can carry the same code, and each matching slot is handled in
                ' turn.
                If Mid(strCurrent8000value, j, 3) = Mid(cmbZoneAdj.Text, 19, 3) Then

                    '2.get current value

                    'Create a new response variable in order to get the value
                    mgr2 = New ManagerSlave(Me.Manager1)
                    msg = New GetMessage
                    ' Without this reset, a slot whose lookup finds nothing would inherit the row
                    ' found for an earlier slot or device.
                    strMuteFlag = "00"

                    ' intCounter is compared with string literals, which VB converts to numbers,
                    ' so this chain selects the same variables as the numeric chain used for the
                    ' write below.
                    If intCounter = "1" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988"))
                    ElseIf intCounter = "2" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989"))
                    ElseIf intCounter = "3" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990"))
                    ElseIf intCounter = "4" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991"))
                    ElseIf intCounter = "5" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992"))
                    ElseIf intCounter = "6" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993"))
                    ElseIf intCounter = "7" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994"))
                    ElseIf intCounter = "8" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995"))
                    End If

                    ' The level read goes to the same device address as the zone-list read.
                    resp = mgr.GetResponse(msg, strIP8000value)

                    If resp.ErrorStatus = ErrorStatus.noError Then
                        For Each svar In resp.Variables
                            Dim ReturnedValues = svar.Value.ToString
                            'obtained speaker spider value
                            lngCurrentValue = Val(svar.Value.ToString)
                        Next

                        ' The first row of SpeakerLevelValues whose column 1 equals the level
                        ' supplies the row number to store. If no row matches, strMuteFlag keeps
                        ' the value "00" set for this slot.
                        For Counter = 1 To 77
                            If SpeakerLevelValues(Counter, 1) = lngCurrentValue Then
                                strMuteFlag = Counter
                                Exit For
                            End If
                        Next
                    Else
                        MsgBox("error getting speaker value", MsgBoxStyle.Critical)
                    End If

                    ' The hold value is stored before the level is zeroed, keyed by slot number
                    ' and device address. When the read failed it is still stored, as "00".
                    SetMuteHoldValues(intCounter, strIP8000value, strMuteFlag)

                    '3. Set new level (to -24dB). write copy to 8000s store & send to 8000s
                    mgr3 = New ManagerSlave(Me.Manager1)
                    setMsg = New SetMessage
                    setMsg.Community = "Private"

                    'shut off speaker
                    If intCounter = 1 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.Integer(0)))
                    ElseIf intCounter = 2 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.Integer(0)))
                    ElseIf intCounter = 3 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.Integer(0)))
                    ElseIf intCounter = 4 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.Integer(0)))
                    ElseIf intCounter = 5 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.Integer(0)))
                    ElseIf intCounter = 6 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.Integer(0)))
                    ElseIf intCounter = 7 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.Integer(0)))
                    ElseIf intCounter = 8 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.Integer(0)))
                    End If

                    ' The zero is sent whatever the outcome of the read, so a slot is silenced
                    ' even when its old level could not be looked up.
                    resp2 = mgr2.GetResponse(setMsg, strIP8000value)

                    If resp2.ErrorStatus = ErrorStatus.noError Then

                    End If

                End If
            Next

            SetDirty(strIP8000value)

        Next

        btnMuteSpkr.Text = "unmute"

    End Sub
    ''' <summary>
    ''' Returns True unless some matching slot on some device reads a level above 0. It therefore
    ''' also returns True when ListBox_IP is empty or no slot matches the zone in cmbZoneAdj. A slot
    ''' whose read fails shows a message and leaves the result unchanged.
    ''' </summary>
    Private Function LoudSpkrZoneMuteStatus() As Boolean
        Dim strCurrent8000value As String = ""
        Dim intCounter As Integer = 0
        Dim lngCurrentValue As Integer
        Dim strIP8000value As String
        Dim i, j As Integer
        Dim msg As GetMessage
        Dim resp As ResponseMessage
        Dim mgr As ManagerSlave
        Dim mgr2 As ManagerSlave
        Dim svar As Variable
        Dim boolStatus As Boolean = True

        For i = 0 To Me.ListBox_IP.Items.Count - 1
            intCounter = 0
            strCurrent8000value = ""
            strIP8000value = ListBox_IP.Items(i)

            'get 8000 internal data
            '1. Get current 8000s value from 8000s store. Read it from the 8000s
            mgr = New ManagerSlave(Me.Manager1)
            msg = New GetMessage
            msg.Variables.Add(Me.Manager1.Mib.CreateVariable(NodeName.ip_utility_pv_spkCurrent))
            resp = mgr.GetResponse(msg, strIP8000value)

            If resp.ErrorStatus = ErrorStatus.noError Then
                'loop at each answer
                For Each svar In resp.Variables

                    'convert to string
                    Dim ReturnedValues = svar.Value.ToString

                    'extract only zones from DB from 11-21 values
                    strCurrent8000value = Mid(ReturnedValues, 11)

                Next

            End If

            ' This is the same eight-slot walk as in MuteLoudspeakerZone, so both routines look at
            ' exactly the same variables for a zone.
            For j = 1 To 22 Step 3
                'Loop For Each zone
                intCounter = intCounter + 1

                If Mid(strCurrent8000value, j, 3) = Mid(cmbZoneAdj.Text, 19, 3) Then

                    '2.get current value

                    'Create a new response variable in order to get the value
                    mgr2 = New ManagerSlave(Me.Manager1)
                    msg = New GetMessage

                    ' As in the mute routine, the string literals are converted to numbers before
                    ' being compared with intCounter.
                    If intCounter = "1" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988"))
                    ElseIf intCounter = "2" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989"))
                    ElseIf intCounter = "3" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990"))
                    ElseIf intCounter = "4" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991"))
                    ElseIf intCounter = "5" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992"))
                    ElseIf intCounter = "6" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993"))
                    ElseIf intCounter = "7" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994"))
                    ElseIf intCounter = "8" Then
                        msg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995"))
                    End If

                    resp = mgr.GetResponse(msg, strIP8000value)

                    If resp.ErrorStatus = ErrorStatus.noError Then
                        For Each svar In resp.Variables
                            Dim ReturnedValues = svar.Value.ToString
                            'obtained speaker spider value
                            lngCurrentValue = Val(svar.Value.ToString)
                        Next

                        ' One non-zero slot is enough to report the zone as not muted. The loops
                        ' still run to the end and query each remaining slot.
                        If lngCurrentValue > 0 Then
                            boolStatus = False
                        End If

                    Else
                        MsgBox("error getting speaker value", MsgBoxStyle.Critical)
                    End If

                End If
            Next

        Next

        Return boolStatus

    End Function
    ''' <summary>
    ''' Restores the zone in cmbZoneAdj. For each matching slot on each device, it writes the value
    ''' GetMuteHoldValues returns for that slot and address to the slot's level variable. SetDirty
    ''' runs per device whether or not any slot matched, and the caption becomes "mute" at the end.
    ''' </summary>
    Private Sub UnMuteLoudspeakerZone()
        Dim strCurrent8000value As String = ""
        Dim intCounter As Integer = 0
        Dim strIP8000value As String
        Dim i, j As Integer
        Dim msg As GetMessage
        Dim resp As ResponseMessage
        Dim resp2 As ResponseMessage
        Dim mgr As ManagerSlave
        Dim mgr2 As ManagerSlave
        Dim svar As Variable
        Dim setMsg As SetMessage
        Dim intMutedValue As Integer

        For i = 0 To Me.ListBox_IP.Items.Count - 1
            intCounter = 0
            strCurrent8000value = ""
            strIP8000value = ListBox_IP.Items(i)

            'get 8000 internal data
            '1. Get current 8000s value from 8000s store. Read it from the 8000s
            mgr = New ManagerSlave(Me.Manager1)
            msg = New GetMessage
            msg.Variables.Add(Me.Manager1.Mib.CreateVariable(NodeName.ip_utility_pv_spkCurrent))
            resp = mgr.GetResponse(msg, strIP8000value)

            ' On a failed read the zone list stays empty for this device.
            If resp.ErrorStatus = ErrorStatus.noError Then
                'loop at each answer
                For Each svar In resp.Variables

                    'convert to string
                    Dim ReturnedValues = svar.Value.ToString

                    'extract only zones from DB from 11-21 values
                    strCurrent8000value = Mid(ReturnedValues, 11)

                Next

            End If

            For j = 1 To 22 Step 3
                'Loop For Each zone
                intCounter = intCounter + 1

                ' Matching uses the same slot positions as muting, so the slot numbers passed to
                ' GetMuteHoldValues line up with those given to SetMuteHoldValues.
                If Mid(strCurrent8000value, j, 3) = Mid(cmbZoneAdj.Text, 19, 3) Then

                    ' The held value is fetched just before the write and used as returned, with
                    ' no lookup in SpeakerLevelValues here.
                    intMutedValue = GetMuteHoldValues(intCounter, strIP8000value)

                    '3. Set new level (to -24dB). write copy to 8000s store & send to 8000s
                    mgr2 = New ManagerSlave(Me.Manager1)
                    setMsg = New SetMessage
                    setMsg.Community = "Private"

                    'shut off speaker
                    If intCounter = 1 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 2 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 3 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 4 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 5 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 6 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 7 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.Integer(intMutedValue)))
                    ElseIf intCounter = 8 Then
                        setMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.Integer(intMutedValue)))
                    End If

                    ' A rejected write only shows a message; the remaining slots and devices are
                    ' still processed.
                    resp2 = mgr2.GetResponse(setMsg, strIP8000value)

                    If resp2.ErrorStatus = ErrorStatus.noError Then

                    Else
                        MsgBox("an error was encountered while unmuting loudspeaker zone: " & Err().Description & " " & strIP8000value, MsgBoxStyle.Critical, "Privacy Manager")
                    End If

                End If
            Next

            SetDirty(strIP8000value)

        Next

        btnMuteSpkr.Text = "mute"

    End Sub
#End Region

End Class
