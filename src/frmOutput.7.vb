' Reads and writes one SNMP value on the device at strIP, treating its text form as a row of
' "0"/"1" digits with one digit per output speaker. GetEmitterStatus reads that value and sets
' chkActiveEmitter from the digit for the speaker chosen in cmbOutCh. SetEmitterStatus reads the
' same value first, replaces only that speaker's digit, and writes the whole value back as an
' integer. Both methods build a new ManagerSlave around Manager1 on each call.
Imports Dart.Snmp
Imports PACNFirm
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

#Region "SingleEmitter"

    ''' <summary>
    ''' Shows whether the selected speaker's emitter is active. Any failure leaves the checkbox
    ''' unchanged and shows no message.
    ''' </summary>
    Private Sub GetEmitterStatus()
        Try
            Dim GetMessage1 As GetMessage
            Dim ResponseMessage As ResponseMessage
            Dim ManagerSlave1 As ManagerSlave
            ManagerSlave1 = New ManagerSlave(Me.Manager1)
            GetMessage1 = New GetMessage
            ' Only this one variable is requested, so the loop below normally runs once, and the
            ' last returned variable decides the checkbox.
            GetMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))
            ResponseMessage = ManagerSlave1.GetResponse(GetMessage1, strIP)
            ' A non-zero error status, like any exception in the Catch below, ends the method
            ' silently.
            If ResponseMessage.ErrorStatus = ErrorStatus.noError Then
                Dim Variable As Variable
                For Each Variable In ResponseMessage.Variables
                    Dim strVariable As String
                    strVariable = Variable.Value.ToString()
                    If Me.cmbOutCh.Text = "Speaker 1" Then
                        ' Mid is 1-based and speaker N reads character N+1, so character 1 is
                        ' never consulted. For example, "Speaker 3" on "0101" reads position 4,
                        ' which is "1", so the box is checked. A text that matches no speaker
                        ' leaves the box untouched.
                        If Mid(strVariable, 2, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 2" Then
                        If Mid(strVariable, 3, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 3" Then
                        If Mid(strVariable, 4, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 4" Then
                        If Mid(strVariable, 5, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 5" Then
                        If Mid(strVariable, 6, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 6" Then
                        If Mid(strVariable, 7, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 7" Then
                        If Mid(strVariable, 8, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    ElseIf Me.cmbOutCh.Text = "Speaker 8" Then
                        If Mid(strVariable, 9, 1) = "1" Then
                            chkActiveEmitter.Checked = True
                        Else
                            chkActiveEmitter.Checked = False
                        End If
                    End If
                    ' Repaints the checkbox at once so the new state shows even while the UI
                    ' thread is still busy.
                    chkActiveEmitter.Refresh()
                Next Variable
            Else
                Exit Try
            End If
        Catch ex As Exception
            Exit Try
        End Try

    End Sub

    ''' <summary>
    ''' Read-modify-write of the shared value. QTSpkr gives the new digit for the speaker selected
    ''' in cmbOutCh, and the other digits are kept as read.
    ''' </summary>
    Private Sub SetEmitterStatus(ByVal QTSpkr As Boolean)
        Dim boolfires As String
        Dim strCurrent As String = ""
        Dim strVal As String = ""
        If QTSpkr = False Then
            boolfires = "0"
        Else
            boolfires = "1"
        End If
        Try
            Dim GetMessage1 As GetMessage
            Dim ResponseMessage As ResponseMessage
            Dim ManagerSlave1 As ManagerSlave
            ManagerSlave1 = New ManagerSlave(Me.Manager1)
            GetMessage1 = New GetMessage
            GetMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))
            ResponseMessage = ManagerSlave1.GetResponse(GetMessage1, strIP)
            If ResponseMessage.ErrorStatus = ErrorStatus.noError Then
                Dim Variable As Variable
                For Each Variable In ResponseMessage.Variables
                    Dim strtemp As String
                    strtemp = Variable.Value.ToString()
                    ' If several variables came back, only the last one's text is kept.
                    strCurrent = strtemp
                Next Variable
            Else
                ' Read failures return before any write, so the device is never sent a value built
                ' from a missing read.
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' Keeps the first N characters, puts the flag at position N+1, and appends the rest from
        ' N+2. For example, "101100000" with Speaker 3 and a False flag becomes "101" & "0" &
        ' "00000" = "101000000".
        If Me.cmbOutCh.Text = "Speaker 1" Then
            strVal = Mid(strCurrent, 1, 1) & boolfires & Mid(strCurrent, 3)
        ElseIf Me.cmbOutCh.Text = "Speaker 2" Then
            strVal = Mid(strCurrent, 1, 2) & boolfires & Mid(strCurrent, 4)
        ElseIf Me.cmbOutCh.Text = "Speaker 3" Then
            strVal = Mid(strCurrent, 1, 3) & boolfires & Mid(strCurrent, 5)
        ElseIf Me.cmbOutCh.Text = "Speaker 4" Then
            strVal = Mid(strCurrent, 1, 4) & boolfires & Mid(strCurrent, 6)
        ElseIf Me.cmbOutCh.Text = "Speaker 5" Then
            strVal = Mid(strCurrent, 1, 5) & boolfires & Mid(strCurrent, 7)
        ElseIf Me.cmbOutCh.Text = "Speaker 6" Then
            strVal = Mid(strCurrent, 1, 6) & boolfires & Mid(strCurrent, 8)
        ElseIf Me.cmbOutCh.Text = "Speaker 7" Then
            strVal = Mid(strCurrent, 1, 7) & boolfires & Mid(strCurrent, 9)
        ElseIf Me.cmbOutCh.Text = "Speaker 8" Then
            ' No tail is appended here, so anything after position 9 is dropped.
            strVal = Mid(strCurrent, 1, 8) & boolfires
        End If
        Dim strLevels As Integer
        ' strVal stays empty when cmbOutCh matches no speaker, and then nothing is written.
        If strVal = "" Then Exit Sub
        ' The digit string is sent as a number, so leading zeros are lost. For example, "0101"
        ' becomes 101.
        strLevels = CInt(strVal)
        Try
            Dim SetMessage1 As SetMessage
            Dim ResponseMessage As ResponseMessage
            Dim ManagerSlave1 As ManagerSlave
            ManagerSlave1 = New ManagerSlave(Me.Manager1)
            SetMessage1 = New SetMessage
            ' The write carries the community string "Private", which the read above does not set.
            SetMessage1.Community = "Private"
            SetMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0", New SimpleType.Integer(strLevels)))
            ResponseMessage = ManagerSlave1.GetResponse(SetMessage1, strIP)
            If ResponseMessage.ErrorStatus = ErrorStatus.noError Then
                Exit Try
            Else
                ' Unlike the read, a failed write is reported to the user with the device address
                ' and the SNMP error status.
                MsgBox("Error in set SNMP Set Single Emitter " & strIP & " " & ResponseMessage.ErrorStatus.ToString())
                Exit Try
            End If
        Catch ex As Exception
            MsgBox("Error in set SNMP Set Single Emitter " & strIP & " " & ex.Message)
        End Try
    End Sub
#End Region

End Class
