' Polls one SNMP agent at strIP with a single GET and turns the replies into meter widths on this
' form and, when the input manager is open, into the range labels and compression bar on
' myformInputMgr. Each method fills iMeterLevels from index 1 in reply order, so the order of the
' OIDs added to the request fixes which array slot each meter reads. The two methods differ only
' in how many output and input values they ask for and in which input channels they support.
' Failures are only counted in sysErrorCount; nothing is thrown to the caller, and the controls
' are set directly, so calls are expected on the form's UI thread.
Imports Dart.Snmp
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads four mask values, eight output levels, eight input levels and, for input channels 1 to
    ''' 8, two per-channel values, all in one round trip. A call that fails leaves every control as
    ''' it was.
    ''' </summary>
    Private Sub GetMeters3008v1()

        ' These two hold slots 21 and 22 of the reply only while booInputActive is True; otherwise
        ' they are never read.
        Dim privReduction As Integer
        Dim privRangeMon As Integer

        Try
            Dim Performer As ManagerSlave
            ' A new ManagerSlave and GetMessage are built on each poll, so no request state
            ' carries over between calls; only iMeterLevels, the control sizes and sysErrorCount
            ' persist.
            Performer = New ManagerSlave(Manager1)

            Dim request As GetMessage
            request = New GetMessage()

            ' These first four values land in iMeterLevels(1) to (4) and drive the VUMsk bars.
            ' Inserting or reordering any Add call shifts every later slot and makes the wrong bar
            ' read the wrong value.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.92"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.96"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.100"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.104"))
            ' The eight values from here fill slots 5 to 12 and feed vuOut1 and VUout2 to VUout8
            ' in this order.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.204"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.208"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.212"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.216"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.220"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.224"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.228"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.232"))

            ' The eight values from here fill slots 13 to 20 and feed VUin1 to VUin8.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.244"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.248"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.252"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.256"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.260"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.264"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.268"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.272"))

            ' For the selected input channel, two values are appended after the fixed twenty, so
            ' they become slots 21 and 22. The first of each pair is read as the reduction and the
            ' second as the range state. If iCurrentInChannel is outside 1 to 8, nothing is
            ' appended. In that case slots 21 and 22 keep whatever an earlier poll stored, and
            ' those old values are still shown.
            If booInputActive = True Then
                If iCurrentInChannel = 1 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.181"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.180"))
                ElseIf iCurrentInChannel = 2 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.172"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.171"))
                ElseIf iCurrentInChannel = 3 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.163"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.162"))
                ElseIf iCurrentInChannel = 4 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.154"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.153"))
                ElseIf iCurrentInChannel = 5 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.145"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.144"))
                ElseIf iCurrentInChannel = 6 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.136"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.135"))
                ElseIf iCurrentInChannel = 7 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.127"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.126"))
                ElseIf iCurrentInChannel = 8 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.118"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.117"))
                End If
            End If

            Dim response As ResponseMessage
            ' Sends the whole list in one GET and returns the reply message. A reply with an error
            ' status is counted in the Else branch below, and an exception raised here goes to the
            ' Catch.
            response = Performer.GetResponse(request, strIP)

            If response.ErrorStatus = ErrorStatus.NoError Then
                Dim iVariable As Integer
                Dim v As Variable
                Dim sValue As String
                iVariable = 0
                ' The reply index i is written to iMeterLevels(i + 1), so the first reply value is
                ' slot 1. Val parses the leading number of the text, and text with no leading
                ' number becomes 0. For example, a reply value of "42" stores 42. A reply with
                ' more entries than iMeterLevels can hold raises an exception, which is caught
                ' below and counted.
                For Each v In response.Variables
                    sValue = v.Value.ToString
                    iMeterLevels(iVariable + 1) = Val(v.Value.ToString)
                    iVariable = iVariable + 1
                Next v

                ' The mask widths are taken from GenVal2Meter as they are, with no upper limit,
                ' unlike the level bars below.
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))

                ' Each level bar gets MeterVal's result, and the result is then capped at 100. For
                ' example, a result of 130 draws a bar 100 wide, while 60 stays 60. Only the upper
                ' end is capped.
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

                VUin1.Width = MeterVal(iMeterLevels(13))
                If VUin1.Width > 100 Then VUin1.Width = 100

                VUin2.Width = MeterVal(iMeterLevels(14))
                If VUin2.Width > 100 Then VUin2.Width = 100

                VUin3.Width = MeterVal(iMeterLevels(15))
                If VUin3.Width > 100 Then VUin3.Width = 100

                VUin4.Width = MeterVal(iMeterLevels(16))
                If VUin4.Width > 100 Then VUin4.Width = 100

                VUin5.Width = MeterVal(iMeterLevels(17))
                If VUin5.Width > 100 Then VUin5.Width = 100

                VUin6.Width = MeterVal(iMeterLevels(18))
                If VUin6.Width > 100 Then VUin6.Width = 100

                VUin7.Width = MeterVal(iMeterLevels(19))
                If VUin7.Width > 100 Then VUin7.Width = 100

                VUin8.Width = MeterVal(iMeterLevels(20))
                If VUin8.Width > 100 Then VUin8.Width = 100

                ' The per-channel slots are read only while the input manager is active, which
                ' matches the condition under which they were requested.
                If booInputActive = True Then
                    privReduction = iMeterLevels(21)
                    privRangeMon = iMeterLevels(22)
                    ' Any value other than 0 or 1 lights lblAbove in red. For example, 2 and -1
                    ' both light lblAbove.
                    If privRangeMon = 0 Then
                        myformInputMgr.lblBelow.ForeColor = Color.ForestGreen
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    ElseIf privRangeMon = 1 Then
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Yellow
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    Else
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Red
                    End If

                    ' The ElseIf ranges are tested top to bottom, and the first one that matches
                    ' sets the bar height. Because some ranges overlap, a value in two ranges
                    ' takes the earlier branch. For example, 1200000000 falls in both the 45 and
                    ' the 40 range and yields a height of 45. A value of 50000000 yields 100, and
                    ' a value in no range, such as 10, falls to the Else and yields 0.
                    If privReduction >= 2147474560 And privReduction <= 2132084499 Then
                        myformInputMgr.CompMeter.Height = 0
                    ElseIf privReduction >= 1996419209 And privReduction <= 2087550288 Then
                        myformInputMgr.CompMeter.Height = 5
                    ElseIf privReduction >= 1853826764 And privReduction <= 1999253925 Then
                        myformInputMgr.CompMeter.Height = 10
                    ElseIf privReduction >= 1690306500 And privReduction <= 1927690670 Then
                        myformInputMgr.CompMeter.Height = 15
                    ElseIf privReduction >= 1658600843 And privReduction <= 1771338463 Then
                        myformInputMgr.CompMeter.Height = 20
                    ElseIf privReduction >= 1375559788 And privReduction <= 1605325156 Then
                        myformInputMgr.CompMeter.Height = 35
                    ElseIf privReduction >= 1157788064 And privReduction <= 1288222996 Then
                        myformInputMgr.CompMeter.Height = 45
                    ElseIf privReduction >= 1116475416 And privReduction <= 1459937659 Then
                        myformInputMgr.CompMeter.Height = 40
                    ElseIf privReduction >= 1035459648 And privReduction <= 1129075565 Then
                        myformInputMgr.CompMeter.Height = 50
                    ElseIf privReduction >= 939323429 And privReduction <= 1121901173 Then
                        myformInputMgr.CompMeter.Height = 55
                    ElseIf privReduction >= 913012421 And privReduction <= 1029518475 Then
                        myformInputMgr.CompMeter.Height = 60
                    ElseIf privReduction >= 807488797 And privReduction <= 958122763 Then
                        myformInputMgr.CompMeter.Height = 65
                    ElseIf privReduction >= 729644440 And privReduction <= 892443284 Then
                        myformInputMgr.CompMeter.Height = 70
                    ElseIf privReduction >= 573289153 And privReduction <= 662441711 Then
                        myformInputMgr.CompMeter.Height = 75
                    ElseIf privReduction >= 407862025 And privReduction <= 490756187 Then
                        myformInputMgr.CompMeter.Height = 80
                    ElseIf privReduction >= 357503698 And privReduction <= 402574175 Then
                        myformInputMgr.CompMeter.Height = 90
                    ElseIf privReduction >= 45682024 And privReduction <= 67298289 Then
                        myformInputMgr.CompMeter.Height = 100
                    Else
                        myformInputMgr.CompMeter.Height = 0
                    End If

                    ' The raw numbers are shown as text alongside the bar, converted implicitly
                    ' from Integer, so the displayed value is the unmapped reading.
                    myformInputMgr.txtReduction.Text = privReduction
                    myformInputMgr.txtRangeMon.Text = privRangeMon

                End If

            Else
                ' A response that carries an error status is counted here, and the meters
                ' keep their last drawn sizes. An exception anywhere in the poll goes to the
                ' Catch below and is counted there.
                sysErrorCount = sysErrorCount + 1
            End If

        Catch ex As Exception
            sysErrorCount = sysErrorCount + 1
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same poll-and-draw sequence as GetMeters3008v1 with fewer values. It reads the
    ''' four masks, two output levels and two input levels, and adds per-channel values only for
    ''' input channels 1 and 2.
    ''' </summary>
    Private Sub GetMeters3002v1()

        ' These two hold slots 9 and 10 of the reply only while booInputActive is True.
        Dim privReduction As Integer
        Dim privRangeMon As Integer

        Try
            Dim Performer As ManagerSlave
            Performer = New ManagerSlave(Manager1)

            Dim request As GetMessage
            request = New GetMessage()

            ' These four fill slots 1 to 4 for the VUMsk bars, as in the method above.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.92"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.96"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.100"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.104"))
            ' The two output levels here become slots 5 and 6, and the two input levels after the
            ' gap become slots 7 and 8. The slot numbers therefore differ from GetMeters3008v1,
            ' where inputs start at 13.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.204"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.208"))

            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.244"))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.248"))

            ' The channel pair becomes slots 9 and 10. For any iCurrentInChannel other than 1 or
            ' 2, nothing is appended. Slots 9 and 10 then hold whatever was last written to them
            ' in the shared iMeterLevels array.
            If booInputActive = True Then
                If iCurrentInChannel = 1 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.181"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.180"))
                ElseIf iCurrentInChannel = 2 Then
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.172"))
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.171"))
                End If
            End If

            Dim response As ResponseMessage
            ' As above, an error status is counted in the Else branch, and an exception is counted
            ' in the Catch.
            response = Performer.GetResponse(request, strIP)

            If response.ErrorStatus = ErrorStatus.NoError Then
                Dim iVariable As Integer
                Dim v As Variable
                Dim sValue As String
                iVariable = 0
                ' The mapping is the same as above: reply index i goes to iMeterLevels(i + 1), and
                ' Val turns text with no leading number into 0.
                For Each v In response.Variables
                    sValue = v.Value.ToString
                    iMeterLevels(iVariable + 1) = Val(v.Value.ToString)
                    iVariable = iVariable + 1
                Next v

                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))

                ' Only two output bars and two input bars are updated here; VUout3 to VUout8 and
                ' VUin3 to VUin8 keep their current widths.
                vuOut1.Width = MeterVal(iMeterLevels(5))
                If vuOut1.Width > 100 Then vuOut1.Width = 100

                VUout2.Width = MeterVal(iMeterLevels(6))
                If VUout2.Width > 100 Then VUout2.Width = 100


                VUin1.Width = MeterVal(iMeterLevels(7))
                If VUin1.Width > 100 Then VUin1.Width = 100

                VUin2.Width = MeterVal(iMeterLevels(8))
                If VUin2.Width > 100 Then VUin2.Width = 100

                If booInputActive = True Then
                    ' The reduction and range state come from slots 9 and 10 here, and not from 21
                    ' and 22 as in GetMeters3008v1.
                    privReduction = iMeterLevels(9)
                    privRangeMon = iMeterLevels(10)
                    privReduction = privReduction   'LIMITER OUT FIX!
                    ' The colour rule matches GetMeters3008v1: 0 lights lblBelow in green, 1
                    ' lights lblKnee in yellow, and any other value lights lblAbove in red.
                    If privRangeMon = 0 Then
                        myformInputMgr.lblBelow.ForeColor = Color.ForestGreen
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    ElseIf privRangeMon = 1 Then
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Yellow
                        myformInputMgr.lblAbove.ForeColor = Color.Gray
                    Else
                        myformInputMgr.lblBelow.ForeColor = Color.Gray
                        myformInputMgr.lblKnee.ForeColor = Color.Gray
                        myformInputMgr.lblAbove.ForeColor = Color.Red
                    End If

                    ' The table and its branch order are the same as in GetMeters3008v1, so the
                    ' same worked cases hold. 1200000000 gives 45, 50000000 gives 100, and
                    ' unmatched values give 0. Any change to the mapping has to be made in both
                    ' methods to keep the two models consistent.
                    If privReduction >= 2147474560 And privReduction <= 2132084499 Then
                        myformInputMgr.CompMeter.Height = 0
                    ElseIf privReduction >= 1996419209 And privReduction <= 2087550288 Then
                        myformInputMgr.CompMeter.Height = 5
                    ElseIf privReduction >= 1853826764 And privReduction <= 1999253925 Then
                        myformInputMgr.CompMeter.Height = 10
                    ElseIf privReduction >= 1690306500 And privReduction <= 1927690670 Then
                        myformInputMgr.CompMeter.Height = 15
                    ElseIf privReduction >= 1658600843 And privReduction <= 1771338463 Then
                        myformInputMgr.CompMeter.Height = 20
                    ElseIf privReduction >= 1375559788 And privReduction <= 1605325156 Then
                        myformInputMgr.CompMeter.Height = 35
                    ElseIf privReduction >= 1157788064 And privReduction <= 1288222996 Then
                        myformInputMgr.CompMeter.Height = 45
                    ElseIf privReduction >= 1116475416 And privReduction <= 1459937659 Then
                        myformInputMgr.CompMeter.Height = 40
                    ElseIf privReduction >= 1035459648 And privReduction <= 1129075565 Then
                        myformInputMgr.CompMeter.Height = 50
                    ElseIf privReduction >= 939323429 And privReduction <= 1121901173 Then
                        myformInputMgr.CompMeter.Height = 55
                    ElseIf privReduction >= 913012421 And privReduction <= 1029518475 Then
                        myformInputMgr.CompMeter.Height = 60
                    ElseIf privReduction >= 807488797 And privReduction <= 958122763 Then
                        myformInputMgr.CompMeter.Height = 65
                    ElseIf privReduction >= 729644440 And privReduction <= 892443284 Then
                        myformInputMgr.CompMeter.Height = 70
                    ElseIf privReduction >= 573289153 And privReduction <= 662441711 Then
                        myformInputMgr.CompMeter.Height = 75
                    ElseIf privReduction >= 407862025 And privReduction <= 490756187 Then
                        myformInputMgr.CompMeter.Height = 80
                    ElseIf privReduction >= 357503698 And privReduction <= 402574175 Then
                        myformInputMgr.CompMeter.Height = 90
                    ElseIf privReduction >= 45682024 And privReduction <= 67298289 Then
                        myformInputMgr.CompMeter.Height = 100
                    Else
                        myformInputMgr.CompMeter.Height = 0
                    End If

                    ' Shows the unmapped slot 9 and slot 10 readings as text next to the bar.
                    myformInputMgr.txtReduction.Text = privReduction
                    myformInputMgr.txtRangeMon.Text = privRangeMon

                End If

            Else
                ' Responses with an error status are counted here, and exceptions end the poll in
                ' the Catch, which counts them too.
                sysErrorCount = sysErrorCount + 1
            End If

        Catch ex As Exception
            sysErrorCount = sysErrorCount + 1
        End Try

    End Sub


End Class
