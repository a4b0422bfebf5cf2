Imports Dart.Snmp
Imports System.ComponentModel
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub StandardSpeakerToolStrip_Click(sender As Object, e As EventArgs) Handles StandardSpeakerToolStrip.Click

        Dim tmpIP As String
        Dim x As Integer

        ' This only runs per zone, because applying it to "All Controllers" would reconfigure
        ' every controller on the network.
        If ComboBox1.Text = "All Controllers" Then
            MsgBox("Select desired Zone and click refresh before selecting this option.", MsgBoxStyle.Exclamation, "Standard Speaker Config.")
            Exit Sub
        Else
            Dim msg As Integer
            msg = MsgBox("Do you want to set " & ComboBox1.Text & " for DS1356 Speakers?" & vbCr & vbCr & _
                    "All PoE limiters and Input filters will be set to the default DS1356 configuration. A and B masking generators will be linked and set to the default DS1356 EQ." & vbCr & vbCr & _
                    "DS8000 speaker outputs will be set to alternate between generators A and B." & vbCr & vbCr & _
                    "Select Yes to Accept or No to cancel this action", MsgBoxStyle.YesNo, "DS1356 Plenum Speaker Configuration")

            If msg = vbYes Then

                ' This refreshes the list first so the loop covers the controllers currently in
                ' the selected zone, not an older list.
                If booListUpdated = False Then
                    'We want to make sure the list has been refreshed before we save an entire zone
                    btnRefreshNetwork_Click(sender, e)

                End If

                For x = 0 To ListBox_IP.Items.Count - 1

                    tmpIP = ListBox_IP.Items.Item(x)
                    txtStatusBar.ForeColor = Color.Red
                    txtStatusBar.Text = "  setting: " & tmpIP
                    ' The loop runs on the UI thread, so this forces the status text to repaint
                    ' for each controller.
                    txtStatusBar.Refresh()

                    ' An exception on one controller skips its remaining steps, shows a message
                    ' and moves on to the next controller, so a zone can end up partly configured.
                    Try

                        'Set all Amp PoE Limiters to Default 
                        Dim m As ManagerSlave = New ManagerSlave(Manager1)
                        Dim mSetMsgForPoELimiterDefault As SetMessage = New SetMessage()
                        Dim result As ResponseMessage

                        mSetMsgForPoELimiterDefault.Community = "Private"
                        'PoE Limiter for Amp 1 Default DS1356
                        mSetMsgForPoELimiterDefault.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0", New SimpleType.Integer(100000000)))
                        result = m.GetResponse(mSetMsgForPoELimiterDefault, tmpIP)
                        If result.ErrorStatus <> Nothing Then
                            MsgBox("Error in set SNMP Set DS1356 " & tmpIP & " " & result.ErrorStatus.ToString())
                        End If

                        'Set all PoE Limiters on all Amps to Default for the controller ip

                        SetPoeLimitersPerZone(sender, e, 1, tmpIP)

                        'Set all Input Filters on all Amps to DS1356 Default for the controller ip
                        SetInputFiltersPerZone(sender, e, 1, tmpIP)

                        'Link Masking Generators and set to DS1356 curve
                        SetOutputMixerForActiveEmitters(sender, e, 1, tmpIP)
                        SetGenLink(0, tmpIP)

                        'Set Curve for Masking
                        SetCurveByZone(sender, e, 1, tmpIP)
                        SetDirty(tmpIP)

                    Catch ex As Exception
                        MsgBox("Error in DS1356 configuration for " & tmpIP & " " & ex.Message, MsgBoxStyle.Exclamation, "DS1356 Plenum Speaker Configuration")
                    End Try
                Next x
                ' The list is refreshed once more after all controllers, even when some failed or
                ' the list was empty.
                btnRefreshNetwork_Click(sender, e)
            End If

        End If

    End Sub

End Class
