' Polls an SNMP agent at strIP for meter levels and draws them as bar widths and lamp colours on
' this form and on myformInputMgr. GetMeters3002v2 sends a single Get request with a fixed list of
' variables, plus two more that depend on iCurrentInChannel when booInputActive is set. It copies
' the reply, by position, into the 1-based iMeterLevels array. GenVal2Meter and MeterVal then turn
' those raw values into widths. Failures are counted in sysErrorCount, and an agent error status
' also stops TimerMain1.
Imports System.Math
Imports Dart.Snmp
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one full poll-and-draw cycle. Everything downstream reads iMeterLevels by position, so
    ''' the order in which variables are added to getMsg is the contract. The first four fill
    ''' entries 1 to 4 (the VUMsk bars). The next ten fill entries 5 to 14 (the output meters). The
    ''' next eight fill entries 15 to 22. The optional channel pair fills entries 23 and 24.
    ''' Inserting or removing a variable anywhere shifts every later index.
    ''' </summary>
    Private Sub GetMeters3002v2()
        Try


            ' vb and vc receive entries 23 and 24 of the reply and are only used inside the
            ' booInputActive section near the end.
            Dim vb As Integer
            Dim vc As Integer


            Dim newMgr As ManagerSlave
            Dim getMsg As GetMessage
            Dim respMsg As ResponseMessage
            Dim respVar As Variable



            ' The manager wraps the form's Manager1 component. GetResponse below returns only once
            ' a reply or an exception arrives, so this method blocks for the whole round trip.
            newMgr = New ManagerSlave(Manager1)

            ' These fourteen variables become iMeterLevels(1) to iMeterLevels(14): the first four
            ' feed the VUMsk bars, and the other ten feed lOutMetersVal and the output bars.
            getMsg = New GetMessage
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.92"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.96"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.100"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.104"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.196"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.200"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.204"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.208"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.212"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.216"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.220"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.224"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.244"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.248"))

            ' These eight become iMeterLevels(15) to iMeterLevels(22). Of them, only 15 and 16 are
            ' read in this method, for VUin1 and VUin2.
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.284"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.288"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.292"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.296"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.300"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.304"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.308"))
            getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.312"))


            ' Adds two variables for the selected input channel, which become entries 23 and 24.
            ' The first of each pair is later read as vb and the second as vc, so the order inside
            ' a pair matters. If iCurrentInChannel is outside 1 to 8, nothing is added, and
            ' entries 23 and 24 keep whatever an earlier poll stored in them.
            If booInputActive = True Then
                If iCurrentInChannel = 1 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.173"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.172"))

                ElseIf iCurrentInChannel = 2 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.164"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.163"))
                ElseIf iCurrentInChannel = 3 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.155"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.154"))
                ElseIf iCurrentInChannel = 4 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.146"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.145"))
                ElseIf iCurrentInChannel = 5 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.137"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.136"))
                ElseIf iCurrentInChannel = 6 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.128"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.127"))
                ElseIf iCurrentInChannel = 7 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.119"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.118"))
                ElseIf iCurrentInChannel = 8 Then
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.110"))
                    getMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.109"))
                End If
            End If

            ' The request goes to the agent address held in strIP. A timeout or transport failure
            ' surfaces as an exception and lands in the Catch at the end of the method.
            respMsg = newMgr.GetResponse(getMsg, strIP)
            ' Only a reply with no error status updates the display. Any other status skips all
            ' drawing and goes to the Else branch further down.
            If respMsg.ErrorStatus = ErrorStatus.NoError Then

                ' item counts reply variables from 0, and item + 1 turns that into the 1-based
                ' iMeterLevels index. Val parses the leading number of the text form of each
                ' value, so a value whose text does not start with a digit is stored as 0.
                Dim item As Integer
                item = 0
                For Each respVar In respMsg.Variables
                    iMeterLevels(item + 1) = Val((respVar.Value.ToString))
                    item += 1
                Next


                ' Each VUMsk bar gets a width from GenVal2Meter, which is always between 0 and
                ' 100.
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))

                ' lOutMetersVal(1) to lOutMetersVal(10) take entries 5 to 14 through MeterVal and
                ' are clamped to at most 100. They are filled on every successful poll, whichever
                ' radio button is checked.
                lOutMetersVal(1) = MeterVal(iMeterLevels(5))
                If lOutMetersVal(1) > 100 Then lOutMetersVal(1) = 100

                lOutMetersVal(2) = MeterVal(iMeterLevels(6))
                If lOutMetersVal(2) > 100 Then lOutMetersVal(2) = 100

                lOutMetersVal(3) = MeterVal(iMeterLevels(7))
                If lOutMetersVal(3) > 100 Then lOutMetersVal(3) = 100
                lOutMetersVal(4) = MeterVal(iMeterLevels(8))
                If lOutMetersVal(4) > 100 Then lOutMetersVal(4) = 100

                lOutMetersVal(5) = MeterVal(iMeterLevels(9))
                If lOutMetersVal(5) > 100 Then lOutMetersVal(5) = 100


                lOutMetersVal(6) = MeterVal(iMeterLevels(10))
                If lOutMetersVal(6) > 100 Then lOutMetersVal(6) = 100

                lOutMetersVal(7) = MeterVal(iMeterLevels(11))
                If lOutMetersVal(7) > 100 Then lOutMetersVal(7) = 100

                lOutMetersVal(8) = MeterVal(iMeterLevels(12))
                If lOutMetersVal(8) > 100 Then lOutMetersVal(8) = 100

                lOutMetersVal(9) = MeterVal(iMeterLevels(13))
                If lOutMetersVal(9) > 100 Then lOutMetersVal(9) = 100

                lOutMetersVal(10) = MeterVal(iMeterLevels(14))
                If lOutMetersVal(10) > 100 Then lOutMetersVal(10) = 100

                ' With RadioButton2 checked, the six labels are lit green and output bars 1 to 8
                ' show entries 5 to 12, each width clamped to 100.
                If RadioButton2.Checked = True Then
                    Label79.BackColor = Color.ForestGreen
                    Label78.BackColor = Color.ForestGreen
                    Label77.BackColor = Color.ForestGreen
                    Label76.BackColor = Color.ForestGreen
                    Label75.BackColor = Color.ForestGreen
                    Label74.BackColor = Color.ForestGreen

                    vuOut1.Width = MeterVal(iMeterLevels(5))
                    If vuOut1.Width > 100 Then vuOut1.Width = 100
                    VUout2.Width = MeterVal(iMeterLevels(6))
                    If VUout2.Width > 100 Then VUout2.Width = 100
                    VUout3.Width = MeterVal(iMeterLevels(7))
                    If VUout3.Width > 100 Then VUout3.Width = 100
                    VUout4.Width = MeterVal(iMeterLevels(8))
                    If VUout4.Width > 100 Then VUout4.Width = 100
                    VUout5.Width = MeterVal(iMeterLevels(9))
                    If VUout5.Width > 100 Then VUout5.Width = 100
                    VUout6.Width = MeterVal(iMeterLevels(10))
                    If VUout6.Width > 100 Then VUout6.Width = 100
                    VUout7.Width = MeterVal(iMeterLevels(11))
                    If VUout7.Width > 100 Then VUout7.Width = 100
                    VUout8.Width = MeterVal(iMeterLevels(12))
                    If VUout8.Width > 100 Then VUout8.Width = 100


                    ' Only input bars 1 and 2 carry data, from entries 15 and 16. Bars 3 to 8 are
                    ' forced to zero so that no stale width from an earlier poll remains visible.
                    VUin1.Width = MeterVal(iMeterLevels(15))
                    VUin2.Width = MeterVal(iMeterLevels(16))
                    VUin3.Width = 0
                    VUin4.Width = 0
                    VUin5.Width = 0
                    VUin6.Width = 0
                    VUin7.Width = 0
                    VUin8.Width = 0
                Else
                    vuOut1.Width = 0
                    VUout2.Width = 0
                    VUout3.Width = 0
                    VUout4.Width = 0
                    VUout5.Width = 0
                    VUout6.Width = 0
                    VUout7.Width = 0
                    VUout8.Width = 0


                    Label79.BackColor = Color.Silver
                    Label78.BackColor = Color.Silver
                    Label77.BackColor = Color.Silver
                    Label76.BackColor = Color.Silver
                    Label75.BackColor = Color.Silver
                    Label74.BackColor = Color.Silver
                    ' Recomputes the same four VUMsk widths already set above, from the same
                    ' entries, so the result matches those earlier lines.
                    VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                    VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                    VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                    VUMskD.Width = GenVal2Meter(iMeterLevels(4))


                    vuOut1.Width = MeterVal(iMeterLevels(13))
                    VUout2.Width = MeterVal(iMeterLevels(14))

                    VUin1.Width = MeterVal(iMeterLevels(15))
                    VUin2.Width = MeterVal(iMeterLevels(16))

                End If

                ' Entries 23 and 24 are read here, and the input form is updated only while input
                ' mode is active.
                If booInputActive = True Then
                    vb = iMeterLevels(23)
                    vc = iMeterLevels(24)
                    ' vc picks which single lamp is coloured: 0 lights Below green, 1 lights Knee
                    ' yellow, and any other value, including negatives, lights Above red.
                    If vc = 0 Then
                        myformInputMgr.lblBelow.ForeColor = Color.ForestGreen
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    ElseIf vc = 1 Then
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Yellow
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    Else
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Red
                    End If
                    ' The ranges are tested top to bottom and the first match sets the height, so
                    ' order matters where ranges overlap. For example, vb = 1200000000 matches the
                    ' 1157788064 to 1288222996 test first and gives 45, even though it also lies
                    ' inside the later 1116475416 to 1459937659 range. vb = 50000000 gives 100.
                    ' Any vb that matches no range gives 0.
                    If vb >= 2147474560 And vb <= 2132084499 Then
                        myformInputMgr.compMeter.Height = 0
                    ElseIf vb >= 1996419209 And vb <= 2087550288 Then
                        myformInputMgr.compMeter.Height = 5
                    ElseIf vb >= 1853826764 And vb <= 1999253925 Then
                        myformInputMgr.compMeter.Height = 10
                    ElseIf vb >= 1690306500 And vb <= 1927690670 Then
                        myformInputMgr.compMeter.Height = 15
                    ElseIf vb >= 1658600843 And vb <= 1771338463 Then
                        myformInputMgr.compMeter.Height = 20
                    ElseIf vb >= 1375559788 And vb <= 1605325156 Then
                        myformInputMgr.compMeter.Height = 35
                    ElseIf vb >= 1157788064 And vb <= 1288222996 Then
                        myformInputMgr.compMeter.Height = 45
                    ElseIf vb >= 1116475416 And vb <= 1459937659 Then
                        myformInputMgr.compMeter.Height = 40
                    ElseIf vb >= 1035459648 And vb <= 1129075565 Then
                        myformInputMgr.compMeter.Height = 50
                    ElseIf vb >= 939323429 And vb <= 1121901173 Then
                        myformInputMgr.compMeter.Height = 55
                    ElseIf vb >= 913012421 And vb <= 1029518475 Then
                        myformInputMgr.compMeter.Height = 60
                    ElseIf vb >= 807488797 And vb <= 958122763 Then
                        myformInputMgr.compMeter.Height = 65
                    ElseIf vb >= 729644440 And vb <= 892443284 Then
                        myformInputMgr.compMeter.Height = 70
                    ElseIf vb >= 573289153 And vb <= 662441711 Then
                        myformInputMgr.compMeter.Height = 75
                    ElseIf vb >= 407862025 And vb <= 490756187 Then
                        myformInputMgr.compMeter.Height = 80
                    ElseIf vb >= 357503698 And vb <= 402574175 Then
                        myformInputMgr.compMeter.Height = 90
                    ElseIf vb >= 45682024 And vb <= 67298289 Then
                        myformInputMgr.compMeter.Height = 100
                    Else
                        myformInputMgr.compMeter.Height = 0
                    End If

                    ' vb and vc are converted implicitly to their decimal text, so the raw values
                    ' are shown unscaled next to the meter.
                    myformInputMgr.txtReduction.Text = vb
                    myformInputMgr.txtRangeMon.Text = vc


                    ' GetInputRouters runs only after a successful reply and only in input mode,
                    ' once the input form's meter has been refreshed.
                    GetInputRouters()
                End If

            Else
                ' An agent error status stops the polling timer, so polling stays off until
                ' TimerMain1 is enabled elsewhere, and the failure is also counted.
                TimerMain1.Enabled = False
                sysErrorCount += 1
            End If
        Catch
            ' Any exception, including one raised partway through the drawing code, is only
            ' counted. TimerMain1 stays enabled, so the next tick polls again, and any controls
            ' updated before the exception keep their new values.
            sysErrorCount += 1
        End Try
    End Sub

    ''' <summary>
    ''' Maps a raw level onto a bar width from 0 to 100 by walking ascending bands, each with its
    ''' lower bound inclusive and upper bound exclusive. The bands join end to end from below 10 up
    ''' to 130000 and beyond, so every Long value gets exactly one result. For example, 2500 falls
    ''' in the 2400 to 2600 band and gives 34, while 45000 falls in the 39500 to 50000 band and
    ''' gives 95.
    ''' </summary>
    Private Function GenVal2Meter(ByVal lvalue As Long) As Integer
        ' Negative values and anything below 20 give 0, so the bar is empty for the quietest
        ' levels.
        If lvalue < 10 Then
            GenVal2Meter = 0
        ElseIf lvalue >= 10 And lvalue < 20 Then
            GenVal2Meter = 0
        ElseIf lvalue >= 20 And lvalue < 50 Then
            GenVal2Meter = 2
        ElseIf lvalue >= 50 And lvalue < 80 Then
            GenVal2Meter = 3
        ElseIf lvalue >= 80 And lvalue < 120 Then
            GenVal2Meter = 4
        ElseIf lvalue >= 120 And lvalue < 130 Then
            GenVal2Meter = 5
        ElseIf lvalue >= 130 And lvalue < 150 Then
            GenVal2Meter = 6
        ElseIf lvalue >= 150 And lvalue < 170 Then
            GenVal2Meter = 7
        ElseIf lvalue >= 170 And lvalue < 190 Then
            GenVal2Meter = 8
        ElseIf lvalue >= 190 And lvalue < 210 Then
            GenVal2Meter = 9
        ElseIf lvalue >= 210 And lvalue < 250 Then
            GenVal2Meter = 10
        ElseIf lvalue >= 250 And lvalue < 300 Then
            GenVal2Meter = 11
        ElseIf lvalue >= 300 And lvalue < 350 Then
            GenVal2Meter = 12
        ElseIf lvalue >= 350 And lvalue < 400 Then
            GenVal2Meter = 13
        ElseIf lvalue >= 400 And lvalue < 450 Then
            GenVal2Meter = 14
        ElseIf lvalue >= 450 And lvalue < 500 Then
            GenVal2Meter = 15
        ElseIf lvalue >= 500 And lvalue < 600 Then
            GenVal2Meter = 16
        ElseIf lvalue >= 600 And lvalue < 700 Then
            GenVal2Meter = 17
        ElseIf lvalue >= 700 And lvalue < 800 Then
            GenVal2Meter = 18
        ElseIf lvalue >= 800 And lvalue < 900 Then
            GenVal2Meter = 19
        ElseIf lvalue >= 900 And lvalue < 1000 Then
            GenVal2Meter = 20
        ElseIf lvalue >= 1000 And lvalue < 1100 Then
            GenVal2Meter = 21
        ElseIf lvalue >= 1100 And lvalue < 1150 Then
            GenVal2Meter = 22
        ElseIf lvalue >= 1150 And lvalue < 1200 Then
            GenVal2Meter = 23
        ElseIf lvalue >= 1200 And lvalue < 1300 Then
            GenVal2Meter = 24
        ElseIf lvalue >= 1300 And lvalue < 1400 Then
            GenVal2Meter = 25
        ElseIf lvalue >= 1400 And lvalue < 1500 Then
            GenVal2Meter = 26
        ElseIf lvalue >= 1500 And lvalue < 1600 Then
            GenVal2Meter = 27
        ElseIf lvalue >= 1600 And lvalue < 1700 Then
            GenVal2Meter = 28
        ElseIf lvalue >= 1700 And lvalue < 1800 Then
            GenVal2Meter = 29
        ElseIf lvalue >= 1800 And lvalue < 1900 Then
            GenVal2Meter = 30
        ElseIf lvalue >= 1900 And lvalue < 2000 Then
            GenVal2Meter = 31
        ElseIf lvalue >= 2000 And lvalue < 2200 Then
            GenVal2Meter = 32
        ElseIf lvalue >= 2200 And lvalue < 2400 Then
            GenVal2Meter = 33
        ElseIf lvalue >= 2400 And lvalue < 2600 Then
            GenVal2Meter = 34
        ElseIf lvalue >= 2600 And lvalue < 2800 Then
            GenVal2Meter = 35
        ElseIf lvalue >= 2800 And lvalue < 3000 Then
            GenVal2Meter = 36
        ElseIf lvalue >= 3000 And lvalue < 3300 Then
            GenVal2Meter = 37
        ElseIf lvalue >= 3300 And lvalue < 3600 Then
            GenVal2Meter = 38
        ElseIf lvalue >= 3600 And lvalue < 4000 Then
            GenVal2Meter = 39
        ElseIf lvalue >= 4000 And lvalue < 4300 Then
            GenVal2Meter = 40
        ElseIf lvalue >= 4300 And lvalue < 4600 Then
            GenVal2Meter = 41
        ElseIf lvalue >= 4600 And lvalue < 5000 Then
            GenVal2Meter = 42
        ElseIf lvalue >= 5000 And lvalue < 5250 Then
            GenVal2Meter = 43
        ElseIf lvalue >= 5250 And lvalue < 5500 Then
            GenVal2Meter = 44
        ElseIf lvalue >= 5500 And lvalue < 5750 Then
            GenVal2Meter = 45
        ElseIf lvalue >= 5750 And lvalue < 6000 Then
            GenVal2Meter = 46
        ElseIf lvalue >= 6000 And lvalue < 6200 Then
            GenVal2Meter = 47
        ElseIf lvalue >= 6200 And lvalue < 6400 Then
            GenVal2Meter = 48
        ElseIf lvalue >= 6400 And lvalue < 6800 Then
            GenVal2Meter = 49
        ElseIf lvalue >= 6800 And lvalue < 7000 Then
            GenVal2Meter = 50
        ElseIf lvalue >= 7000 And lvalue < 7300 Then
            GenVal2Meter = 51
        ElseIf lvalue >= 7300 And lvalue < 7600 Then
            GenVal2Meter = 52
        ElseIf lvalue >= 7600 And lvalue < 8000 Then
            GenVal2Meter = 53
        ElseIf lvalue >= 8000 And lvalue < 8200 Then
            GenVal2Meter = 54
        ElseIf lvalue >= 8200 And lvalue < 8400 Then
            GenVal2Meter = 55
        ElseIf lvalue >= 8400 And lvalue < 8600 Then
            GenVal2Meter = 56
        ElseIf lvalue >= 8600 And lvalue < 8800 Then
            GenVal2Meter = 57
        ElseIf lvalue >= 8800 And lvalue < 9000 Then
            GenVal2Meter = 58
        ElseIf lvalue >= 9000 And lvalue < 9500 Then
            GenVal2Meter = 59
        ElseIf lvalue >= 9500 And lvalue < 10000 Then
            GenVal2Meter = 60
        ElseIf lvalue >= 10000 And lvalue < 10500 Then
            GenVal2Meter = 61
        ElseIf lvalue >= 10500 And lvalue < 11000 Then
            GenVal2Meter = 62
        ElseIf lvalue >= 11000 And lvalue < 11250 Then
            GenVal2Meter = 63
        ElseIf lvalue >= 11250 And lvalue < 11500 Then
            GenVal2Meter = 64
        ElseIf lvalue >= 11500 And lvalue < 12000 Then
            GenVal2Meter = 65
        ElseIf lvalue >= 12000 And lvalue < 13000 Then
            GenVal2Meter = 66
        ElseIf lvalue >= 13000 And lvalue < 14000 Then
            GenVal2Meter = 67
        ElseIf lvalue >= 14000 And lvalue < 15000 Then
            GenVal2Meter = 68
        ElseIf lvalue >= 15000 And lvalue < 16000 Then
            GenVal2Meter = 69
        ElseIf lvalue >= 16000 And lvalue < 17000 Then
            GenVal2Meter = 70
        ElseIf lvalue >= 17000 And lvalue < 18000 Then
            GenVal2Meter = 71
        ElseIf lvalue >= 18000 And lvalue < 19000 Then
            GenVal2Meter = 72
        ElseIf lvalue >= 19000 And lvalue < 20000 Then
            GenVal2Meter = 73
        ElseIf lvalue >= 20000 And lvalue < 21000 Then
            GenVal2Meter = 74
        ElseIf lvalue >= 21000 And lvalue < 22000 Then
            GenVal2Meter = 75
        ElseIf lvalue >= 22000 And lvalue < 23000 Then
            GenVal2Meter = 76
        ElseIf lvalue >= 23000 And lvalue < 24000 Then
            GenVal2Meter = 77
        ElseIf lvalue >= 24000 And lvalue < 25500 Then
            GenVal2Meter = 78
        ElseIf lvalue >= 25500 And lvalue < 28000 Then
            GenVal2Meter = 79
        ElseIf lvalue >= 28000 And lvalue < 28500 Then
            GenVal2Meter = 80
        ElseIf lvalue >= 28500 And lvalue < 29000 Then
            GenVal2Meter = 81
        ElseIf lvalue >= 29000 And lvalue < 29500 Then
            GenVal2Meter = 82
        ElseIf lvalue >= 29500 And lvalue < 30000 Then
            GenVal2Meter = 83
        ElseIf lvalue >= 30000 And lvalue < 31000 Then
            GenVal2Meter = 84
        ElseIf lvalue >= 31000 And lvalue < 32000 Then
            GenVal2Meter = 85
        ElseIf lvalue >= 32000 And lvalue < 33000 Then
            GenVal2Meter = 86
        ElseIf lvalue >= 33000 And lvalue < 34000 Then
            GenVal2Meter = 87
        ElseIf lvalue >= 34000 And lvalue < 35000 Then
            GenVal2Meter = 88
        ElseIf lvalue >= 35000 And lvalue < 36000 Then
            GenVal2Meter = 89
        ElseIf lvalue >= 36000 And lvalue < 37000 Then
            GenVal2Meter = 90
        ElseIf lvalue >= 37000 And lvalue < 38000 Then
            GenVal2Meter = 91
        ElseIf lvalue >= 38000 And lvalue < 39000 Then
            GenVal2Meter = 92
        ElseIf lvalue >= 39000 And lvalue < 39250 Then
            GenVal2Meter = 93
        ElseIf lvalue >= 39250 And lvalue < 39500 Then
            GenVal2Meter = 94
        ElseIf lvalue >= 39500 And lvalue < 50000 Then
            GenVal2Meter = 95
        ElseIf lvalue >= 50000 And lvalue < 70000 Then
            GenVal2Meter = 96
        ElseIf lvalue >= 70000 And lvalue < 90000 Then
            GenVal2Meter = 97
        ElseIf lvalue >= 90000 And lvalue < 110000 Then
            GenVal2Meter = 98
        ElseIf lvalue >= 110000 And lvalue < 130000 Then
            GenVal2Meter = 99
        ElseIf lvalue >= 130000 Then
            GenVal2Meter = 100
        End If
    End Function
End Class
