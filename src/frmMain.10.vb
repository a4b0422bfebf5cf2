' Two routines on the main form read audio meter levels over SNMP and show them as bar widths.
' Each builds a ManagerSlave on the shared Manager1 and sends one GetMessage with a fixed list of
' OIDs to strIP. The returned values are copied in order into the shared iMeterLevels array,
' starting at index 1. Each value then becomes a control width through MeterVal or GenVal2Meter.
' Any failure only increments the shared sysErrorCount, so the bars keep their earlier widths.
Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Requests nine values. The first eight drive the eight output bars, and the ninth drives only
    ''' the one input bar picked by v4ChannelNo.
    ''' </summary>
    Private Sub GetMeters8000v4()
        '=== Gets the meter levels through a ManagerSlave.

        Try

            ' A new ManagerSlave is built from Manager1 on every call, so nothing from the request
            ' is kept between polls.
            Dim child1 As New Dart.Snmp.ManagerSlave(Manager1)
            Dim gm1 As New GetMessage()
            Dim rm1 As ResponseMessage

            Dim iCount As Integer

            ' The order of these Add calls fixes where each reading lands, because the nth
            ' returned variable is stored at iMeterLevels(n). For example, the ninth OID below
            ' ends up in iMeterLevels(9). Inserting or reordering an OID shifts every later
            ' mapping.
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.216")) 'In 1 Meter A 216
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.220")) 'In 1 Meter B 220
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.224")) 'In 2 Meter A
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.228")) 'In 2 Meter B
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.232")) 'Sl 1 Meter A
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.236")) 'Sl 1 Meter B
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.240")) 'Sl 2 Meter A
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.244")) 'Sl 2 Meter B

            'Unit 2
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.4.1.2.79")) 'Out 1 Meter

            'Get the responses from the local console
            rm1 = child1.GetResponse(gm1, strIP)

            ' Only a NoError response updates the bars. Any other status leaves every width
            ' unchanged.
            If rm1.ErrorStatus = Dart.Snmp.ErrorStatus.NoError Then


                'Get SNP 1 data
                iCount = 0
                ' iCount starts at 0 and the write goes to iCount + 1, so slot 0 of iMeterLevels
                ' is never filled here. The array must have at least one more slot than the number
                ' of returned variables. Otherwise the index error is caught below and counted
                ' like any other failure.
                For Each v As Dart.Snmp.Variable In rm1.Variables
                    Dim strTmp As String = v.Value.ToString()
                    ' Val reads only the leading numeric part of the text. For example, "-12"
                    ' gives -12, and text that does not start with a number gives 0, which then
                    ' passes through MeterVal like a real reading.
                    iMeterLevels(iCount + 1) = Val(v.Value.ToString())
                    iCount = iCount + 1
                Next


                'Output Meter Levels
                vuOut1.Width = MeterVal(iMeterLevels(1))
                ' Each width is capped at 100 after MeterVal. No lower bound is applied here.
                If vuOut1.Width > 100 Then vuOut1.Width = 100
                VUout2.Width = MeterVal(iMeterLevels(2))
                If VUout2.Width > 100 Then VUout2.Width = 100
                VUout3.Width = MeterVal(iMeterLevels(3))
                If VUout3.Width > 100 Then VUout3.Width = 100
                VUout4.Width = MeterVal(iMeterLevels(4))
                If VUout4.Width > 100 Then VUout4.Width = 100
                VUout5.Width = MeterVal(iMeterLevels(5))
                If VUout5.Width > 100 Then VUout5.Width = 100
                VUout6.Width = MeterVal(iMeterLevels(6))
                If VUout6.Width > 100 Then VUout6.Width = 100
                VUout7.Width = MeterVal(iMeterLevels(7))
                If VUout7.Width > 100 Then VUout7.Width = 100
                VUout8.Width = MeterVal(iMeterLevels(8))
                If VUout8.Width > 100 Then VUout8.Width = 100

                'Get Source input
                Select Case v4ChannelNo
                    ' A v4ChannelNo outside 1 to 8 matches no Case, so no input bar is updated and
                    ' reading 9 is discarded without notice.
                    Case 1
                        VUin1.Width = MeterVal(iMeterLevels(9))
                        If VUin1.Width > 100 Then VUin1.Width = 100
                    Case 2
                        VUin2.Width = MeterVal(iMeterLevels(9))
                        If VUin2.Width > 100 Then VUin2.Width = 100
                    Case 3
                        VUin3.Width = MeterVal(iMeterLevels(9))
                        If VUin3.Width > 100 Then VUin3.Width = 100
                    Case 4
                        VUin4.Width = MeterVal(iMeterLevels(9))
                        If VUin4.Width > 100 Then VUin4.Width = 100
                    Case 5
                        VUin5.Width = MeterVal(iMeterLevels(9))
                        If VUin5.Width > 100 Then VUin5.Width = 100
                    Case 6
                        VUin6.Width = MeterVal(iMeterLevels(9))
                        If VUin6.Width > 100 Then VUin6.Width = 100
                    Case 7
                        VUin7.Width = MeterVal(iMeterLevels(9))
                        If VUin7.Width > 100 Then VUin7.Width = 100
                    Case 8
                        VUin8.Width = MeterVal(iMeterLevels(9))
                        If VUin8.Width > 100 Then VUin8.Width = 100
                End Select


            Else
                ' This is the only path in either routine that tells the user anything. It shows
                ' the ErrorStatus enum name and also counts the error.
                MsgBox("There was an error in GetMeters8000v4: " + rm1.ErrorStatus.ToString)
                sysErrorCount = sysErrorCount + 1
            End If
        Catch ex As Exception
            ' An exception in any step, including the request or array indexing, is counted
            ' without a message. If it happens partway through, some bars are already updated and
            ' the rest keep their old widths.
            sysErrorCount = sysErrorCount + 1
        End Try

    End Sub

    ''' <summary>
    ''' Requests twenty values in one message. Positions 1 to 4 feed the VUMsk bars, 5 to 12 the
    ''' output bars and 13 to 20 the input bars. Unlike GetMeters8000v4, an error status is counted
    ''' without a message box.
    ''' </summary>
    Private Sub GetMeters8000v1()

        ' -====================================================================================
        ' Funzione: GetMeters8000v1
        ' Scrivi: Get the meter levels through a ManagerSlave
        ' -====================================================================================

        Try

            Dim child1 As New Dart.Snmp.ManagerSlave(Manager1)
            Dim gm1 As New GetMessage()
            Dim rm1 As ResponseMessage

            Dim iCount As Integer

            ' These twelve OIDs fill iMeterLevels(1) to (12). The first four go to the VUMsk bars
            ' and the next eight to the output bars.
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.92"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.96"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.100"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.104"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.244"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.248"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.252"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.256"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.260"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.264"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.268"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.272"))

            ' These eight OIDs fill iMeterLevels(13) to (20), one per input bar VUin1 to VUin8, in
            ' order.
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.152"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.156"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.160"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.164"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.168"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.172"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.176"))
            gm1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.180"))

            ' Local slave snmp
            rm1 = child1.GetResponse(gm1, strIP)

            ' The error status is compared with the imported ErrorStatus enum, the same one
            ' GetMeters8000v4 names with its full namespace.
            If rm1.ErrorStatus = ErrorStatus.NoError Then
                'get data
                iCount = 0
                For Each v As Dart.Snmp.Variable In rm1.Variables
                    Dim strTmp As String = v.Value.ToString()
                    ' As in GetMeters8000v4, the nth returned variable goes to iMeterLevels(n). A
                    ' shorter response leaves the higher slots holding values from an earlier
                    ' poll.
                    iMeterLevels(iCount + 1) = Val(v.Value.ToString())
                    iCount = iCount + 1
                Next

                ' The VUMsk widths use GenVal2Meter and are not capped at 100, unlike the output
                ' and input bars.
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))

                ' The output readings begin at position 5 here, while GetMeters8000v4 starts them
                ' at position 1.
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

                ' Every input bar is set from its own reading, rather than one bar being chosen by
                ' channel.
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

            Else
                ' A non-NoError status is only counted, and every bar keeps its previous width.
                sysErrorCount = sysErrorCount + 1
            End If
        Catch ex As Exception
            ' An exception here is counted silently, the same way as in GetMeters8000v4.
            sysErrorCount = sysErrorCount + 1
        End Try

    End Sub


End Class
