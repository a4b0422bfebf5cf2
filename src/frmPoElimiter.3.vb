' Reads the limiter state of one speaker channel from the device over SNMP and shows it on the
' form. GetPoECompMeter picks two object IDs from the form's DeviceMode and the channel combo box
' text. It sends them in one Get request to the address in strIP, through a ManagerSlave built on
' Manager1. The first returned value sets the PoEMeter height and the second colours the below,
' knee and above labels. Protocol errors and exceptions both end in a message box and leave the
' meter and labels as they were.
Imports Dart.Snmp
Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does the whole round trip in one call: it builds the request, sends it and updates the meter
    ''' and labels from the reply. It returns nothing and reports failures only through a message
    ''' box.
    ''' </summary>
    Private Sub GetPoECompMeter()
        Try

            Dim msgGet As GetMessage
            Dim response As ResponseMessage
            Dim slave As ManagerSlave

            ' A new ManagerSlave is made on each call so the Get can be sent and its response
            ' handed back by a single GetResponse call.
            slave = New ManagerSlave(Manager1)

            msgGet = New GetMessage()

            Dim snmpVar As Variable
            Dim strThree As String
            ' Slots 1 and 2 hold the two returned values in response order, and slot 0 is never
            ' used.
            Dim iResults(2) As Integer
            Dim iVars As Integer

            ' Each branch adds exactly two variables: the first OID, then its neighbour one lower.
            ' That order decides which result drives the meter and which drives the labels. If
            ' DeviceMode or the channel text matches no branch, the request goes out with no
            ' variables.
            If DeviceMode = "DS8000 v2" Then
                If cmbPoELimiterCh.Text = "Speaker 1" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.230"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.229"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.194"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.193"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.190"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.189"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.186"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.185"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.182"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.181"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.178"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.177"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.174"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.173"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.170"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.169"))
                End If
            ElseIf DeviceMode = "DS8000 v1" Then
                If cmbPoELimiterCh.Text = "Speaker 1" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.242"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.241"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.238"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.237"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.234"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.233"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.230"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.229"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.226"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.225"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.222"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.221"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.218"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.217"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.214"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.213"))
                End If
            ElseIf DeviceMode = "DS8000 v3" Then
                ' Only v3 accepts "Speakers 1-8", and it reads the same pair as Speaker 1.
                If cmbPoELimiterCh.Text = "Speaker 1" Or cmbPoELimiterCh.Text = "Speakers 1-8" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.248"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.247"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.212"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.211"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.208"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.207"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.204"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.203"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.200"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.199"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.196"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.195"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.192"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.191"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.188"))
                    msgGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.187"))
                End If
            End If

            ' Any exception, from this call or later, goes to the Catch. The meter and
            ' labels keep their previous look and a message box reports the error.
            response = slave.GetResponse(msgGet, strIP)

            ' Any status other than NoError skips both updates, so the meter and labels keep their
            ' last state.
            If response.ErrorStatus = ErrorStatus.NoError Then

                iVars = 0
                ' SNMP returns bindings in the order they were requested, so the first OID's value
                ' lands in iResults(1) and the second in iResults(2). A third binding would index
                ' past the array and end in the Catch.
                For Each snmpVar In response.Variables
                    strThree = snmpVar.Value.ToString
                    ' Val parses the leading number of the text and gives 0 when the text does not
                    ' start with one. The Double is then converted to Integer, and a value beyond
                    ' the Integer range raises an exception that the Catch handles.
                    iResults(iVars + 1) = Val(snmpVar.Value.ToString)
                    iVars = iVars + 1
                Next
                'set pic values from results()
                Dim iVal As Integer = iResults(1)
                ' Ranges are tested top to bottom and the first match wins, so where ranges
                ' overlap the earlier branch decides. For example, 1200000000 misses every range
                ' above and matches 1157788064 to 1288222996, giving 45, though it also lies in
                ' the later range for 40. Larger readings mostly give a shorter meter: about
                ' 2000000000 gives 5 and about 50000000 gives 100.
                If iVal >= 2147474560 And iVal <= 2132084499 Then
                    PoEMeter.Height = 0
                ElseIf iVal >= 1996419209 And iVal <= 2087550288 Then
                    PoEMeter.Height = 5
                ElseIf iVal >= 1853826764 And iVal <= 1999253925 Then
                    PoEMeter.Height = 10
                ElseIf iVal >= 1690306500 And iVal <= 1927690670 Then
                    PoEMeter.Height = 15
                ElseIf iVal >= 1658600843 And iVal <= 1771338463 Then
                    PoEMeter.Height = 20
                ElseIf iVal >= 1375559788 And iVal <= 1605325156 Then
                    PoEMeter.Height = 35
                ElseIf iVal >= 1157788064 And iVal <= 1288222996 Then
                    PoEMeter.Height = 45
                ElseIf iVal >= 1116475416 And iVal <= 1459937659 Then
                    PoEMeter.Height = 40
                ElseIf iVal >= 1035459648 And iVal <= 1129075565 Then
                    PoEMeter.Height = 50
                ElseIf iVal >= 939323429 And iVal <= 1121901173 Then
                    PoEMeter.Height = 55
                ElseIf iVal >= 913012421 And iVal <= 1029518475 Then
                    PoEMeter.Height = 60
                ElseIf iVal >= 807488797 And iVal <= 958122763 Then
                    PoEMeter.Height = 65
                ElseIf iVal >= 729644440 And iVal <= 892443284 Then
                    PoEMeter.Height = 70
                ElseIf iVal >= 573289153 And iVal <= 662441711 Then
                    PoEMeter.Height = 75
                ElseIf iVal >= 407862025 And iVal <= 490756187 Then
                    PoEMeter.Height = 80
                ElseIf iVal >= 357503698 And iVal <= 402574175 Then
                    PoEMeter.Height = 90
                ElseIf iVal >= 45682024 And iVal <= 67298289 Then
                    PoEMeter.Height = 100
                Else
                    ' Values that fall in no range end here and empty the meter. 700000000 is one,
                    ' since it lies between the ranges for 75 and 70. So does 0, which Val returns
                    ' for non-numeric text.
                    PoEMeter.Height = 0
                End If

                'the second value tells whether the limiter is below, at or above the knee
                Dim iMin As Integer = iResults(2)
                ' A value of 0 lights only the below label, 1 only the knee label, and any other
                ' value, negatives included, only the above label. The other two labels turn gray
                ' each time, so exactly one stands out. A reply missing its second binding leaves
                ' iResults(2) at 0 and shows below.
                If iMin = 0 Then
                    lblbelow.ForeColor = Color.DarkGreen
                    lblknee.ForeColor = Color.Gray
                    lblabove.ForeColor = Color.Gray
                ElseIf iMin = 1 Then
                    lblbelow.ForeColor = Color.Gray
                    lblknee.ForeColor = Color.Yellow
                    lblabove.ForeColor = Color.Gray
                Else
                    lblbelow.ForeColor = Color.Gray
                    lblknee.ForeColor = Color.Gray
                    lblabove.ForeColor = Color.Red
                End If

            Else
                ' ErrorStatus.ToString gives the name of the enum member, so the box shows the
                ' status by name rather than by number.
                MsgBox("There was an error in Get PoE Meter: " & response.ErrorStatus.ToString)
            End If

        Catch ex As Exception
            ' The meter timer is paused while the box is open, so a lasting fault does not stack
            ' boxes, and then resumes.
            Dim booMeterWasOn As Boolean = TimerPoECompMeter.Enabled
            TimerPoECompMeter.Enabled = False
            MsgBox("There was an error in Get PoE Meter: " & ex.Message)
            ' The timer goes back to the state saved before the box rather than being forced on.
            ' If it was off when the error came, it stays off.
            TimerPoECompMeter.Enabled = booMeterWasOn
        End Try
    End Sub
End Class
