Imports Dart.Snmp

Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the DS8000 v1 channel's six bands and level to the OIDs GetInputs8000 reads: band 1
    ''' of Network n at iBand(n), the other bands 6 apart, the level at 566 + n.
    ''' </summary>
    Private Sub SetInputs8000v1()
        Dim iBand() As Integer = {0, 686, 650, 834, 798, 758, 722, 614, 578}
        Dim iLevel() As Integer = {0, 567, 568, 569, 570, 571, 572, 573, 574}
        SetInputs8000("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.", iBand, iLevel, 6)
    End Sub

    ''' <summary>
    ''' The same for the DS8000 v2: seven bands, levels 293 to 300.
    ''' </summary>
    Private Sub SetInputs8000v2()
        Dim iBand() As Integer = {0, 734, 675, 616, 557, 498, 439, 380, 321}
        Dim iLevel() As Integer = {0, 293, 294, 295, 296, 297, 298, 299, 300}
        SetInputs8000("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.", iBand, iLevel, 7)
    End Sub

    ''' <summary>
    ''' The same for the DS8000 v3: seven bands for Networks 1 to 6, levels 570 to 575; the pair 7
    ''' &amp; 8 has only its levels, 576 and 577.
    ''' </summary>
    Private Sub SetInputs8000v3()
        Dim iBand() As Integer = {0, 845, 794, 743, 692, 641, 590, 0, 0}
        Dim iLevel() As Integer = {0, 570, 571, 572, 573, 574, 575, 576, 577}
        SetInputs8000("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.", iBand, iLevel, 7)
    End Sub

    ''' <summary>
    ''' One SET of the chosen channel's bands (while the EQ is shown) and level; the pair 7 &amp; 8
    ''' (channel 0) is written to both channels.
    ''' </summary>
    Private Sub SetInputs8000(ByVal strPrefix As String, ByVal iBand() As Integer, ByVal iLevel() As Integer, ByVal iBands As Integer)
        Dim strEQ() As String = {txtEQ1S.Text, txtEQ2S.Text, txtEQ3S.Text, txtEQ4S.Text, txtEQ5S.Text, txtEQ6S.Text, txtEQ8S.Text}
        Dim iChannels() As Integer = {iCurrentInChannel}
        Dim i As Integer

        If booDemoMode = True Then Exit Sub
        If iCurrentInChannel = 0 Then iChannels = New Integer() {7, 8}

        Try
            Dim manager As New ManagerSlave(Manager1)
            Dim message As New SetMessage
            message.Community = "Private"

            For Each iCh As Integer In iChannels
                If iBand(iCh) > 0 And RectangleShape2.Visible Then
                    For i = 0 To iBands - 1
                        message.Variables.Add(New Variable(strPrefix & (iBand(iCh) + 6 * i), New Dart.Snmp.SimpleType.Integer(dB2Value(strEQ(i)))))
                    Next
                End If
                message.Variables.Add(New Variable(strPrefix & iLevel(iCh), New Dart.Snmp.SimpleType.Integer(Val(txtIN.Text))))
            Next

            Dim response As ResponseMessage = manager.GetResponse(message, strIP)
            If response.ErrorStatus <> ErrorStatus.NoError Then
                TimerIn1.Enabled = False
                MsgBox("There was an error in SetInputs8000: " & response.ErrorStatus.ToString)
            End If
        Catch ex As Exception
            MsgBox("Error in SetInputs8000" & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the DS3002/DS3008 input's EQ, limiter, level and (v2) source in one SET, to the OIDs
    ''' GetInputs reads. Each input's block lies 44 (v1) or 46 (v2) below the previous one; from the
    ''' threshold index T: knee T+1, ratio T+2, attack T+3, release T+4, bypass T+5, band 1 T+9,
    ''' bands 2 to 6 T+15 to T+39 (6 apart), source T-3 (v2); the levels are separate.
    ''' </summary>
    Private Sub SetInputLevels()
        Dim strPrefix As String
        Dim iT As Integer
        Dim iLevel As Integer
        Dim strEQ() As String = {txtEQ1.Text, txtEq2.Text, txtEq3.Text, txtEq4.Text, txtEq5.Text, txtEq6.Text}
        Dim iBandOffset() As Integer = {9, 15, 21, 27, 33, 39}
        Dim i As Integer

        If booDemoMode = True Then Exit Sub

        If DeviceMode = "DS3008 v1" Or DeviceMode = "DS3002 v1" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2."
            iT = 891 - 44 * (iCurrentInChannel - 1)
            iLevel = 572 + iCurrentInChannel
        Else
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2."
            iT = 897 - 46 * (iCurrentInChannel - 1)
            iLevel = 562 + iCurrentInChannel
        End If

        Try
            Dim manager As New ManagerSlave(Manager1)
            Dim message As New SetMessage
            message.Community = "Private"

            For i = 0 To 5
                message.Variables.Add(New Variable(strPrefix & (iT + iBandOffset(i)), New Dart.Snmp.SimpleType.Integer(dB2Value(strEQ(i)))))
            Next
            message.Variables.Add(New Variable(strPrefix & iT, New Dart.Snmp.SimpleType.Integer(ThresholdPos2Val(TrkThreshold.Value))))
            message.Variables.Add(New Variable(strPrefix & (iT + 1), New Dart.Snmp.SimpleType.Integer(SoftKneePos2Val(trkSoftKnee.Value))))
            message.Variables.Add(New Variable(strPrefix & (iT + 2), New Dart.Snmp.SimpleType.Integer(RatioPos2Val(trkRatio.Value))))
            message.Variables.Add(New Variable(strPrefix & (iT + 3), New Dart.Snmp.SimpleType.Integer(AttackPos2Val(trkAttack.Value))))
            message.Variables.Add(New Variable(strPrefix & (iT + 4), New Dart.Snmp.SimpleType.Integer(ReleasePos2Val(trkRelease.Value))))
            message.Variables.Add(New Variable(strPrefix & (iT + 5), New Dart.Snmp.SimpleType.Integer(IIf(chkByPassCL.Checked, 1, 0))))
            message.Variables.Add(New Variable(strPrefix & iLevel, New Dart.Snmp.SimpleType.Integer(Val(txtIN.Text))))
            ' GetInputs reads 1 as analog and anything else as network.
            If DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                message.Variables.Add(New Variable(strPrefix & (iT - 3), New Dart.Snmp.SimpleType.Integer(IIf(btnAnalogIN.Checked, 1, 0))))
            End If

            Dim response As ResponseMessage = manager.GetResponse(message, strIP)
            If response.ErrorStatus <> ErrorStatus.NoError Then
                TimerIn1.Enabled = False
                MsgBox("There was an error in SetInputLevels: " & response.ErrorStatus.ToString)
            End If
        Catch ex As Exception
            MsgBox("There was an error in SetInputLevels: " & Err.Description)
        End Try
    End Sub

End Class
