' Polls one SNMP device at strIP with a single GET carrying 28 fixed meter OIDs, plus two more for
' the selected input channel when booInputActive is set. Replies are copied by position into
' iMeterLevels, starting at index 1, so the order in which OIDs are added decides which on-screen
' meter each value drives. The levels become bar widths on this form, capped at 100. When the
' input manager is active, they also set label colours, a compression bar height and two text
' boxes on myformInputMgr, and then GetInputRouters is called.
Option Explicit On
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub GetMeters3008v2()
        ' A ManagerSlave is built from Manager1 on every call, so each poll works through its own
        ' wrapper around the shared manager component.
        Dim Manager As ManagerSlave
        Dim request As GetMessage, response As ResponseMessage
        ' Holds the raw value at iMeterLevels(29), and is only filled when booInputActive is set.
        ' The range table below turns it into a bar height.
        Dim appms As Integer
        ' Holds the raw value at iMeterLevels(30). 0, 1 and any other value each light a different
        ' label on myformInputMgr.
        Dim inpksoft As Integer
        ' Any exception in the poll is caught and counted in sysErrorCount, as the SNMP
        ' error-status path is. The meters keep their last widths.
        Try
            'Read Meters From Connected Device
            Manager = New Dart.Snmp.ManagerSlave(Me.Manager1)
            ' All variables go into one GET, so one round trip returns every meter. The Add order
            ' below is a contract with the index mapping after the response: the Nth OID added
            ' comes back as iMeterLevels(N).
            request = New Dart.Snmp.GetMessage

            'Read Out and In meters in order

            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.92"))     '(14 bit select)
            ' Together with the OID above and the next two, this fills iMeterLevels(1) to (4),
            ' which drive VUMskA to VUMskD through GenVal2Meter.
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.96"))     '(15 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.100"))     '(16 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.104"))     '(17 bit select)

            ' This OID and the next fifteen fill iMeterLevels(5) to (20), in order. Those become
            ' lOutMetersVal(1) to (16), of which only one block of eight is shown at a time.
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.196"))     '(input 1) (18 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.200"))     '(input 2) (19 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.204"))     '(input 3) (20 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.208"))     '(input 4) (21 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.212"))     '(input 5) (22 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.216"))     '(input 6) (23 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.220"))     '(input 7) (24 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.224"))     '(input 8) (25 bit select)

            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.244"))     '(input knee point above)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.248"))     '(input knee point below)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.252"))     '(input EVRALIX Gain)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.256"))     '(input Ball)

            ' From here each OID lands one index later. This one is the 17th added, so it becomes
            ' iMeterLevels(17), which feeds lOutMetersVal(13).
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.260"))     '(output 1) (26 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.264"))     '(output 2) (27 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.268"))     '(output 3) (28 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.272"))     '(output 4) (29 bit select)

            ' The 21st to 28th OIDs added, this one and the seven after it, fill iMeterLevels(21)
            ' to (28), which drive VUin1 to VUin8.
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.284"))     '(output 5) (30 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.288"))     '(output 6) (31 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.292"))     '(output 7) (32 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.296"))     '(output 8) (33 bit select)

            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.300"))     '(output 9) (34 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.304"))     '(output 10) (35 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.308"))     '(output 11) (36 bit select)
            request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.312"))     '(output 12) (37 bit select)


            ' The extra pair is appended after the 28 fixed OIDs, so it comes back at indexes 29
            ' and 30. The last OID part drops by 9 per channel: 173/172 for channel 1, 164/163 for
            ' channel 2, and so on down to 110/109 for channel 8. A channel outside 1 to 8 adds
            ' nothing, so indexes 29 and 30 keep whatever an earlier poll stored.
            If booInputActive Then
                If iCurrentInChannel = 1 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.173")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.172")) '(range mon)
                ElseIf iCurrentInChannel = 2 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.164")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.163")) '(range mon)
                ElseIf iCurrentInChannel = 3 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.155")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.154")) '(range mon)
                ElseIf iCurrentInChannel = 4 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.146")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.145")) '(range mon)
                ElseIf iCurrentInChannel = 5 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.137")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.136")) '(range mon)
                ElseIf iCurrentInChannel = 6 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.128")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.127")) '(range mon)
                ElseIf iCurrentInChannel = 7 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.119")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.118")) '(range mon)
                ElseIf iCurrentInChannel = 8 Then
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.110")) '(Comp Reduction)
                    request.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.109")) '(range mon)
                End If
            End If


            'Set Input and Output Meters Metrics
            response = Manager.GetResponse(request, strIP)
            ' Only a noError response changes any meter. Any other status goes straight to the
            ' counter in the Else branch.
            If response.ErrorStatus = ErrorStatus.noError Then

                ' Loop through the response variables
                Dim index As Integer = 0
                ' Value receives the text of each variable but is not read afterwards; the level
                ' is parsed again on the next step.
                Dim variable As Variable, Value As String

                ' index starts at 0 and each value is written to index + 1, so the first variable
                ' lands in iMeterLevels(1). If the response holds more variables than iMeterLevels
                ' can index, the write throws and the Catch below counts it.
                For Each variable In response.Variables
                    Value = variable.Value.ToString()
                    ' Val parses the leading number of the string form, so text that does not
                    ' start with a number is stored as 0.
                    iMeterLevels(index + 1) = Val(variable.Value.ToString())
                    index = index + 1
                Next

                ' These four widths come from GenVal2Meter and, unlike every bar that follows, get
                ' no 100 cap here.
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))

                ' Each of the sixteen values goes through MeterVal and is capped at 100 before it
                ' is stored. For example, a MeterVal result of 130 is stored as 100, and 80 is
                ' kept as 80.
                lOutMetersVal(1) = MeterVal(iMeterLevels(5))
                If lOutMetersVal(1) > 100 Then
                    lOutMetersVal(1) = 100
                End If
                lOutMetersVal(2) = MeterVal(iMeterLevels(6))
                If lOutMetersVal(2) > 100 Then
                    lOutMetersVal(2) = 100
                End If
                lOutMetersVal(3) = MeterVal(iMeterLevels(7))
                If lOutMetersVal(3) > 100 Then
                    lOutMetersVal(3) = 100
                End If
                lOutMetersVal(4) = MeterVal(iMeterLevels(8))
                If lOutMetersVal(4) > 100 Then
                    lOutMetersVal(4) = 100
                End If
                lOutMetersVal(5) = MeterVal(iMeterLevels(9))
                If lOutMetersVal(5) > 100 Then
                    lOutMetersVal(5) = 100
                End If
                lOutMetersVal(6) = MeterVal(iMeterLevels(10))
                If lOutMetersVal(6) > 100 Then
                    lOutMetersVal(6) = 100
                End If
                lOutMetersVal(7) = MeterVal(iMeterLevels(11))
                If lOutMetersVal(7) > 100 Then
                    lOutMetersVal(7) = 100
                End If
                lOutMetersVal(8) = MeterVal(iMeterLevels(12))
                If lOutMetersVal(8) > 100 Then
                    lOutMetersVal(8) = 100
                End If
                lOutMetersVal(9) = MeterVal(iMeterLevels(13))
                If lOutMetersVal(9) > 100 Then
                    lOutMetersVal(9) = 100
                End If
                lOutMetersVal(10) = MeterVal(iMeterLevels(14))
                If lOutMetersVal(10) > 100 Then
                    lOutMetersVal(10) = 100
                End If
                lOutMetersVal(11) = MeterVal(iMeterLevels(15))
                If lOutMetersVal(11) > 100 Then
                    lOutMetersVal(11) = 100
                End If
                lOutMetersVal(12) = MeterVal(iMeterLevels(16))
                If lOutMetersVal(12) > 100 Then
                    lOutMetersVal(12) = 100
                End If
                lOutMetersVal(13) = MeterVal(iMeterLevels(17))
                If lOutMetersVal(13) > 100 Then
                    lOutMetersVal(13) = 100
                End If
                lOutMetersVal(14) = MeterVal(iMeterLevels(18))
                If lOutMetersVal(14) > 100 Then
                    lOutMetersVal(14) = 100
                End If
                lOutMetersVal(15) = MeterVal(iMeterLevels(19))
                If lOutMetersVal(15) > 100 Then
                    lOutMetersVal(15) = 100
                End If
                lOutMetersVal(16) = MeterVal(iMeterLevels(20))
                If lOutMetersVal(16) > 100 Then
                    lOutMetersVal(16) = 100
                End If
                ' All sixteen capped values are computed on every poll, but only eight are shown.
                ' Checked selects lOutMetersVal(1) to (8), from iMeterLevels(5) to (12). Unchecked
                ' selects lOutMetersVal(9) to (16), from iMeterLevels(13) to (20). The ElseIf
                ' condition always holds when the first does not, so it acts as a plain Else.
                If RadioButton2.Checked Then
                    vuOut1.Width = lOutMetersVal(1)
                    VUout2.Width = lOutMetersVal(2)
                    VUout3.Width = lOutMetersVal(3)
                    VUout4.Width = lOutMetersVal(4)
                    VUout5.Width = lOutMetersVal(5)
                    VUout6.Width = lOutMetersVal(6)
                    VUout7.Width = lOutMetersVal(7)
                    VUout8.Width = lOutMetersVal(8)
                ElseIf Not RadioButton2.Checked Then
                    vuOut1.Width = lOutMetersVal(9)
                    VUout2.Width = lOutMetersVal(10)
                    VUout3.Width = lOutMetersVal(11)
                    VUout4.Width = lOutMetersVal(12)
                    VUout5.Width = lOutMetersVal(13)
                    VUout6.Width = lOutMetersVal(14)
                    VUout7.Width = lOutMetersVal(15)
                    VUout8.Width = lOutMetersVal(16)
                End If

                ' The width is assigned first and then corrected, so the cap works on the
                ' control's current Width. VUin1 alone also turns a width of exactly 1 into 0;
                ' VUin2 to VUin8 only get the 100 cap.
                VUin1.Width = MeterVal(iMeterLevels(21))
                If VUin1.Width = 1 Then
                    VUin1.Width = 0
                End If
                If VUin1.Width > 100 Then
                    VUin1.Width = 100
                End If
                VUin2.Width = MeterVal(iMeterLevels(22))
                If VUin2.Width > 100 Then
                    VUin2.Width = 100
                End If
                VUin3.Width = MeterVal(iMeterLevels(23))
                If VUin3.Width > 100 Then
                    VUin3.Width = 100
                End If
                VUin4.Width = MeterVal(iMeterLevels(24))
                If VUin4.Width > 100 Then
                    VUin4.Width = 100
                End If
                VUin5.Width = MeterVal(iMeterLevels(25))
                If VUin5.Width > 100 Then
                    VUin5.Width = 100
                End If


                ' VUin6 to VUin8 read iMeterLevels(26) to (28), the last three of the 28 fixed
                ' OIDs, and are capped at 100 the same way.
                VUin6.Width = MeterVal(iMeterLevels(26))
                If VUin6.Width > 100 Then
                    VUin6.Width = 100
                End If
                VUin7.Width = MeterVal(iMeterLevels(27))
                If VUin7.Width > 100 Then
                    VUin7.Width = 100
                End If
                VUin8.Width = MeterVal(iMeterLevels(28))
                If VUin8.Width > 100 Then
                    VUin8.Width = 100
                End If
                ' The same flag that added the two channel OIDs gates reading them back. The two
                ' reads stay paired as long as booInputActive does not change between building the
                ' request and this point.
                If booInputActive Then
                    appms = iMeterLevels(29) '(Comp Reduction) bit 1
                    inpksoft = iMeterLevels(30) '(range mon) bit 2
                    ' Exactly one label is highlighted. 0 turns lblBelow green, 1 turns lblKnee
                    ' yellow, and any other value, including negatives, turns lblAbove red.
                    If inpksoft = 0 Then
                        myformInputMgr.lblBelow.ForeColor = System.Drawing.Color.ForestGreen
                        myformInputMgr.lblKnee.ForeColor = System.Drawing.Color.Gray
                        myformInputMgr.lblAbove.ForeColor = System.Drawing.Color.Gray
                    ElseIf inpksoft = 1 Then
                        myformInputMgr.lblBelow.ForeColor = System.Drawing.Color.Gray
                        myformInputMgr.lblKnee.ForeColor = System.Drawing.Color.Yellow
                        myformInputMgr.lblAbove.ForeColor = System.Drawing.Color.Gray
                    Else
                        myformInputMgr.lblBelow.ForeColor = System.Drawing.Color.Gray
                        myformInputMgr.lblKnee.ForeColor = System.Drawing.Color.Gray
                        myformInputMgr.lblAbove.ForeColor = System.Drawing.Color.Red
                    End If

                    ' The branches are tested top to bottom and the first matching range wins, so
                    ' a value that falls in more than one range takes the earlier height. For
                    ' example, 1200000000 lies in both the 1157788064..1288222996 and
                    ' 1116475416..1459937659 ranges and gets 45, not 40. A value of 60000000 falls
                    ' in 45682024..67298289 and gets 100.
                    If appms >= 2147474560 And appms <= 2132084499 Then
                        myformInputMgr.CompMeter.Height = 0      '3.67 1dB
                    ElseIf appms >= 1996419209 And appms <= 2087550288 Then
                        myformInputMgr.CompMeter.Height = 5      '3.67 1dB
                    ElseIf appms >= 1853826764 And appms <= 1999253925 Then
                        myformInputMgr.CompMeter.Height = 10     '3.67 1dB
                    ElseIf appms >= 1690306500 And appms <= 1927690670 Then
                        myformInputMgr.CompMeter.Height = 15     '3.67 1dB
                    ElseIf appms >= 1658600843 And appms <= 1771338463 Then
                        myformInputMgr.CompMeter.Height = 20     '3.67 1dB
                    ElseIf appms >= 1375559788 And appms <= 1605325156 Then
                        myformInputMgr.CompMeter.Height = 35     '3.67 1dB
                    ElseIf appms >= 1157788064 And appms <= 1288222996 Then
                        myformInputMgr.CompMeter.Height = 45     '3.67 1dB
                    ElseIf appms >= 1116475416 And appms <= 1459937659 Then
                        myformInputMgr.CompMeter.Height = 40     '3.67 1dB
                    ElseIf appms >= 1035459648 And appms <= 1129075565 Then
                        myformInputMgr.CompMeter.Height = 50     '3.67 1dB
                    ElseIf appms >= 939323429 And appms <= 1121901173 Then
                        myformInputMgr.CompMeter.Height = 55     '3.67 1dB
                    ElseIf appms >= 913012421 And appms <= 1029518475 Then
                        myformInputMgr.CompMeter.Height = 60     '3.67 1dB
                    ElseIf appms >= 807488797 And appms <= 958122763 Then
                        myformInputMgr.CompMeter.Height = 65     '3.67 1dB
                    ElseIf appms >= 729644440 And appms <= 892443284 Then
                        myformInputMgr.CompMeter.Height = 70     '3.67 1dB
                    ElseIf appms >= 573289153 And appms <= 662441711 Then
                        myformInputMgr.CompMeter.Height = 75     '3.67 1dB
                    ElseIf appms >= 407862025 And appms <= 490756187 Then
                        myformInputMgr.CompMeter.Height = 80     '3.67 1dB
                    ElseIf appms >= 357503698 And appms <= 402574175 Then
                        myformInputMgr.CompMeter.Height = 90     '3.67 1dB
                    ElseIf appms >= 45682024 And appms <= 67298289 Then
                        myformInputMgr.CompMeter.Height = 100     '3.67 1dB
                    Else
                        myformInputMgr.CompMeter.Height = 0
                    End If
                    ' The raw numbers are shown next to the bar and labels, so the text boxes show
                    ' exactly what the device returned, before any range mapping.
                    myformInputMgr.txtReduction.Text = appms
                    myformInputMgr.txtRangeMon.Text = inpksoft
                    ' Reached only after a noError response with booInputActive set, and after the
                    ' input manager form has been updated for this poll.
                    GetInputRouters()
                End If

            Else
                sysErrorCount = sysErrorCount + 1
            End If
        Catch ex As Exception
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub

End Class
