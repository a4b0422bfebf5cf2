Imports Dart.Snmp
Imports Dart.Snmp.NodeName
Imports Dart.Snmp.SimpleType
Imports Microsoft.VisualBasic
Imports System


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every device in ListBox_IP, reads its zone list and adjusts each speaker slot whose
    ''' zone code matches the chosen zone. The change applied to each speaker comes from
    ''' lbldBChange.Text; dBChange only appears in the summary message.
    ''' </summary>
    Private Sub AutoAdjustLoudSpeakerZone(ByVal dBChange As Single)

        Dim tmpString As String = ""
        Dim i As Integer
        Dim intStartingIndex As Integer = 0

        Dim intSpkrNumOffset As Integer = 0 'The Zone view update works on 3 speakers per zone.  This offset is used to view which speaker is currently being processed.
        Dim IPofZoneSPK As String 'SPK in Zone IP address

        Dim sngDBchangeSPK As Single = 0 'The change in dB if the speaker is to be adjusted.
        For i = 0 To ListBox_IP.Items.Count - 1 Step 1

            intSpkrNumOffset = 0
            ' The IP is read from the list's selection, so the selection moves to each item in
            ' turn.
            ListBox_IP.SelectedIndex = i
            ' The IP is captured before AutoAdjustSpeaker runs, because that call moves the
            ' selection back to index 0. The next pass selects index i again, so the loop still
            ' visits every device.
            IPofZoneSPK = ListBox_IP.Text

            Dim m1 As ManagerSlave = New ManagerSlave(Manager1)
            Dim gm1 As GetMessage = New GetMessage()
            Dim resp1 As ResponseMessage
            ' Only one variable is requested, so the loop below yields a single zone list.
            gm1.Variables.Add(Manager1.Mib.CreateVariable(CType(48, NodeName)))
            resp1 = m1.GetResponse(gm1, IPofZoneSPK)
            tmpString = ""

            If resp1.ErrorStatus = ErrorStatus.NoError Then
                For Each varItem As Variable In resp1.Variables
                    Dim strMsg As String = varItem.Value.ToString
                    ' The zone list starts at the 11th character. For example, "0123456789ABCDEF"
                    ' becomes "ABCDEF".
                    tmpString = Mid(strMsg, 11)
                Next varItem
            End If

            ' Steps 1, 4, 7 ... 22 give eight 3-character groups, one per speaker slot 1-8. Mid
            ' returns a shorter string past the end, so a short list just stops matching.
            For intStartingIndex = 1 To 22 Step 3 'has to traverse the zone list in groups of 3
                ' Group position maps to speaker number as (intStartingIndex + 2) / 3. For
                ' example, the group at position 7 is speaker 3.
                intSpkrNumOffset = intSpkrNumOffset + 1 'counter to be able to view which speaker's IP will be used.
                ' The zone code is the three characters at positions 19-21 of the combo text. Any
                ' change to the combo item format must keep the code at that position.
                If Mid(tmpString, intStartingIndex, 3) = Mid(cmbZoneAdj.Text, 19, 3) Then
                    ' CType throws if the label text is not a number in the current culture.
                    sngDBchangeSPK = CType(lbldBChange.Text, Single)
                    Call AutoAdjustSpeaker(sngDBchangeSPK, intSpkrNumOffset, IPofZoneSPK)
                End If
            Next

        Next
        ' Shown after every run, even when no slot matched or a device reported an error.
        MsgBox("levels for " & cmbZoneAdj.Text & " have been adjusted by " & dBChange & " decibels.", MsgBoxStyle.Information, "Privacy Manager")

    End Sub

    ''' <summary>
    ''' Reads the current level of one speaker (1-8) on one device, computes the new level, and
    ''' writes it back with an SNMP set.
    ''' </summary>
    Private Sub AutoAdjustSpeaker(ByVal dBChange As Single, ByVal speakerNo As Integer, ByVal tmpSpkrIP As String)
        ListBox_IP.SelectedIndex = 0

        Dim sngTmpVol As Long

        Dim DeviceType As String
        ' Only the three model strings below are handled; anything else stops before any request
        ' is sent.
        DeviceType = GetDeviceType(tmpSpkrIP)

        Dim m1 As ManagerSlave = New ManagerSlave(Manager1)
        Dim gm1 As GetMessage = New GetMessage()

        ' Each model has its own OID base, and speakers 1-8 are eight consecutive final arcs under
        ' it. The same OIDs are repeated for the set below, so both chains must be edited
        ' together.
        If DeviceType = "DS8000 v1" Then 'if speaker is a DS8000 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975")) 'Variable object
            ElseIf speakerNo = 2 Then '///SPEAKER 2 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976")) 'Variable object
            ElseIf speakerNo = 3 Then '///SPEAKER 3 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977")) 'Variable object
            ElseIf speakerNo = 4 Then '///SPEAKER 4 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978")) 'Variable object
            ElseIf speakerNo = 5 Then '///SPEAKER 5 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979")) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980")) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981")) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982")) 'Variable object
            End If
        ElseIf DeviceType = "DS8000 v2" Then  'if speaker is a DS8000 V2 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865")) 'Variable object
            ElseIf speakerNo = 2 Then '//////SPEAKER 2 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866")) 'Variable object
            ElseIf speakerNo = 3 Then '//////SPEAKER 3 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867")) 'Variable object
            ElseIf speakerNo = 4 Then '//////SPEAKER 4 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868")) 'Variable object
            ElseIf speakerNo = 5 Then '//////SPEAKER 5 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869")) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870")) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871")) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000V2
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872")) 'Variable object
            End If
        ElseIf DeviceType = "DS8000 v3" Then  'if speaker is a DS8000 V3 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988")) 'Variable object
            ElseIf speakerNo = 2 Then '//////SPEAKER 2 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989")) 'Variable object
            ElseIf speakerNo = 3 Then '//////SPEAKER 3 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990")) 'Variable object
            ElseIf speakerNo = 4 Then '//////SPEAKER 4 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991")) 'Variable object
            ElseIf speakerNo = 5 Then '//////SPEAKER 5 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992")) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993")) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994")) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000V3
                gm1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995")) 'Variable object
            End If
        Else
            MsgBox("an unknown device was encountered.", MsgBoxStyle.Critical, "Privacy Manager")
            Exit Sub
        End If

        ' The get carries no community of its own, while the set below uses "Private".
        Dim resp1 As ResponseMessage
        resp1 = m1.GetResponse(gm1, tmpSpkrIP)
        Dim i As Integer
        i = 1
        ' Only the first returned variable is used as the current level. CType throws if its text
        ' is not a whole number.
        If resp1.ErrorStatus = ErrorStatus.NoError Then
            For Each varItem As Variable In resp1.Variables
                Dim strMsg As String = varItem.Value.ToString
                Select Case i
                    Case 1
                        sngTmpVol = CType(strMsg, Long)
                End Select
                i = i + 1
            Next
        Else
            ' A failed read exits before the set, so the level is left unchanged and no
            ' per-speaker message is shown.
            MsgBox("an error was encountered reading device: " & tmpSpkrIP, MsgBoxStyle.Critical, "Privacy Manager")
            Exit Sub
        End If

        Dim tmpVol As Integer
        ' The new level is worked out from the device's raw current value and the label text, not
        ' from the dBChange parameter.
        tmpVol = CType(Module1.ReturnSpeakerAjustment(sngTmpVol, lbldBChange.Text), Integer)


        Dim m2 As ManagerSlave = New ManagerSlave(Manager1)
        Dim sm2 As SetMessage = New SetMessage()
        sm2.Community = "Private"


        ' DeviceType was already checked above, so one of these three branches always runs and no
        ' Else is needed.
        If DeviceType = "DS8000 v1" Then 'if speaker is a DS8000 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 2 Then '///SPEAKER 2 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 3 Then '///SPEAKER 3 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 4 Then '///SPEAKER 4 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 5 Then '///SPEAKER 5 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982", New SimpleType.Integer(tmpVol))) 'Variable object
            End If
        ElseIf DeviceType = "DS8000 v2" Then  'if speaker is a DS8000 V2 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 2 Then '//////SPEAKER 2 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 3 Then '//////SPEAKER 3 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 4 Then '//////SPEAKER 4 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 5 Then '//////SPEAKER 5 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000V2
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872", New SimpleType.Integer(tmpVol))) 'Variable object
            End If
        ElseIf DeviceType = "DS8000 v3" Then  'if speaker is a DS8000 V3 volume control
            If speakerNo = 1 Then '//////SPEAKER 1 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 2 Then '//////SPEAKER 2 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 3 Then '//////SPEAKER 3 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 4 Then '//////SPEAKER 4 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 5 Then '//////SPEAKER 5 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 6 Then '//////SPEAKER 6 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 7 Then '//////SPEAKER 7 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.Integer(tmpVol))) 'Variable object
            ElseIf speakerNo = 8 Then '//////SPEAKER 8 dB volume change for DS8000V3
                sm2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.Integer(tmpVol))) 'Variable object
            End If
        End If

        Dim resp2 As ResponseMessage
        resp2 = m2.GetResponse(sm2, tmpSpkrIP)
        If resp2.ErrorStatus = ErrorStatus.NoError Then
            ' The device is marked dirty only when the device accepted the set.
            SetDirty(tmpSpkrIP)
        Else
            MsgBox("an error was encountered updating device: " & tmpSpkrIP, MsgBoxStyle.Critical, "Privacy Manager")
        End If
        ' Refresh and the cursor reset also run after a failed set, but not after the two early
        ' exits above.
        Me.Refresh()
        Me.Cursor = Cursors.Default

        'Message box telling user the adjustment has been made for the speaker they have selected.
        If Not Module1.booInitiatedByRemote = True Then
            ' The per-speaker message appears only for local runs in "adjust speaker" mode. The
            ' zone path gets its own summary instead.
            If GrpAdjustAll.Text = "adjust speaker" Then
                If Module1.booAdjustAllEight = False Then
                    MsgBox("levels for speaker " & lblSpeakerNo.Text & " have been adjusted by " & dBChange & " decibels.", MsgBoxStyle.Information, "Privacy Manager")
                End If

                ' When all eight speakers are adjusted in turn, the message is shown once, at
                ' speaker 8, rather than eight times.
                If Module1.booAdjustAllEight = True And speakerNo = 8 Then
                    MsgBox("levels for speaker " & lblSpeakerNo.Text & " have been adjusted by " & dBChange & " decibels.", MsgBoxStyle.Information, "Privacy Manager")
                End If
            End If
        End If
    End Sub

End Class
