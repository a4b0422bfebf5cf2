' Pushes compressor settings chosen on this form to DS8000 devices as SNMP SET requests through
' the Dart.Snmp library. SetPoECompressor8000 reads three trackbar positions, turns each into a
' device value with its Pos2Val helper and adds a fixed fourth value. It then picks one of three
' paths from booMirrored, booLinked and DeviceMode. The mirrored and linked paths run only when
' DeviceMode is "DS8000 v3" and send one message to each address in frmMain.ListBox_IP; every
' other case sends a single message to strIP. The text of cmbPoELimiterCh chooses which OIDs get
' the values, and a reply carrying an error status disables TimerPoE and shows a message box.
Imports Dart.Snmp
Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

#Region "PoE Compressor SET FUNCTIONS 8000"
    ''' <summary>
    ''' Builds and sends the SET for the channel named in cmbPoELimiterCh. In the v3 table each
    ''' speaker owns a block of OIDs whose last arc starts at a base: threshold at base, soft knee
    ''' at base+1, ratio at base+2 and the fixed value at base+4. For example, Speaker 4 has base
    ''' 1026, so strA(1) goes to .1026, strA(3) to .1027, strA(2) to .1028 and strA(4) to .1030. The
    ''' bases step down by 7 from Speaker 2 at 1040 to Speaker 8 at 998. Speaker 1 sits 20 above
    ''' Speaker 2, at 1060.
    ''' </summary>
    Private Sub SetPoECompressor8000()
        ' Counts devices whose reply came back with NoError in the two device loops. It starts at
        ' 0 on every call, and the single-target path never changes it.
        Dim x As Integer = 0
        ' Declared 0 to 4; only indices 1 through 4 are filled and sent, so index 0 stays 0 and is
        ' never read. Although the name suggests strings, it holds Integers, and each one is
        ' wrapped in a SimpleType.Integer when it is added to a message.
        Dim strA(4) As Integer
        ' Holds the address of the device the current loop pass is on. It is used both as the
        ' GetResponse target and in the exception text, so it must be set before the Try begins.
        Dim devPoE As String
        ' All three slider positions are read once, before any message is built, so every device
        ' in the loops gets the same values even if a slider moves while the sends are in
        ' progress. strA(1) always goes to a speaker's base OID.
        strA(1) = ThresholdPos2Val(TrkThreshold.Value)
        ' strA(2) always goes to base+2 of a speaker block; in the v3 table that is, for example,
        ' .1062 for Speaker 1 and .1000 for Speaker 8.
        strA(2) = RatioPos2Val(trkRatio.Value)
        ' strA(3) always goes to base+1 of a speaker block, which sits between the threshold and
        ' ratio arcs, for example .1061 for Speaker 1.
        strA(3) = SoftKneePos2Val(TrackBarSK.Value)
        ' A fixed constant not tied to any control. It is written only by the mirrored path, to
        ' base+4 of each block; the linked path and every single-target table send just the three
        ' slider values.
        strA(4) = &H1179D

        ' Both grouped modes require DeviceMode to be exactly "DS8000 v3". With v1 or v2, either
        ' flag is ignored and control falls to the single-target Else. booMirrored is tested
        ' first, so when both flags are True the mirrored path wins.
        If booMirrored = True And DeviceMode = "DS8000 v3" Then
            'Mirrored mode
            'v3 compliant
            Dim cntrLoop As Integer = 0
            ' Walks every address in frmMain.ListBox_IP starting at index 0; cntrLoop is always 0
            ' here. With an empty list the body never runs, no SET goes out and no message box
            ' appears.
            For ii = cntrLoop To frmMain.ListBox_IP.Items.Count - 1
                ' Each list item is converted to a string and used as the address; the item must
                ' therefore hold something GetResponse accepts as a target.
                devPoE = CStr(frmMain.ListBox_IP.Items(ii))
                ' The Try is inside the loop, so an exception on one device skips only that
                ' device. The Catch shows a box naming the device and does not count it in x.
                Try
                    Dim snmpSlave1 As ManagerSlave
                    Dim setMsg1 As SetMessage
                    ' A fresh ManagerSlave over the shared Manager1 and a fresh SetMessage are
                    ' made for each device. Because of this, the variables added for one address
                    ' never carry over into the next device's message.
                    snmpSlave1 = New ManagerSlave(Manager1)
                    setMsg1 = New SetMessage
                    ' Every message in all three paths uses the community "Private", so the device
                    ' must accept that community for writes or the SET fails.
                    setMsg1.Community = "Private"
                    ' The combo text must match one of these strings exactly. Any other text
                    ' leaves the message with no variables, and GetResponse is still called with
                    ' it.
                    If cmbPoELimiterCh.Text = "Speaker 1" Then
                        ' The Speaker 1 block has base 1060. Variables are added in the order
                        ' threshold, ratio, soft knee, fixed value, so the arcs run base, base+2,
                        ' base+1, base+4 rather than in ascending order.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1064", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                        ' The Speaker 2 block has base 1040, which is 20 below Speaker 1. Every
                        ' later speaker's base is 7 below the one before it.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1044", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                        ' The fourth value lands at base+4, so for Speaker 3 it goes to .1037
                        ' while the three slider values fill .1033 through .1035.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1037", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1030", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1023", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1016", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1009", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                        ' Speaker 8 has the lowest block, base 998, giving the arcs 998, 1000, 999
                        ' and 1002.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1002", New SimpleType.Integer(strA(4))))
                    ElseIf cmbPoELimiterCh.Text = "Speakers 1-8" Then
                        ' "Speakers 1-8" repeats the eight single-speaker blocks in one message of
                        ' 32 variables, so every speaker receives the same four values in one
                        ' request. The blocks appear in Speaker 1 to Speaker 8 order with the same
                        ' OIDs as the branches above, so any OID change for one speaker must be
                        ' made in both places.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1064", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1044", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1037", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1030", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1023", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1016", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1009", New SimpleType.Integer(strA(4))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1002", New SimpleType.Integer(strA(4))))
                    End If
                    ' Sends the SET to devPoE and returns the reply. Only a reply whose
                    ' ErrorStatus is NoError counts toward x. An error status reported by the
                    ' device is handled here, apart from exceptions.
                    Dim resp As ResponseMessage = snmpSlave1.GetResponse(setMsg1, devPoE)
                    If resp.ErrorStatus = ErrorStatus.NoError Then
                        x = x + 1
                    Else
                        ' Disabling TimerPoE before the modal MsgBox keeps its Tick from firing
                        ' while the box is open. The loop still goes on, so later devices are
                        ' still sent the SET and each failing one raises its own box. This method
                        ' never re-enables the timer.
                        TimerPoE.Enabled = False
                        MsgBox("There was an error with the Mirrored Zone Set PoE Compressor operation: " & resp.ErrorStatus.ToString)
                    End If
                Catch ex As Exception
                    ' Unlike an error status in a reply, an exception leaves TimerPoE running.
                    MsgBox("Catch error with Mirrored Zone Set PoE Compressor operation on " & devPoE & ": " & ex.Message)
                End Try
            Next

        ElseIf booLinked = True And DeviceMode = "DS8000 v3" Then
            'linked mode
            'v3 compliant
            Dim cntrLoop As Integer = 0
            ' Walks the same device list as the mirrored path. Here, though, each message carries
            ' just the one parameter chosen by CnrlIdx, written to the chosen speakers on every
            ' device.
            For ii = cntrLoop To frmMain.ListBox_IP.Items.Count - 1
                devPoE = CStr(frmMain.ListBox_IP.Items(ii))
                Try
                    Dim snmpSlave1 As ManagerSlave
                    Dim setMsg1 As SetMessage
                    snmpSlave1 = New ManagerSlave(Manager1)
                    setMsg1 = New SetMessage
                    setMsg1.Community = "Private"
                    ' Linked mode writes only one slider value per call, selected by CnrlIdx: 1
                    ' sends strA(1) to base, 2 sends strA(2) to base+2, and 3 sends strA(3) to
                    ' base+1. strA(4) is never sent here. Any other CnrlIdx leaves the message
                    ' empty, and that empty message is still sent to every device.
                    If cmbPoELimiterCh.Text = "Speaker 1" Then
                        ' These are separate If blocks rather than ElseIf, but CnrlIdx holds one
                        ' value, so at most one of them adds a variable.
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            ' Example: with Speaker 2 selected and CnrlIdx 2, the message holds
                            ' one variable, strA(2) at .1042, and every listed device receives it.
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        End If
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        End If
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                        End If
                    ElseIf cmbPoELimiterCh.Text = "Speakers 1-8" Then
                        ' For all speakers, the chosen value goes to the same offset in each of
                        ' the eight blocks. With CnrlIdx 1 the arcs are the eight bases, 1060,
                        ' 1040, 1033, 1026, 1019, 1012, 1005 and 998, so one message holds eight
                        ' variables.
                        If CnrlIdx = 1 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        End If
                        ' With CnrlIdx 2 each block's base+2 receives strA(2): 1062, 1042, 1035,
                        ' 1028, 1021, 1014, 1007 and 1000.
                        If CnrlIdx = 2 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        End If
                        ' With CnrlIdx 3 each block's base+1 receives strA(3): 1061, 1041, 1034,
                        ' 1027, 1020, 1013, 1006 and 999.
                        If CnrlIdx = 3 Then
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                            setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                        End If
                    End If
                    ' Every device receives the same single-parameter message, because both
                    ' CnrlIdx and strA are fixed for the whole loop.
                    Dim resp As ResponseMessage = snmpSlave1.GetResponse(setMsg1, devPoE)
                    If resp.ErrorStatus = ErrorStatus.NoError Then
                        x = x + 1
                    Else
                        ' As in the mirrored loop, the timer is stopped before the modal box and
                        ' the remaining devices are still processed.
                        TimerPoE.Enabled = False
                        MsgBox("There was an error with the Linked Zone Set PoE Compressor operation: " & resp.ErrorStatus.ToString)
                    End If
                Catch ex As Exception
                    ' The text says Linked, so a user can tell which of the two loops raised the
                    ' exception.
                    MsgBox("Catch error with Linked Zone Set PoE Compressor operation on " & devPoE & ": " & ex.Message)
                End Try
            Next

        Else
            'single zone mode (non mirrored)
            Try
                ' The single-target path runs for any DeviceMode when neither grouped mode
                ' applies, including v3 with both flags False. It sends one message to strIP,
                ' ignores the addresses in frmMain.ListBox_IP and never changes x.
                Dim snmpSlave1 As ManagerSlave
                Dim setMsg1 As SetMessage
                snmpSlave1 = New ManagerSlave(Manager1)
                setMsg1 = New SetMessage
                setMsg1.Community = "Private"
                ' DeviceMode picks the OID table: v1 and v2 each have their own prefix and
                ' numbering, and v3 uses the same prefix as the loops. A DeviceMode matching none
                ' of the three strings adds no variables, and the empty message is still sent to
                ' strIP.
                If DeviceMode = "DS8000 v1" Then
                    ' The v1 table has Speaker 1 at base 1043 (1043, 1045, 1044 for threshold,
                    ' ratio, soft knee) and Speaker 2 at base 1027, 16 lower. Each later speaker
                    ' steps down by 7, to Speaker 8 at 985. This table has no "Speakers 1-8"
                    ' branch, so that selection adds nothing.
                    If cmbPoELimiterCh.Text = "Speaker 1" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1043", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1045", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1044", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1027", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1029", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1028", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1020", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1022", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1021", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1013", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1015", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1014", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1006", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1008", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1007", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.999", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1001", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1000", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.992", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.994", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.993", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                        ' Speaker 8 in v1 uses 985, 987 and 986, keeping the same base, base+2,
                        ' base+1 order as the other blocks.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.985", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.987", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.986", New SimpleType.Integer(strA(3))))
                    End If
                ElseIf DeviceMode = "DS8000 v2" Then
                    ' The v2 table has Speaker 1 at base 937 and Speaker 2 at 917, 20 lower. Each
                    ' later speaker steps down by 7 to Speaker 8 at 875. Like v1, it has no
                    ' "Speakers 1-8" branch.
                    If cmbPoELimiterCh.Text = "Speaker 1" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.937", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.939", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.938", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.917", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.919", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.918", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.910", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.912", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.911", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.903", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.905", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.904", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.896", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.898", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.897", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.889", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.891", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.890", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.882", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.884", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.883", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                        ' Speaker 8 in v2 uses 875, 877 and 876.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.875", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.877", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.876", New SimpleType.Integer(strA(3))))
                    End If
                ElseIf DeviceMode = "DS8000 v3" Then
                    ' Same v3 OIDs as the device loops, but only the three slider values are sent;
                    ' base+4 and strA(4) are not written on this path.
                    If cmbPoELimiterCh.Text = "Speaker 1" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                    ElseIf cmbPoELimiterCh.Text = "Speakers 1-8" Then
                        ' Eight three-variable blocks make one 24-variable message, Speaker 1
                        ' through Speaker 8, giving every speaker the same threshold, ratio and
                        ' soft knee.
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(strA(3))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(strA(1))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(strA(2))))
                        setMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(strA(3))))
                    End If
                End If
                ' strIP is the only address used on this path, and the message is sent once.
                Dim resp As ResponseMessage = snmpSlave1.GetResponse(setMsg1, strIP)
                ' A NoError reply needs no action, so only the Else branch does any work.
                If resp.ErrorStatus = ErrorStatus.NoError Then
                Else
                    ' Disabling TimerPoE before the modal MsgBox keeps its Tick from firing while
                    ' the box is open.
                    TimerPoE.Enabled = False
                    MsgBox("There was an error with the Set PoE Compressor operation: " & resp.ErrorStatus.ToString)
                    ' Ends the method at once; since nothing follows the Try, this has the same
                    ' effect as falling through to End Sub.
                    Exit Sub
                End If
            Catch ex As Exception
                ' The loops above report exceptions per device; this path reports its one target.
                ' Inside a Catch, Err.Description carries the caught exception's message, so this
                ' names the same failure as ex.
                MsgBox("Catch error with Set PoE Compressor operation: " & Err.Description)
            End Try
        End If


    End Sub

#End Region

End Class
