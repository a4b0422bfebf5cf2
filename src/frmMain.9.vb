Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Brushes
Imports Microsoft.VisualBasic.PowerPacks
Imports Dart.Snmp


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the identity fields of the device selected in ListBox_IP, probes which generation it
    ''' runs, and enables the matching controls. booDeviceValid ends True only when a generation
    ''' probe answers without error. DeviceMode ends as the model name plus a suffix, or as
    ''' "unknown".
    ''' </summary>
    Private Sub GetDeviceValues()
        Dim StringMessage As String

        ' This is reset before any request, so an unanswered query or an unmatched model leaves
        ' the device marked invalid instead of keeping the previous device's result.
        booDeviceValid = False

        ' store current IP address from listbox into IP variable
        strIP = ListBox_IP.Text()
        ' DeviceMode stays "unknown" when nothing is selected or the first request returns an
        ' error. That value is still written to the config form's title at the end.
        DeviceMode = "unknown"

        Try
            Me.Cursor = Cursors.WaitCursor

            'only proceed IP number chosen from listbox
            If ListBox_IP.SelectedIndex > -1 Then
                Dim _ManagerSlave_0 As ManagerSlave = New ManagerSlave(Manager1)

                ' test if name of devices is thus and so 
                ' send out request for runtime variables
                ' send GetRequest not GetNextRequest 
                Dim _GetMessage_1 As GetMessage = New GetMessage()
                '1.3.6.1.4.1.2680.1.1.10.1 contains self referencing (key) variables
                _GetMessage_1.Variables().Add(Manager1.Mib.CreateVariable(NodeName.sysDescr))         '.0 = Name of Series product eg DS3008
                _GetMessage_1.Variables().Add(Manager1.Mib.CreateVariable(NodeName.sysContact))       '.0 = Audio Routers Software Rev 2.0.3 Configured for
                _GetMessage_1.Variables().Add(Manager1.Mib.CreateVariable(NodeName.sysName))
                _GetMessage_1.Variables().Add(Manager1.Mib.CreateVariable(NodeName.sysLocation))      '.0 = near Data Center
                _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1"))          ' bundleOut
                _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1"))          ' bundleIn
                _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0"))           ' Network Program Schedule ID character string (e.g. "2")
                _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.1.0"))           ' Move-In Schedule ID character string (e.g. "1")

                Dim _ResponseMessage_2 As ResponseMessage = _ManagerSlave_0.GetResponse(_GetMessage_1, strIP)

                'only proceed if no error response
                If (_ResponseMessage_2.ErrorStatus() = ErrorStatus.NoError) Then
                    ' Response variables come back in the order they were added above, so index 1
                    ' is sysDescr and 8 is the Move-In schedule. Adding, removing or reordering an
                    ' Add call shifts every Case below.
                    Dim index As Integer = 1

                    myfrmConfigDevice.lblIP.Text = strIP
                    ' four letter device name, eg, 3008
                    For Each respVariable As Variable In _ResponseMessage_2.Variables()
                        '  variable 1 - contains device string
                        StringMessage = respVariable.Value.ToString()
                        Select Case index
                            Case 1
                                ' The config form title holds the sysDescr text only until the end
                                ' of this method. The model checks below read it from there, so
                                ' they must run before the title is overwritten with DeviceMode.
                                myfrmConfigDevice.Text = StringMessage

                            Case 2
                                ' The contact field carries two packed parts: characters 1-36 are
                                ' notes, and from 37 on are the mute/hold settings. A 50-character
                                ' value gives 14 characters of mute/hold text. A value of 36
                                ' characters or fewer gives an empty strMuteHold, because Mid
                                ' returns "" when the start is past the end.
                                myfrmConfigDevice.lblContact.Text = Mid(StringMessage, 1, 36)
                                ' SW Rev 2.0xxx for Software prior 2.10.19
                                ' SW Rev 2.1xxx for Software 2.10.19+ (PN52101-001-5)  
                                '       Mute:3 Hold:10 RmpUp:0.00  RmpDn:0.00                          
                                strMuteHold = Mid(StringMessage, 37)
                                strNotes = Mid(StringMessage, 1, 36) 'extract notes from location code field

                            Case 3
                                myfrmConfigDevice.lblName.Text = StringMessage

                            Case 4
                                ' The location field carries two packed parts: characters 1-10 are
                                ' the location code and 11-34 are the loudspeaker zones. A
                                ' 40-character value gives a 10-character code and 24 zone
                                ' characters, and its last six characters are dropped. A short
                                ' value just yields shorter or empty parts.
                                myfrmConfigDevice.lblLocation.Text = Mid(StringMessage, 1, 10)
                                strLoudspeakerZones = Mid(StringMessage, 11, 24) 'extract loudspeaker zones from location code field
                                strLocCode = Mid(StringMessage, 1, 10) ' extract location code

                            Case 5
                                myfrmConfigDevice.lblBundleOUT.Text = StringMessage
                                iBundleOUT = StringMessage

                            Case 6
                                myfrmConfigDevice.lblBundleIN.Text = StringMessage
                                iBundleIN = StringMessage

                            Case 7 ' Network Program Schedule ID   (2)
                                myfrmConfigDevice.lblScheduleID.Text = StringMessage
                                iSchedule = StringMessage

                            Case 8
                                myfrmConfigDevice.lblMoveInSchedule.Text = StringMessage
                        End Select
                        index += 1
                    Next
                    'don't forget devices running SW 1.x,use the CNTrn commands that are tested false
                    If InStr(myfrmConfigDevice.Text, "Soldevan-DS3008", CompareMethod.Text) > 0 Then
                        DeviceMode = "DS3008"
                        GroupBoxOut.Text = "Audio Outputs"
                        GroupBoxIn.Text = "Audio Inputs"
                        RadioButton1.Visible = True
                        RadioButton2.Visible = True
                        myfrmConfigDevice.lblBundleOUT.Enabled = True
                        myfrmConfigDevice.lblCNTrn.Enabled = True
                        myfrmConfigDevice.lblName.Text = "n/a"

                    ElseIf InStr(myfrmConfigDevice.Text, "Soldevan-DS3002", CompareMethod.Text) > 0 Then
                        DeviceMode = "DS3002"
                        GroupBoxOut.Text = "Audio Outputs"
                        GroupBoxIn.Text = "Audio Inputs"
                        RadioButton1.Visible = True
                        RadioButton2.Visible = True
                        myfrmConfigDevice.lblCNTrn.Enabled = True
                        myfrmConfigDevice.lblBundleOUT.Enabled = True
                        myfrmConfigDevice.lblName.Text = "n/a"

                    ElseIf InStr(myfrmConfigDevice.Text, "Soldevan DS8000", CompareMethod.Text) > 0 Then
                        DeviceMode = "DS8000"
                        RadioButton1.Visible = False
                        RadioButton2.Visible = False
                        GroupBoxOut.Text = "Speaker Outputs"
                        GroupBoxIn.Text = "Network Audio Inputs"
                        myfrmConfigDevice.lblCNRec.Enabled = True
                        myfrmConfigDevice.lblCNTrn.Enabled = True
                        myfrmConfigDevice.lblBundleIN.Enabled = True
                        myfrmConfigDevice.lblBundleOUT.Enabled = False
                        myfrmConfigDevice.lblCNTrn.Enabled = False
                        myfrmConfigDevice.lblName.Enabled = True
                    End If
                End If

                ' test for  ds8000 version 1
                ' we have a ds8000 but what version?
                If DeviceMode = "DS8000" Then
                    Dim _ManagerSlave_d80v1 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d80v1 As GetMessage = New GetMessage()
                    ' try for presence of DS8000 Version 1 variables
                    '1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416
                    _GetMessage_d80v1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))                 ' dataWordReset.416, dataWordTx.362, dataWordType.416, dataWordInstance.416
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d80v1 As ResponseMessage = _ManagerSlave_d80v1.GetResponse(_GetMessage_d80v1, strIP)
                    ' is it version 1
                    If _ResponseMessage_d80v1.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = "DS8000 v1"
                        myfrmConfigDevice.lblScheduleID.Enabled = False
                        booDeviceValid = True
                    End If


                    Dim _ManagerSlave_d80v2 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d80v2 As GetMessage = New GetMessage()
                    ' try for presence of DS8000 Version 2 variables
                    '1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142
                    _GetMessage_d80v2.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142"))                 ' dataWordReset.142, dataWordTx.142, dataWordType.142, dataWordInstance.142
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d80v2 As ResponseMessage = _ManagerSlave_d80v2.GetResponse(_GetMessage_d80v2, strIP)
                    ' is it version 2
                    If _ResponseMessage_d80v2.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = "DS8000 v2"
                        myfrmConfigDevice.lblScheduleID.Enabled = False
                        booDeviceValid = True
                    End If

                    ' test for  ds8000 version 3
                    Dim _ManagerSlave_d80v3 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d80v3 As GetMessage = New GetMessage()
                    ' try for presence of DS8000 Version 3 variables
                    _GetMessage_d80v3.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413"))                 ' dataWordRoutingMapHardConnectionSrc.413 , dataWordRoutingMapHardConnectionDst.413, dataWordAudioPortDescription.413, dataWordAudioPortSubtype.413 
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d80v3 As ResponseMessage = _ManagerSlave_d80v3.GetResponse(_GetMessage_d80v3, strIP)
                    ' is it version 3
                    If _ResponseMessage_d80v3.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = "DS8000 v3"
                        myfrmConfigDevice.lblScheduleID.Enabled = True
                        booDeviceValid = True
                    End If

                    Dim _ManagerSlave_d80v4 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d80v4 As GetMessage = New GetMessage()
                    ' try for presence of DS8000 Version 4 variables
                    _GetMessage_d80v4.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d80v4 As ResponseMessage = _ManagerSlave_d80v4.GetResponse(_GetMessage_d80v4, strIP)
                    ' is it version 4
                    If _ResponseMessage_d80v4.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = "DS8000 v4"
                        myfrmConfigDevice.lblScheduleID.Enabled = True
                        booDeviceValid = True
                    End If
                End If

                ' test for  ds3002 or 3008 version 1
                If (DeviceMode = "DS3002") Or (DeviceMode = "DS3008") Then
                    Dim _ManagerSlave_d3002v1 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d3002v1 As GetMessage = New GetMessage()
                    ' try for presence of DS3002 / DS3008 Version 1 variables
                    '1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.92
                    _GetMessage_d3002v1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.92"))
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d3002v1 As ResponseMessage = _ManagerSlave_d3002v1.GetResponse(_GetMessage_d3002v1, strIP)
                    ' is it version 1
                    If _ResponseMessage_d3002v1.ErrorStatus() = ErrorStatus.NoError Then
                        ' Generation 1 loses the bundle and CN controls here. The later probes
                        ' that answer turn them back on, so these three probes must stay in this
                        ' order.
                        RadioButton1.Visible = False
                        RadioButton2.Visible = False
                        myfrmConfigDevice.lblCNRec.Enabled = False
                        myfrmConfigDevice.lblCNTrn.Enabled = False
                        myfrmConfigDevice.lblBundleOUT.Text = 0
                        myfrmConfigDevice.lblBundleIN.Text = 0
                        myfrmConfigDevice.lblBundleIN.Enabled = False
                        myfrmConfigDevice.lblBundleOUT.Enabled = False
                        DeviceMode = DeviceMode & " v1"
                        booDeviceValid = True
                    End If

                    ' test for  3002 or 3008 version 2
                    Dim _ManagerSlave_d3002v2 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d3002v2 As GetMessage = New GetMessage()
                    ' try for presence of DS3002 / DS3008 Version 2 variables
                    _GetMessage_d3002v2.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.92"))
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d3002v2 As ResponseMessage = _ManagerSlave_d3002v2.GetResponse(_GetMessage_d3002v2, strIP)
                    ' is it version 2
                    If _ResponseMessage_d3002v2.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = Split(DeviceMode, " ")(0) & " v2"
                        RadioButton1.Visible = True
                        RadioButton2.Visible = True
                        RadioButton2.Checked = True
                        myfrmConfigDevice.lblCNRec.Enabled = True
                        myfrmConfigDevice.lblCNTrn.Enabled = True
                        myfrmConfigDevice.lblBundleIN.Enabled = True
                        myfrmConfigDevice.lblBundleOUT.Enabled = True
                        booDeviceValid = True
                    End If

                    ' test for  serverblade 3002 or 3008
                    Dim _ManagerSlave_d3002v3 As ManagerSlave = New ManagerSlave(Manager1)

                    Dim _GetMessage_d3002v3 As GetMessage = New GetMessage()
                    ' try for presence of serverblade DS3002 / DS3008 variables
                    _GetMessage_d3002v3.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.51.33.40.15.41.4.2.1.2.413"))                 ' dataWordRoutingMapHardConnectionSrc.413 , dataWordRoutingMapHardConnectionDst.413, dataWordAudioPortDescription.413, dataWordAudioPortSubtype.413 
                    '  do not forget v2 has an -full screen flag- at the end of the node name 
                    '  do not forget v3 has 6 extra characters after yhe node name, its last charater is a plus sign
                    Dim _ResponseMessage_d3002v3 As ResponseMessage = _ManagerSlave_d3002v3.GetResponse(_GetMessage_d3002v3, strIP)
                    ' is it version 3
                    If _ResponseMessage_d3002v3.ErrorStatus() = ErrorStatus.NoError Then
                        DeviceMode = Split(DeviceMode, " ")(0) & " v3"
                        RadioButton1.Visible = True
                        RadioButton2.Visible = True
                        RadioButton2.Checked = True
                        myfrmConfigDevice.lblCNRec.Enabled = True
                        myfrmConfigDevice.lblCNTrn.Enabled = True
                        myfrmConfigDevice.lblBundleIN.Enabled = True
                        myfrmConfigDevice.lblBundleOUT.Enabled = True
                        booDeviceValid = True
                    End If

                    ' Only DS3002/DS3008 devices reach SetupMeters and GetInputRouters here; the
                    ' DS8000 branch calls neither.
                    SetupMeters()

                    ' This is an exact string comparison, so only a single " v2" or " v3" suffix
                    ' qualifies. Every other mode, v1 included, gets the input router labels
                    ' cleared, so names from a previously read device do not stay visible.
                    If DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Or DeviceMode = "DS3008 v3" Or DeviceMode = "DS3002 v3" Then
                        GetInputRouters()
                    Else
                        lblIn1.Text = ""
                        lblIn2.Text = ""
                        lblIn3.Text = ""
                        lblIn4.Text = ""
                        lblIn5.Text = ""
                        lblIn6.Text = ""
                        lblIn7.Text = ""
                        lblIn8.Text = ""
                    End If
                End If

            End If

            ' This runs even when no list item is selected, replacing the sysDescr text in the
            ' title with DeviceMode.
            myfrmConfigDevice.Text = DeviceMode

        Catch ex As Exception
            ' Any exception is only counted. Controls keep whatever state they had reached before
            ' it, and booDeviceValid keeps its last value.
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub

    ''' <summary>
    ''' Polls the 18 meter values of a DS8000 v2 in one GetRequest (two masks, eight outputs and
    ''' eight inputs) and sets each bar's width from them.
    ''' </summary>
    Private Sub GetMeters8000v2()
        Try

            Dim _ManagerSlave_0 As ManagerSlave = New ManagerSlave(Manager1)

            ' send GetRequest not GetNextRequest 
            Dim _GetMessage_1 As GetMessage = New GetMessage()
            ' These OIDs share their prefix with the v2 probe in GetDeviceValues, so a change to
            ' one likely needs the other. Within each group, channels are 4 apart in the last
            ' number.
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.48"))   ' mskA  dataWordMeterValue.48
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.52"))   ' mskb  dataWordMeterValue.52
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.232"))   ' Out1 dataWordHasMeters.232
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.236"))   ' Out2 dataWordHasMeters.236
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.240"))   ' Out3 dataWordHasMeters.240
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.244"))   ' Out4 dataWordHasMeters.244
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.248"))   ' Out5 dataWordHasMeters.248
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.252"))   ' Out6 dataWordHasMeters.252
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.256"))   ' Out7 dataWordHasMeters.256
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.260"))   ' Out8 dataWordHasMeters.260
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.196"))   ' In1 dataWordHasMeters.196
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.200"))   ' In2 dataWordHasMeters.200
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.204"))   ' In3 dataWordHasMeters.204
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.208"))  ' In4 dataWordHasMeters.208
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.212"))   ' In5 dataWordHasMeters.212
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.216"))   ' In6 dataWordHasMeters.216
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.220"))   ' In7 dataWordHasMeters.220
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.224"))   ' In8 dataWordHasMeters.224

            Dim _ResponseMessage_2 As ResponseMessage = _ManagerSlave_0.GetResponse(_GetMessage_1, strIP)

            '   only proceed if no error response
            If (_ResponseMessage_2.ErrorStatus() = ErrorStatus.NoError) Then
                ' Values are stored from slot 1, so slot 0 of iMeterLevels is never written here.
                ' The layout is 1-2 masks, 3-10 outputs and 11-18 inputs. iMeterLevels must reach
                ' at least index 18; otherwise the exception is swallowed and no bar is updated.
                Dim index As Integer = 0

                For Each respVariable As Variable In _ResponseMessage_2.Variables()
                    Dim StringMessage As String = respVariable.Value.ToString()
                    ' Val returns 0 for text that does not start with a number, so an unreadable
                    ' value shows as a level of 0 instead of raising.
                    iMeterLevels(index + 1) = Val(respVariable.Value.ToString)
                    index += 1
                Next
                ' meter reads up to 1023  (1024 gives 100% vu width)
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                vuOut1.Width = MeterVal(iMeterLevels(3))
                If vuOut1.Width > 100 Then vuOut1.Width = 100
                VUout2.Width = MeterVal(iMeterLevels(4))
                If VUout2.Width > 100 Then VUout2.Width = 100
                VUout3.Width = MeterVal(iMeterLevels(5))
                If VUout3.Width > 100 Then VUout3.Width = 100
                VUout4.Width = MeterVal(iMeterLevels(6))
                If VUout4.Width > 100 Then VUout4.Width = 100
                VUout5.Width = MeterVal(iMeterLevels(7))
                If VUout5.Width > 100 Then VUout5.Width = 100
                VUout6.Width = MeterVal(iMeterLevels(8))
                If VUout6.Width > 100 Then VUout6.Width = 100
                VUout7.Width = MeterVal(iMeterLevels(9))
                If VUout7.Width > 100 Then VUout7.Width = 100
                VUout8.Width = MeterVal(iMeterLevels(10))
                If VUout8.Width > 100 Then VUout8.Width = 100
                VUin1.Width = MeterVal(iMeterLevels(11))
                If VUin1.Width > 100 Then VUin1.Width = 100
                VUin2.Width = MeterVal(iMeterLevels(12))
                If VUin2.Width > 100 Then VUin2.Width = 100
                VUin3.Width = MeterVal(iMeterLevels(13))
                If VUin3.Width > 100 Then VUin3.Width = 100
                VUin4.Width = MeterVal(iMeterLevels(14))
                If VUin4.Width > 100 Then VUin4.Width = 100
                VUin5.Width = MeterVal(iMeterLevels(15))
                If VUin5.Width > 100 Then VUin5.Width = 100
                VUin6.Width = MeterVal(iMeterLevels(16))
                If VUin6.Width > 100 Then VUin6.Width = 100
                VUin7.Width = MeterVal(iMeterLevels(17))
                If VUin7.Width > 100 Then VUin7.Width = 100
                VUin8.Width = MeterVal(iMeterLevels(18))
                If VUin8.Width > 100 Then VUin8.Width = 100
            Else
                ' An SNMP error status is counted here, and an exception from the request in the
                ' Catch.
                sysErrorCount = sysErrorCount + 1
            End If
        Catch ex As Exception
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub

    ''' <summary>
    ''' Works like GetMeters8000v2 for a DS8000 v3, but with four mask meters, so it reads 20
    ''' values.
    ''' </summary>
    Private Sub GetMeters8000v3()
        Try

            Dim _ManagerSlave_0 As ManagerSlave = New ManagerSlave(Manager1)

            ' send GetRequest not GetNextRequest 
            Dim _GetMessage_1 As GetMessage = New GetMessage()
            ' These OIDs share their prefix with the v3 probe in GetDeviceValues. Within each
            ' group, channels are 4 apart in the last number.
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.96"))   ' mskA
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.100"))   ' mskb
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.104"))   ' mskC
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.108"))   ' mskD
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.250"))   ' Out1
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.254"))   ' Out2
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.258"))   ' Out3
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.262"))   ' Out4
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.266"))   ' Out5
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.270"))   ' Out6
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.274"))   ' Out7
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.278"))   ' Out8
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.214"))   ' In1
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.218"))   ' In2
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.222"))   ' In3
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.226"))   ' In4
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.230"))   ' In5
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.234"))   ' In6
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.238"))   ' In7
            _GetMessage_1.Variables().Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.242"))   ' In8

            Dim _ResponseMessage_2 As ResponseMessage = _ManagerSlave_0.GetResponse(_GetMessage_1, strIP)

            '   only proceed if no error response
            If (_ResponseMessage_2.ErrorStatus() = ErrorStatus.NoError) Then
                ' The layout is 1-4 masks, 5-12 outputs and 13-20 inputs. iMeterLevels must reach
                ' at least index 20; otherwise the exception is swallowed and no bar is updated.
                Dim index As Integer = 0

                For Each respVariable As Variable In _ResponseMessage_2.Variables()
                    Dim StringMessage As String = respVariable.Value.ToString()
                    iMeterLevels(index + 1) = Val(respVariable.Value.ToString)
                    index += 1
                Next
                ' meter reads up to 1023  (1024 gives 100% vu width)
                VUMskA.Width = GenVal2Meter(iMeterLevels(1))
                VUMskB.Width = GenVal2Meter(iMeterLevels(2))
                VUMskC.Width = GenVal2Meter(iMeterLevels(3))
                VUMskD.Width = GenVal2Meter(iMeterLevels(4))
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
            Else
                ' An SNMP error status is counted here, and an exception from the request in the
                ' Catch.
                sysErrorCount = sysErrorCount + 1
            End If
        Catch ex As Exception
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub


End Class
