''' <summary>
''' Global state shared by every form: settings read by GetConfig and written by PutConfig, the
''' level tables filled by the Fill routines, and the device lists built during a search.
''' </summary>
Module Module1
    Public Newcode As String
    Public Prevcode As String
    Public booAdjustAllEight As Boolean
    Public booDemoMode As Boolean
    Public demoMixLevel As Integer
    Public booIs8000 As Boolean
    Public demoCurrentDevice As Integer
    ''' <summary>
    ''' Each bound is an upper index, so this block holds 9 × 9 × 14 = 1134 Integers, all 0 at
    ''' start. No routine in this module reads or writes it.
    ''' </summary>
    Public demo8000Vals(8, 8, 13) As Integer
    ''' <summary>
    ''' Nine flags at indexes 0 to 8, the same upper bound as the first two dimensions of
    ''' demo8000Vals.
    ''' </summary>
    Public booDemoModified(8) As Boolean
    Public booShowVirtualSpeakerZones As Boolean
    ''' <summary>
    ''' Fixed at 1001 rows by 4 columns of strings, each element Nothing until assigned. A ReDim
    ''' without Preserve would drop the contents, and ReDim Preserve can only change the last
    ''' dimension.
    ''' </summary>
    Public VirtualZoneSpkrs(1000, 3) As String
    ''' <summary>
    ''' Declared with one element at index 0, so UBound returns 0 instead of raising. Adding entries
    ''' needs a ReDim Preserve, which keeps the existing element.
    ''' </summary>
    Public VirtualZoneNames(0) As String
    ''' <summary>
    ''' Starts with a single element like VirtualZoneNames. The two are separate arrays, and nothing
    ''' in this module keeps their lengths equal.
    ''' </summary>
    Public VirtualZoneIPs(0) As String
    Public booshowMuteButton As Boolean
    Public booLinked As Boolean
    Public booMirrored As Boolean
    Public booBigFont As Boolean
    Public booSetFlat As Boolean
    ''' <summary>
    ''' Nine slots, indexes 0 to 8.
    ''' </summary>
    Public iMaskingMeters(8) As Integer

    ''' <summary>
    ''' 31 slots, indexes 0 to 30. lOutMetersVal below has 17, indexes 0 to 16.
    ''' </summary>
    Public iMeterLevels(30) As Integer
    Public lOutMetersVal(16) As Integer

    Public ZoneNameLength As Integer
    ''' <summary>
    ''' Setting 1 in the settings file. The range end is setting 2 and its exception list is setting
    ''' 3, and a file that stops early gives each of them its own default in GetConfig.
    ''' </summary>
    Public strStartingIP As String
    Public strEndingIP As String
    ''' <summary>
    ''' Settings 4 to 6 hold the second range. Its exception list is parsed only when
    ''' booUseSecondIPRange is True at the end of GetConfig or PutConfig.
    ''' </summary>
    Public strStartingIP2 As String
    Public strEndingIP2 As String
    ''' <summary>
    ''' A comma-separated list in which each entry is either literal text or a "start-end" numeric
    ''' range. Lookups use the expanded array, not this string, so an edit here has no effect on
    ''' them until GetConfig, PutConfig or BuildExceptionsArray runs.
    ''' </summary>
    Public strExceptionIPs As String
    Public strExceptionIPs2 As String
    ''' <summary>
    ''' Filled by BuildExceptionsArray from index 1. Nothing until the first build.
    ''' </summary>
    Public IPExceptionArray() As String
    ''' <summary>
    ''' Stays Nothing while the second range is disabled, because only BuildExceptionsArray2 assigns
    ''' it. booIsExceptedIP2 calls UBound on it and raises while it is Nothing.
    ''' </summary>
    Public IPExceptionArray2() As String
    ''' <summary>
    ''' Setting 13. It is tested after the file is read or written, so setting it True and then
    ''' calling PutConfig is enough to build the second exception array.
    ''' </summary>
    Public booUseSecondIPRange As Boolean
    Public booStopNetworkSeacrh As Boolean
    Public booInitiatedByRemote As Boolean
    Public strIP As String
    Public strLocCode As String
    Public strNotes As String
    Public strMuteHold As String
    Public strLoudspeakerZones As String
    Public tmpIP As String
    Public SetBTempIP As String
    Public SetCTempIP As String
    Public SetDTempIP As String

    Public strRemoteDataPath As String
    Public booEnableRemoteControl As Boolean
    Public booEnableMonitorData As Boolean
    Public booChangedRemoteSettings As Boolean
    Public booShowDebug As Boolean
    Public booVirtualZones As Boolean
    Public booControlGroupsOnly As Boolean
    Public booVirtualZonesTmp As Boolean
    Public booShowVirtualSpeakerZonesTmp As Boolean
    Public booLoudspeakerZonesOnly As Boolean
    Public VirtualZoneIPQty As Integer
    Public VirtualZoneQty As Integer
    Public VirtualSpkrQty As Integer
    Public booVirtualZonesAdded As Boolean
    Public LSzone2Assign As String
    Public LSzone2AssignString As String
    Public booMuted As Boolean
    Public booEnableContactClosure As Boolean
    Public booMutedbyRemote As Boolean
    Public booMutedbyCC As Boolean
    Public booMutedbyMenu As Boolean
    Public booCCHardwareFound As Boolean
    Public CCHardwareType As String
    Public PrevWeederCCStatus As String
    Public CurrentWeederCCStatus As String
    Public myPort As Array
    Public booUsePasswords As Boolean
    ''' <summary>
    ''' Settings 7 and 8, read and written as whole lines like the other string settings. A blank
    ''' line loads as an empty string, because their defaults apply only when the file ends before
    ''' them.
    ''' </summary>
    Public strPassword1 As String
    Public strPassword2 As String
    ''' <summary>
    ''' In this module only SetUserSecurity (1) and SetAdminSecurity (2) assign it. Before either
    ''' runs it holds the Integer default 0.
    ''' </summary>
    Public iSecurityLevel As Integer
    Public booLockedByRemote As Boolean
    Public StatusBarText As String
    Public objDeployer As CobraNet.PACNFirm.Deployer
    Public objJob As CobraNet.PACNFirm.Job
    Public booEasyButton As Boolean
    Public booBigList As Boolean
    Public booSetupActive As Boolean
    Public booOutActive As Boolean
    Public booInputActive As Boolean
    Public booGenActive As Boolean
    Public booConfigActive As Boolean
    Public booConnected As Boolean
    Public booInputLimiterActive As Boolean
    Public booPoELimiterActive As Boolean
    Public booSearching As Boolean
    Public booShowMeters As Boolean
    Public booDisableButtons As Boolean
    Public booSaveError As Boolean
    Public booSetBfromArray As Boolean
    Public booSetCfromArray As Boolean
    Public booSetDfromArray As Boolean
    Public booShowLimiterControls As Boolean
    Public booLoadingCurve As Boolean
    Public booShowPresets As Boolean
    Public booForceSync As Boolean
    Public booButtonsAsleep As Boolean
    Public booAutoLoadProfile As Boolean
    Public booDeviceValid As Boolean
    Public DeviceMode As String
    Public iBundleIN As Integer
    Public iBundleOUT As Integer
    Public iSchedule As Integer
    Public iNewBundleIN As Integer
    Public iNewBundleOUT As Integer
    Public booDSPDirty As Boolean
    Public booOutDirty As Boolean
    Public booGenDirty As Boolean
    Public booInDirty As Boolean
    Public booPoEDirty As Boolean
    Public booNetLimiterDirty As Boolean
    Public strDeviceDescription As String
    Public iRecPointer As Integer
    Public tmpSetDeviceValue As String
    Public strCurrentValue As String
    Public tmpOID As String
    Public strType As String
    Public strDesc As String
    Public tmpLogIP As String
    Public strLogEntry As String

    ''' <summary>
    ''' Four Single counters set to 0 at declaration. They need no setup call and can hold
    ''' fractional values.
    ''' </summary>
    Public LevelP1Counter As Single = 0
    Public LevelP2Counter As Single = 0
    Public LevelMACounter As Single = 0
    Public LevelMBCounter As Single = 0
    Public boo6dBLowPass As Boolean
    Public iCurrentInChannel As Integer
    Public lReductionMeter As Long
    Public booInputLoaded As Boolean
    Public newDeviceMode As String
    Public booFileSaveError As Boolean
    Public booFileLoadError As Boolean
    Public tmpIN As Integer
    Public tmpOut As Integer
    Public tmpLocation As String
    Public tmpNotes As String
    Public tmpZoneName As String
    Public tmpTimerZone As Integer
    Public tmpGenLink As Integer
    Public tmpSpeakerType As Integer
    Public booIncludeLocation As Boolean
    'used to se device names once read
    Public strDeviceNames() As String
    ''' <summary>
    ''' Declared without bounds, so it is Nothing and UBound raises on it until it is sized with
    ''' ReDim. strDeviceNames above starts the same way.
    ''' </summary>
    Public strControlZones() As String
    Public boo8000sOnly As Boolean
    Public boo8000sFound As Boolean
    Public booShowBundleNos As Boolean
    Public booShowIP As Boolean
    Public booShowModStatus As Boolean
    Public booShowLastMod As Boolean
    Public booShowNotes As Boolean
    Public booShowSchedule As Boolean
    Public booTimerMode As Boolean
    Public booShowButtons As Boolean
    Public booShowFirmware As Boolean
    Public booShowSoftStart As Boolean
    Public booShowNetErrors As Boolean
    Public booListUpdated As Boolean
    Public booShowAE As Boolean
    Public ibutton As Integer
    Public booSoftStart As Boolean
    Public dtSoftStart As Date
    Public iSoftStartDuration As Integer
    Public dtCurrentDayOf As Integer
    Public iSoftStartAttenuation As Single
    Public CurSoftStartAttenuation1 As Single
    Public iCurrentProfile As Integer
    Public booLoadProfileOnPowerUp As Boolean
    Public SystemDeviceCount As Integer
    Public SystemOfflineCount As Integer
    Public PreviousGenSelection As String
    Public PreviousSpkSelection As String
    ''' <summary>
    ''' Settings 15 to 17. When a line is missing or unreadable, that setting alone falls back to
    ''' its own default of 1, 115000 or 5.
    ''' </summary>
    Public iCommPort As Integer
    Public iBaudRate As Integer
    Public iContactInterval As Integer
    'array to hold current timer levels
    Public TimerCurrentLevels() As String
    'array to hold all online ips
    Public SystemDeviceIPs() As String
    ''' <summary>
    ''' Like SystemDeviceIPs, each System array below is declared without bounds and is Nothing
    ''' until sized. No code here ties their lengths together, so a loop over one must not assume
    ''' the others reach the same index.
    ''' </summary>
    Public SystemOfflineIPs() As String
    Public SystemDeviceOnline() As Integer
    Public SystemDeviceErrorCount() As Integer
    Public SystemDeviceErrorCode() As String
    Public SystemDeviceType() As String
    Public SystemDeviceZone() As String
    Public SystemLastCCCommand As String
    Public SystemDeviceLastMod() As String
    Public SystemDeviceModified() As String
    Public SystemDeviceIn7() As Integer
    Public SystemDeviceIn8() As Integer
    Public SystemDeviceOut1() As Integer
    Public SystemDeviceOut2() As Integer
    Public SystemDeviceOut3() As Integer
    Public SystemDeviceOut4() As Integer
    Public SystemDeviceOut5() As Integer
    Public SystemDeviceOut6() As Integer
    Public SystemDeviceOut7() As Integer
    Public SystemDeviceOut8() As Integer
    Public SystemMaskA() As Integer
    Public SystemMaskB() As Integer
    Public SystemMaskC() As Integer
    Public SystemMaskD() As Integer

    Public ZoneCtr As Integer
    Public UZoneCtr As Integer
    Public strSerialData As String

    'System MIBs
    Public sysCmdMute As Integer
    Public sysCmdLockConsole As Integer
    Public sysCmdSaveDevs As Integer
    Public sysCmdMaskTimers As Integer
    Public sysCmdCCTimers As Integer
    Public sysCmdExecute As Integer
    Public sysCmdReply As String
    Public sysCmdArgs As String
    Public sysErrorCount As Integer
    ''' <summary>
    ''' Settings 32 and 33, both Integers that default to 10 when their line is missing or does not
    ''' convert.
    ''' </summary>
    Public sysMonitorInterval As Integer
    Public sysCommandInterval As Integer

    Public booSetMaskingFlat As Boolean
    Public booSetInputFlat As Boolean
    Public v4ChannelNo As Integer
    Public booEQKeyRepeat As Boolean

    ''' <summary>
    ''' Declared without bounds, so Nothing until sized.
    ''' </summary>
    Public SystemSoftStartZone() As String
    Public SplashScreenText As String
    Public booOrderByIP As Boolean
    Public MaskScheduleIndex As Integer

    ''' <summary>
    ''' Static keeps one Random for the whole run. A new one per call could be seeded from the same
    ''' clock tick and repeat values. Max is exclusive, so GetRandom(1, 10) returns 1 to 9. Min
    ''' greater than Max throws.
    ''' </summary>
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Static Generator As System.Random = New System.Random()
        ' Equal Min and Max return Min, because the range then holds only that value. Max one
        ' above Min also returns Min every time.
        Return Generator.Next(Min, Max)
    End Function

    ''' <summary>
    ''' Reverse of Eq_dBtoVal for -18 to +12 dB in 0.5 dB steps, 61 values. The match is exact on a
    ''' Double. Any other value skips every test and returns the Single default 0, the same result
    ''' as 536870912. Each step multiplies the raw value by about 1.0593 (10^(0.5/20)): 536870912 ×
    ''' 1.0593 ≈ 568682513 for +0.5.
    ''' </summary>
    Public Function Eq_ValtodB(ByVal ltmpValue As Double) As Single
        ' The tests run one after another without Else, so every call makes all 61 comparisons.
        ' The constants are all distinct, so at most one assignment takes effect. At -18 dB the
        ' raw value is about 536870912 × 0.1259, since 20 × log10(0.1259) ≈ -18.
        If ltmpValue = 67588043 Then Eq_ValtodB = -18
        If ltmpValue = 71592886 Then Eq_ValtodB = -17.5
        If ltmpValue = 75835031 Then Eq_ValtodB = -17
        If ltmpValue = 80328540 Then Eq_ValtodB = -16.5
        If ltmpValue = 85088305 Then Eq_ValtodB = -16
        If ltmpValue = 90130104 Then Eq_ValtodB = -15.5
        If ltmpValue = 95470648 Then Eq_ValtodB = -15
        If ltmpValue = 101127640 Then Eq_ValtodB = -14.5
        If ltmpValue = 107119829 Then Eq_ValtodB = -14
        If ltmpValue = 113467078 Then Eq_ValtodB = -13.5
        If ltmpValue = 120190425 Then Eq_ValtodB = -13
        If ltmpValue = 127312156 Then Eq_ValtodB = -12.5
        If ltmpValue = 134855875 Then Eq_ValtodB = -12
        If ltmpValue = 142846588 Then Eq_ValtodB = -11.5
        If ltmpValue = 151310781 Then Eq_ValtodB = -11
        If ltmpValue = 160276508 Then Eq_ValtodB = -10.5
        If ltmpValue = 169773489 Then Eq_ValtodB = -10
        If ltmpValue = 179833200 Then Eq_ValtodB = -9.5
        If ltmpValue = 190488987 Then Eq_ValtodB = -9
        If ltmpValue = 201776170 Then Eq_ValtodB = -8.5
        If ltmpValue = 213732159 Then Eq_ValtodB = -8
        If ltmpValue = 226395586 Then Eq_ValtodB = -7.5
        If ltmpValue = 239811427 Then Eq_ValtodB = -7
        If ltmpValue = 254021147 Then Eq_ValtodB = -6.5
        If ltmpValue = 269072847 Then Eq_ValtodB = -6
        If ltmpValue = 285016415 Then Eq_ValtodB = -5.5
        If ltmpValue = 301904700 Then Eq_ValtodB = -5
        If ltmpValue = 319793678 Then Eq_ValtodB = -4.5
        If ltmpValue = 338742644 Then Eq_ValtodB = -4
        If ltmpValue = 358814408 Then Eq_ValtodB = -3.5
        If ltmpValue = 380075498 Then Eq_ValtodB = -3
        If ltmpValue = 402596388 Then Eq_ValtodB = -2.5
        If ltmpValue = 426451723 Then Eq_ValtodB = -2
        If ltmpValue = 451720577 Then Eq_ValtodB = -1.5
        If ltmpValue = 478486703 Then Eq_ValtodB = -1
        If ltmpValue = 506838823 Then Eq_ValtodB = -0.5
        If ltmpValue = 536870912 Then Eq_ValtodB = 0
        If ltmpValue = 568682513 Then Eq_ValtodB = 0.5
        If ltmpValue = 602379070 Then Eq_ValtodB = 1
        If ltmpValue = 638072274 Then Eq_ValtodB = 1.5
        If ltmpValue = 675880433 Then Eq_ValtodB = 2
        If ltmpValue = 715928867 Then Eq_ValtodB = 2.5
        If ltmpValue = 758350319 Then Eq_ValtodB = 3
        If ltmpValue = 803285401 Then Eq_ValtodB = 3.5
        If ltmpValue = 850883053 Then Eq_ValtodB = 4
        If ltmpValue = 901301044 Then Eq_ValtodB = 4.5
        If ltmpValue = 954706488 Then Eq_ValtodB = 5
        If ltmpValue = 1011276404 Then Eq_ValtodB = 5.5
        If ltmpValue = 1071198298 Then Eq_ValtodB = 6
        If ltmpValue = 1134670788 Then Eq_ValtodB = 6.5
        If ltmpValue = 1201904259 Then Eq_ValtodB = 7
        If ltmpValue = 1273121564 Then Eq_ValtodB = 7.5
        If ltmpValue = 1348558759 Then Eq_ValtodB = 8
        If ltmpValue = 1428465889 Then Eq_ValtodB = 8.5
        If ltmpValue = 1513107814 Then Eq_ValtodB = 9
        If ltmpValue = 1602765089 Then Eq_ValtodB = 9.5
        If ltmpValue = 1697734891 Then Eq_ValtodB = 10
        If ltmpValue = 1798332008 Then Eq_ValtodB = 10.5
        If ltmpValue = 1904889878 Then Eq_ValtodB = 11
        If ltmpValue = 2017761700 Then Eq_ValtodB = 11.5
        ' The +12 dB end. 2137321597 is about 536870912 × 3.981, since 20 × log10(3.981) ≈ 12, and
        ' it sits about 10.2 million below Integer.MaxValue.
        If ltmpValue = 2137321597 Then Eq_ValtodB = 12
    End Function

    ''' <summary>
    ''' Only exact multiples of 0.5 from -18 to 12 match a Case, and any other input returns 0. At
    ''' the same dB these values differ in the low digits from GainControlValues: -18 is 67588043
    ''' here and 67588289 there. A raw value taken from one table is therefore not found by lookups
    ''' on the other.
    ''' </summary>
    Public Function Eq_dBtoVal(ByVal ltmpValue As Double) As Long
        ' Each Case is an exact Double comparison, taken in order. Halves are exact in binary, so
        ' a value built by adding 0.5 steps still matches. A value such as 0.25 or 0.4999 passes
        ' every Case, and the Long result keeps its default 0.
        Select Case ltmpValue
            Case -18
                Eq_dBtoVal = 67588043
            Case -17.5
                Eq_dBtoVal = 71592886
            Case -17
                Eq_dBtoVal = 75835031
            Case -16.5
                Eq_dBtoVal = 80328540
            Case -16
                Eq_dBtoVal = 85088305
            Case -15.5
                Eq_dBtoVal = 90130104
            Case -15
                Eq_dBtoVal = 95470648
            Case -14.5
                Eq_dBtoVal = 101127640
            Case -14
                Eq_dBtoVal = 107119829
            Case -13.5
                Eq_dBtoVal = 113467078
            Case -13
                Eq_dBtoVal = 120190425
            Case -12.5
                Eq_dBtoVal = 127312156
            Case -12
                Eq_dBtoVal = 134855875
            Case -11.5
                Eq_dBtoVal = 142846588
            Case -11
                Eq_dBtoVal = 151310781
            Case -10.5
                Eq_dBtoVal = 160276508
            Case -10
                Eq_dBtoVal = 169773489
            Case -9.5
                Eq_dBtoVal = 179833200
            Case -9
                Eq_dBtoVal = 190488987
            Case -8.5
                Eq_dBtoVal = 201776170
            Case -8
                Eq_dBtoVal = 213732159
            Case -7.5
                Eq_dBtoVal = 226395586
            Case -7
                Eq_dBtoVal = 239811427
            Case -6.5
                Eq_dBtoVal = 254021147
            Case -6
                Eq_dBtoVal = 269072847
            Case -5.5
                Eq_dBtoVal = 285016415
            Case -5
                Eq_dBtoVal = 301904700
            Case -4.5
                Eq_dBtoVal = 319793678
            Case -4
                Eq_dBtoVal = 338742644
            Case -3.5
                Eq_dBtoVal = 358814408
            Case -3
                Eq_dBtoVal = 380075498
            Case -2.5
                Eq_dBtoVal = 402596388
            Case -2
                Eq_dBtoVal = 426451723
            Case -1.5
                Eq_dBtoVal = 451720577
            Case -1
                Eq_dBtoVal = 478486703
            Case -0.5
                Eq_dBtoVal = 506838823
            Case 0
                ' Row 53 of GainControlValues holds this same 536870912. At 0 dB the two tables
                ' therefore agree, even though their other rows differ in the low digits.
                Eq_dBtoVal = 536870912
            Case 0.5
                Eq_dBtoVal = 568682513
            Case 1
                Eq_dBtoVal = 602379070
            Case 1.5
                Eq_dBtoVal = 638072274
            Case 2
                Eq_dBtoVal = 675880433
            Case 2.5
                Eq_dBtoVal = 715928867
            Case 3
                Eq_dBtoVal = 758350319
            Case 3.5
                Eq_dBtoVal = 803285401
            Case 4
                Eq_dBtoVal = 850883053
            Case 4.5
                Eq_dBtoVal = 901301044
            Case 5
                Eq_dBtoVal = 954706488
            Case 5.5
                Eq_dBtoVal = 1011276404
            Case 6
                Eq_dBtoVal = 1071198298
            Case 6.5
                Eq_dBtoVal = 1134670788
            Case 7
                Eq_dBtoVal = 1201904259
            Case 7.5
                Eq_dBtoVal = 1273121564
            Case 8
                Eq_dBtoVal = 1348558759
            Case 8.5
                Eq_dBtoVal = 1428465889
            Case 9
                Eq_dBtoVal = 1513107814
            Case 9.5
                Eq_dBtoVal = 1602765089
            Case 10
                Eq_dBtoVal = 1697734891
            Case 10.5
                Eq_dBtoVal = 1798332008
            Case 11
                Eq_dBtoVal = 1904889878
            Case 11.5
                Eq_dBtoVal = 2017761700
            Case 12
                ' The largest value returned. It is a Long here but would also fit in an Integer.
                Eq_dBtoVal = 2137321597
        End Select
    End Function

    ''' <summary>
    ''' Loads 42 settings into the public fields, one line each, then rebuilds the exception arrays.
    ''' Read failures do not reach the caller. A missing file is rebuilt and read again from the
    ''' top, and any other failure gives only the setting being read its default before reading goes
    ''' on.
    ''' </summary>
    Public Sub GetConfig()
100:
        Dim intFile As Integer = FreeFile()
        ' The handler is armed after FreeFile, so a failure there is not caught. Resume 100 jumps
        ' back above the Dim, so this line runs again and the second attempt has the same handler.
        On Error GoTo 200
        ' Starts at 0. If FileOpen fails with any error other than 53, no Case matches 0. Resume
        ' Next then carries on into the reads, each of which raises on the unopened file number
        ' and loads its default, so every setting ends at its default.
        Dim intConfigLine As Integer
        ' Settings are read by position, not by key, so this order must match PutConfig line for
        ' line.
        FileOpen(intFile, Application.StartupPath & "\GalmeVan.ini", OpenMode.Input, OpenAccess.Read)
        ' intConfigLine is set before every read so the handler at 200 knows which setting failed.
        ' A new setting needs its own number here, a matching Case in the handler, and a PrintLine
        ' in the same position in PutConfig.
        intConfigLine = 1
        ' String settings never fail conversion, so a blank line loads as an empty string rather
        ' than the default. The defaults for string settings apply only when the file ends before
        ' their line.
        strStartingIP = LineInput(intFile)
        intConfigLine = 2
        strEndingIP = LineInput(intFile)
        intConfigLine = 3
        strExceptionIPs = LineInput(intFile)
        intConfigLine = 4
        strStartingIP2 = LineInput(intFile)
        intConfigLine = 5
        strEndingIP2 = LineInput(intFile)
        intConfigLine = 6
        strExceptionIPs2 = LineInput(intFile)
        intConfigLine = 7
        strPassword1 = LineInput(intFile)
        intConfigLine = 8
        strPassword2 = LineInput(intFile)
        intConfigLine = 9
        ' Booleans and integers are converted implicitly from the line text. The True/False text
        ' that PrintLine writes converts back here. Anything else raises a conversion error, and
        ' the handler gives the setting its default.
        booTimerMode = LineInput(intFile)
        intConfigLine = 10
        booSoftStart = LineInput(intFile)
        intConfigLine = 11
        booShowButtons = LineInput(intFile)
        intConfigLine = 12
        booShowPresets = LineInput(intFile)
        intConfigLine = 13
        booUseSecondIPRange = LineInput(intFile)
        intConfigLine = 14
        booEnableContactClosure = LineInput(intFile)
        intConfigLine = 15
        ' The text converts by value, so "3" loads 3 and "3.6" rounds to 4. A blank line raises a
        ' conversion error, and the handler sets the default.
        iCommPort = LineInput(intFile)
        intConfigLine = 16
        iBaudRate = LineInput(intFile)
        intConfigLine = 17
        iContactInterval = LineInput(intFile)
        intConfigLine = 18
        booLoadProfileOnPowerUp = LineInput(intFile)
        intConfigLine = 19
        booShowSchedule = LineInput(intFile)
        intConfigLine = 20
        booShowNotes = LineInput(intFile)
        intConfigLine = 21
        booShowBundleNos = LineInput(intFile)
        intConfigLine = 22
        booShowFirmware = LineInput(intFile)
        intConfigLine = 23
        booBigList = LineInput(intFile)
        intConfigLine = 24
        booShowSoftStart = LineInput(intFile)
        intConfigLine = 25
        booUsePasswords = LineInput(intFile)
        intConfigLine = 26
        booShowIP = LineInput(intFile)
        intConfigLine = 27
        booShowModStatus = LineInput(intFile)
        intConfigLine = 28
        booShowLastMod = LineInput(intFile)
        intConfigLine = 29
        booEnableMonitorData = LineInput(intFile)
        intConfigLine = 30
        ' A string setting placed among Booleans. The reads do not check which field a line
        ' belongs to, so one line too many or too few before this point would shift every later
        ' setting by one.
        strRemoteDataPath = LineInput(intFile)
        intConfigLine = 31
        booEnableRemoteControl = LineInput(intFile)

        intConfigLine = 32
        sysMonitorInterval = LineInput(intFile)
        intConfigLine = 33
        sysCommandInterval = LineInput(intFile)
        intConfigLine = 34
        booShowDebug = LineInput(intFile)
        intConfigLine = 35
        booEQKeyRepeat = LineInput(intFile)
        intConfigLine = 36
        booShowNetErrors = LineInput(intFile)
        intConfigLine = 37
        booOrderByIP = LineInput(intFile)
        intConfigLine = 38
        booShowAE = LineInput(intFile)
        intConfigLine = 39
        booshowMuteButton = LineInput(intFile)
        intConfigLine = 40
        booVirtualZones = LineInput(intFile)
        intConfigLine = 41
        booShowVirtualSpeakerZones = LineInput(intFile)
        intConfigLine = 42
        ' The last setting. A file written before this setting existed ends one line early, so
        ' this read raises error 62 and the setting gets its default from Case 42.
        CCHardwareType = LineInput(intFile)
        ' Reached both after a full read and after the error-62 path has filled in the missing
        ' settings.
        FileClose(intFile)

        ' The exception lists are rebuilt from the strings just read. IPExceptionArray2 is built
        ' only when the second range is enabled, so it stays Nothing until then. booIsExceptedIP2
        ' must not be called before it has been built.
        BuildExceptionsArray()
        If booUseSecondIPRange = True Then BuildExceptionsArray2()
        ' Keeps a successful run from falling through into the handler below.
        Exit Sub
200:
        ' Error 53 is "file not found". After frmNetSetup.RebuildINIfile runs, Resume 100 starts
        ' the read again from the top with a new FreeFile number.
        If Err.Number = 53 Then 'missing file
            frmNetSetup.RebuildINIfile()
            Err.Clear()
            Resume 100
        End If
        ' Error 62 is "input past end of file", raised when the file ends before a setting is
        ' read. The Case below sets a default for that setting only. Resume Next then carries on
        ' to the next read, which fails the same way. So every missing trailing setting gets its
        ' default in turn, and FileClose still runs at the end. Any other error, such as a line
        ' whose text can't convert to Boolean or Integer, gives that setting its default too.
        If Err.Number <> 53 Then 'input past end of file (older ini file with less entries) or a line that does not convert
            ' The status bar shows the error text once for each missing line.
            frmMain.txtStatusBar.Text = Err.Description
            ' Refresh repaints the box at once. The handler keeps running, so the form would
            ' otherwise not redraw until control returns to the message loop.
            frmMain.txtStatusBar.Refresh()
            ' intConfigLine still holds the number of the read that failed. A file with 40 lines,
            ' for example, raises error 62 at 41 and again at 42, and each gets its own default.
            Select Case intConfigLine
                Case 1
                    ' These defaults are what a file with missing lines loads with. Changing one
                    ' changes behaviour only for settings absent from the file.
                    strStartingIP = "192.168.100.5"
                Case 2
                    strEndingIP = "192.168.100.5"
                Case 3
                    strExceptionIPs = ""
                Case 4
                    strStartingIP2 = "192.168.101.6"
                Case 5
                    strEndingIP2 = "192.168.101.6"
                Case 6
                    strExceptionIPs2 = ""
                Case 7
                    strPassword1 = "user"
                Case 8
                    strPassword2 = "admin"
                Case 9
                    booTimerMode = False
                Case 10
                    booSoftStart = False
                Case 11
                    booShowButtons = False
                Case 12
                    booShowPresets = False
                Case 13
                    booUseSecondIPRange = False
                Case 14
                    booEnableContactClosure = False
                Case 15
                    iCommPort = 1
                Case 16
                    iBaudRate = 115000
                Case 17
                    iContactInterval = 5
                Case 18
                    booLoadProfileOnPowerUp = False
                Case 19
                    booShowSchedule = False
                Case 20
                    ' Not every default is False. The Cases for settings 20, 26, 27, 35, 37 and 38
                    ' set True.
                    booShowNotes = True
                Case 21
                    booShowBundleNos = False
                Case 22
                    booShowFirmware = False
                Case 23
                    booBigList = False
                Case 24
                    booShowSoftStart = False
                Case 25
                    booUsePasswords = False
                Case 26
                    booShowIP = True
                Case 27
                    booShowModStatus = True
                Case 28
                    booShowLastMod = False
                Case 29
                    booEnableMonitorData = False
                Case 30
                    strRemoteDataPath = ".\SQLEXPRESS"
                Case 31
                    booEnableRemoteControl = False
                Case 32
                    sysMonitorInterval = 10
                Case 33
                    sysCommandInterval = 10
                Case 34
                    booShowDebug = False
                Case 35
                    booEQKeyRepeat = True
                Case 36
                    booShowNetErrors = False
                Case 37
                    booOrderByIP = True
                Case 38
                    booShowAE = True
                Case 39
                    booshowMuteButton = False
                Case 40
                    booVirtualZones = False
                Case 41
                    booShowVirtualSpeakerZones = False
                Case 42
                    CCHardwareType = "Superlogics"
            End Select
            Err.Clear()
            ' Continues with the next intConfigLine assignment, not the failed read.
            Resume Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the 42 settings in the order GetConfig reads them, then rebuilds the exception arrays
    ''' from the strings just saved. The values come from the public fields, so any edit must be
    ''' stored in them before this call.
    ''' </summary>
    Public Sub PutConfig()
        Dim intFile As Integer = FreeFile()

        ' booShowFirmware is cleared before saving. It is always stored as False and is also False
        ' in memory after every save.
        booShowFirmware = False

        ' OpenMode.Output replaces the whole file. There is no error handler here, so an I/O
        ' failure propagates to the caller. A file cut short loads next time with defaults for its
        ' missing lines through GetConfig's error-62 path.
        FileOpen(intFile, Application.StartupPath & "\GalmeVan.ini", OpenMode.Output, OpenAccess.Write)

        ' Write order must stay identical to the read order in GetConfig. New settings go at the
        ' end of both lists, so files written without them still load.
        PrintLine(intFile, strStartingIP)
        PrintLine(intFile, strEndingIP)
        PrintLine(intFile, strExceptionIPs)

        PrintLine(intFile, strStartingIP2)
        PrintLine(intFile, strEndingIP2)
        PrintLine(intFile, strExceptionIPs2)

        PrintLine(intFile, strPassword1)
        PrintLine(intFile, strPassword2)

        ' Booleans are written as text, which GetConfig converts back on the next load.
        PrintLine(intFile, booTimerMode)
        PrintLine(intFile, booSoftStart)
        PrintLine(intFile, booShowButtons)
        PrintLine(intFile, booShowPresets)
        PrintLine(intFile, booUseSecondIPRange)
        PrintLine(intFile, booEnableContactClosure)
        PrintLine(intFile, iCommPort)
        PrintLine(intFile, iBaudRate)
        PrintLine(intFile, iContactInterval)
        PrintLine(intFile, booLoadProfileOnPowerUp)
        PrintLine(intFile, booShowSchedule)
        PrintLine(intFile, booShowNotes)
        PrintLine(intFile, booShowBundleNos)
        PrintLine(intFile, booShowFirmware)
        PrintLine(intFile, booBigList)
        PrintLine(intFile, booShowSoftStart)
        PrintLine(intFile, booUsePasswords)
        PrintLine(intFile, booShowIP)
        PrintLine(intFile, booShowModStatus)
        PrintLine(intFile, booShowLastMod)
        PrintLine(intFile, booEnableMonitorData)
        ' Only its position tells GetConfig that this line is a string. Moved among the Boolean
        ' lines, it would make those reads fail conversion and load defaults.
        PrintLine(intFile, strRemoteDataPath)
        PrintLine(intFile, booEnableRemoteControl)
        PrintLine(intFile, sysMonitorInterval)
        PrintLine(intFile, sysCommandInterval)
        PrintLine(intFile, booShowDebug)
        PrintLine(intFile, booEQKeyRepeat)
        PrintLine(intFile, booShowNetErrors)
        PrintLine(intFile, booOrderByIP)
        PrintLine(intFile, booShowAE)
        PrintLine(intFile, booshowMuteButton)
        PrintLine(intFile, booVirtualZones)
        PrintLine(intFile, booShowVirtualSpeakerZones)
        ' The last of the 42 lines. A new setting goes after it here, after the CCHardwareType
        ' read in GetConfig, and gets a new Case in the handler.
        PrintLine(intFile, CCHardwareType)
        ' The file is closed before the rebuild, so it is already released if the rebuild raises.
        FileClose(intFile)

        ' Rebuilt after saving so edited exception lists take effect without reloading the file.
        BuildExceptionsArray()
        If booUseSecondIPRange = True Then BuildExceptionsArray2()
    End Sub

    ''' <summary>
    ''' Turns strExceptionIPs, a comma-separated list, into IPExceptionArray. Entries start at index
    ''' 1, and index 0 is never filled. An empty list leaves a one-element array holding only that
    ''' unfilled index 0.
    ''' </summary>
    Public Sub BuildExceptionsArray()
        ' Holds the comma-split pieces. Each piece is either copied as one entry or expanded into
        ' one entry per number.
        Dim strArray() As String
        ' Local, so it starts at 0 on every call. It is both the count of entries and the index of
        ' the last one written.
        Dim tCount As Integer
        Dim tidx As Integer
        Dim tii As Integer
        Dim llimit As Integer
        Dim tNumStart As Integer
        Dim tNumStop As Integer
        Dim strDashPOS As Integer

        ' Len returns 0 for Nothing as well as for "", so an unset string also takes this path.
        If Len(strExceptionIPs) = 0 Then
            ' ReDim without Preserve drops every earlier entry and leaves one Nothing element, so
            ' booIsExceptedIP still has index 0 to loop over.
            ReDim IPExceptionArray(0)
            Exit Sub
        End If
        ' Split keeps the spaces around each entry, so "a, b" yields " b" with a leading space.
        ' Single entries are stored trimmed.
        strArray = Split(strExceptionIPs, ",", -1, CompareMethod.Text)
        llimit = UBound(strArray)
        For tidx = 0 To llimit
            ' An entry containing a dash is a numeric range. Val reads the leading number,
            ' skipping spaces, and stops at the dash. Mid takes the text after it, so "20-25"
            ' gives 20 and 25.
            If InStr(1, strArray(tidx), "-", CompareMethod.Text) > 0 Then
                strDashPOS = InStr(1, strArray(tidx), "-", CompareMethod.Text)
                ' Val stops at the first character that cannot continue a number, and its Double
                ' result is rounded into Integer. An entry starting with a dash, such as "-5",
                ' reads as start -5 and stop 5 and adds the 11 numbers "-5" to "5".
                tNumStart = Val(strArray(tidx))
                ' If the dash is the last character, Mid returns "" and Val gives 0. So "7-" has a
                ' stop of 0 and adds nothing, while "0-" adds "0".
                tNumStop = Val(Mid(strArray(tidx), strDashPOS + 1))
                ' A reversed range such as "25-20" adds nothing.
                If tNumStop >= tNumStart Then
                    ' Each number costs one ReDim Preserve, which copies the array. A wide range
                    ' such as "1-5000" therefore makes 5000 copies and grows the list by 5000
                    ' entries.
                    For tii = tNumStart To tNumStop
                        tCount += 1
                        ' tCount restarts at 0 on every call. The first ReDim Preserve cuts any
                        ' earlier, longer array down before it is refilled.
                        ReDim Preserve IPExceptionArray(tCount)
                        ' Each number in the range is stored as its own string: "20-22" adds "20",
                        ' "21" and "22". These are bare numbers, not whole addresses.
                        IPExceptionArray(tCount) = tii
                    Next
                End If
            Else
                ' A non-range entry is stored as its full text, without the spaces around it.
                tCount += 1
                ReDim Preserve IPExceptionArray(tCount)
                ' Trim removes spaces only, so a tab beside an entry stays in the stored text and
                ' must be matched exactly.
                IPExceptionArray(tCount) = Trim(strArray(tidx))
            End If

        Next
    End Sub


    ''' <summary>
    ''' Same rules as BuildExceptionsArray, applied to strExceptionIPs2 and IPExceptionArray2.
    ''' </summary>
    Public Sub BuildExceptionsArray2()
        Dim strArray() As String
        Dim tCount As Integer
        Dim tidx As Integer
        Dim tii As Integer
        Dim llimit As Integer
        Dim tNumStart As Integer
        Dim tNumStop As Integer
        Dim strDashPOS As Integer
        ' An empty or Nothing second list resets the array to one Nothing element, as the first
        ' builder does.
        If Len(strExceptionIPs2) = 0 Then
            ReDim IPExceptionArray2(0)
            Exit Sub
        End If
        ' The same comma split as the first builder. The two builders share no state, so each list
        ' is parsed on its own.
        strArray = Split(strExceptionIPs2, ",", -1, CompareMethod.Text)
        llimit = UBound(strArray)
        For tidx = 0 To llimit
            If InStr(1, strArray(tidx), "-", CompareMethod.Text) > 0 Then
                strDashPOS = InStr(1, strArray(tidx), "-", CompareMethod.Text)
                tNumStart = Val(strArray(tidx))
                tNumStop = Val(Mid(strArray(tidx), strDashPOS + 1))
                If tNumStop >= tNumStart Then
                    For tii = tNumStart To tNumStop
                        ' tCount is this method's own local, counting from 0 again, so
                        ' IPExceptionArray2 is cut down and refilled independently of
                        ' IPExceptionArray.
                        tCount += 1
                        ReDim Preserve IPExceptionArray2(tCount)
                        IPExceptionArray2(tCount) = tii
                    Next
                End If
            Else
                tCount += 1
                ReDim Preserve IPExceptionArray2(tCount)
                IPExceptionArray2(tCount) = Trim(strArray(tidx))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Exact, untrimmed string comparison against every entry, including index 0. Returns True on
    ''' the first match and False otherwise. UBound raises if IPExceptionArray2 is Nothing, so
    ''' BuildExceptionsArray2 must have run first.
    ''' </summary>
    Public Function booIsExceptedIP2(ByVal tIP As String) As Boolean
        Dim tidx As Integer
        ' The loop starts at index 0, which the builders never fill. VB's = treats Nothing and ""
        ' as equal strings, so an empty tIP matches that slot and returns True.
        For tidx = 0 To UBound(IPExceptionArray2)
            ' A range entry stores bare numbers. For "20-22" only the strings "20", "21" and "22"
            ' match, so tIP must be passed in that same form for a range to apply.
            If tIP = IPExceptionArray2(tidx) Then
                Return True
            End If
            ' Assigned on each pass that finds no match. A Boolean result already starts False, so
            ' the answer is the same when the loop ends without a match.
            booIsExceptedIP2 = False
        Next
    End Function
    ''' <summary>
    ''' Same as booIsExceptedIP2, over IPExceptionArray. GetConfig and PutConfig always build this
    ''' array, so it is set once either has run.
    ''' </summary>
    Public Function booIsExceptedIP(ByVal tIP As String) As Boolean
        ' The same index-0 rule as booIsExceptedIP2 applies. After an empty list is built, only an
        ' empty or Nothing tIP returns True.
        Dim tidx As Integer
        For tidx = 0 To UBound(IPExceptionArray)
            ' The first match returns and later entries are not examined, so duplicate entries in
            ' the list change nothing.
            If tIP = IPExceptionArray(tidx) Then
                Return True
            End If
            booIsExceptedIP = False
        Next
    End Function
    ''' <summary>
    ''' Rows 1 to 77 hold the raw value in column 1 and dB in column 2. Rows 1-8 step 10 dB from
    ''' -100 to -30. Rows 9-13 step 2 dB from -28 to -20. Rows 14-77 step 0.5 dB from -19.5 to +12.
    ''' Row 53 is 0 dB at 536870912, and row 1 is 0 for -100. The same raw values, row for row,
    ''' appear in SpeakerLevelValues and OutPutValuesToDecibels, so a change here must be made in
    ''' all three.
    ''' </summary>
    Public Sub FillGainControlValues()
        ' Row 1 is 0 for -100 dB. Row 0 and column 3 are never set here, so GainControlValues(0,
        ' x) and GainControlValues(n, 3) keep the Double default 0.
        GainControlValues(1, 1) = 0
        GainControlValues(1, 2) = -100
        GainControlValues(2, 1) = 17179
        GainControlValues(2, 2) = -90
        GainControlValues(3, 1) = 53687
        GainControlValues(3, 2) = -80
        GainControlValues(4, 1) = 169651
        GainControlValues(4, 2) = -70
        GainControlValues(5, 1) = 536870
        GainControlValues(5, 2) = -60
        GainControlValues(6, 1) = 1697585
        GainControlValues(6, 2) = -50
        GainControlValues(7, 1) = 5368709
        GainControlValues(7, 2) = -40
        GainControlValues(8, 1) = 16977468
        GainControlValues(8, 2) = -30
        GainControlValues(9, 1) = 21373367
        GainControlValues(9, 2) = -28
        GainControlValues(10, 1) = 26907433
        GainControlValues(10, 2) = -26
        GainControlValues(11, 1) = 33874407
        GainControlValues(11, 2) = -24
        GainControlValues(12, 1) = 42645267
        GainControlValues(12, 2) = -22
        ' At -20 dB, 53687091 is about one tenth of row 53's 536870912, since 20 × log10(0.1) =
        ' -20.
        GainControlValues(13, 1) = 53687091
        GainControlValues(13, 2) = -20
        ' From here on each row is 0.5 dB above the last, so row n holds -19.5 + (n - 14) × 0.5
        ' dB. Row 53 gives -19.5 + 39 × 0.5 = 0.
        GainControlValues(14, 1) = 56868051
        GainControlValues(14, 2) = -19.5
        GainControlValues(15, 1) = 60237990
        GainControlValues(15, 2) = -19
        GainControlValues(16, 1) = 63807107
        GainControlValues(16, 2) = -18.5
        GainControlValues(17, 1) = 67588289
        GainControlValues(17, 2) = -18
        GainControlValues(18, 1) = 71592809
        GainControlValues(18, 2) = -17.5
        GainControlValues(19, 1) = 75835163
        GainControlValues(19, 2) = -17
        GainControlValues(20, 1) = 80328773
        GainControlValues(20, 2) = -16.5
        GainControlValues(21, 1) = 85088133
        GainControlValues(21, 2) = -16
        GainControlValues(22, 1) = 90129888
        GainControlValues(22, 2) = -15.5
        GainControlValues(23, 1) = 95470680
        GainControlValues(23, 2) = -15
        GainControlValues(24, 1) = 101127689
        GainControlValues(24, 2) = -14.5
        GainControlValues(25, 1) = 107119705
        GainControlValues(25, 2) = -14
        GainControlValues(26, 1) = 113467130
        GainControlValues(26, 2) = -13.5
        GainControlValues(27, 1) = 120190364
        GainControlValues(27, 2) = -13
        GainControlValues(28, 1) = 127311957
        GainControlValues(28, 2) = -12.5
        GainControlValues(29, 1) = 134856067
        GainControlValues(29, 2) = -12
        GainControlValues(30, 1) = 142846854
        GainControlValues(30, 2) = -11.5
        GainControlValues(31, 1) = 151310624
        GainControlValues(31, 2) = -11
        GainControlValues(32, 1) = 160276368
        GainControlValues(32, 2) = -10.5
        GainControlValues(33, 1) = 169773614
        GainControlValues(33, 2) = -10
        GainControlValues(34, 1) = 179832965
        GainControlValues(34, 2) = -9.5
        GainControlValues(35, 1) = 190488778
        GainControlValues(35, 2) = -9
        GainControlValues(36, 1) = 201775952
        GainControlValues(36, 2) = -8.5
        GainControlValues(37, 1) = 213732068
        GainControlValues(37, 2) = -8
        GainControlValues(38, 1) = 226396852
        GainControlValues(38, 2) = -7.5
        GainControlValues(39, 1) = 239811646
        GainControlValues(39, 2) = -7
        GainControlValues(40, 1) = 254021008
        GainControlValues(40, 2) = -6.5
        GainControlValues(41, 1) = 269072721
        GainControlValues(41, 2) = -6
        GainControlValues(42, 1) = 285016177
        GainControlValues(42, 2) = -5.5
        GainControlValues(43, 1) = 301904525
        GainControlValues(43, 2) = -5
        GainControlValues(44, 1) = 319793601
        GainControlValues(44, 2) = -4.5
        GainControlValues(45, 1) = 338742460
        GainControlValues(45, 2) = -4
        GainControlValues(46, 1) = 358814452
        GainControlValues(46, 2) = -3.5
        GainControlValues(47, 1) = 380075614
        GainControlValues(47, 2) = -3
        GainControlValues(48, 1) = 402596275
        GainControlValues(48, 2) = -2.5
        GainControlValues(49, 1) = 426451597
        GainControlValues(49, 2) = -2
        GainControlValues(50, 1) = 451720501
        GainControlValues(50, 2) = -1.5
        GainControlValues(51, 1) = 478486737
        GainControlValues(51, 2) = -1
        GainControlValues(52, 1) = 506838890
        GainControlValues(52, 2) = -0.5
        GainControlValues(53, 1) = 536870912
        GainControlValues(53, 2) = 0
        GainControlValues(54, 1) = 568682661
        GainControlValues(54, 2) = 0.5
        GainControlValues(55, 1) = 602378826
        GainControlValues(55, 2) = 1
        GainControlValues(56, 1) = 638072152
        GainControlValues(56, 2) = 1.5
        GainControlValues(57, 1) = 675880212
        GainControlValues(57, 2) = 2
        GainControlValues(58, 1) = 715928635
        GainControlValues(58, 2) = 2.5
        GainControlValues(59, 1) = 758350564
        GainControlValues(59, 2) = 3
        GainControlValues(60, 1) = 803285585
        GainControlValues(60, 2) = 3.5
        GainControlValues(61, 1) = 850882950
        GainControlValues(61, 2) = 4
        GainControlValues(62, 1) = 901301034
        GainControlValues(62, 2) = 4.5
        GainControlValues(63, 1) = 954706268
        GainControlValues(63, 2) = 5
        GainControlValues(64, 1) = 1011276356
        GainControlValues(64, 2) = 5.5
        GainControlValues(65, 1) = 1071198129
        GainControlValues(65, 2) = 6
        GainControlValues(66, 1) = 1134670766
        GainControlValues(66, 2) = 6.5
        GainControlValues(67, 1) = 1201904184
        GainControlValues(67, 2) = 7
        GainControlValues(68, 1) = 1273121722
        GainControlValues(68, 2) = 7.5
        GainControlValues(69, 1) = 1348558527
        GainControlValues(69, 2) = 8
        GainControlValues(70, 1) = 1428465857
        GainControlValues(70, 2) = 8.5
        GainControlValues(71, 1) = 1513107851
        GainControlValues(71, 2) = 9
        GainControlValues(72, 1) = 1602765293
        GainControlValues(72, 2) = 9.5
        GainControlValues(73, 1) = 1697735073
        GainControlValues(73, 2) = 10
        GainControlValues(74, 1) = 1798331797
        GainControlValues(74, 2) = 10.5
        GainControlValues(75, 1) = 1904889936
        GainControlValues(75, 2) = 11
        GainControlValues(76, 1) = 2017761677
        GainControlValues(76, 2) = 11.5
        ' Row 77, +12 dB, the largest raw value. Clamping to 77 in the adjustment functions always
        ' ends on this row.
        GainControlValues(77, 1) = 2137321755
        GainControlValues(77, 2) = 12
    End Sub
    ''' <summary>
    ''' Linear scale: index n holds -20 + (n - 1) × 0.5. Index 1 is -20 and index 77 is -20 + 76 ×
    ''' 0.5 = +18. It does not follow the stepped row layout of SpeakerLevelValues.
    ''' </summary>
    Public Sub FillSpeakerLevelChoices()
        Dim ltmp As Double
        ' Starts at -20 dB, unlike the stepped tables, which start at -100.
        ltmp = -20
        Dim lidx As Integer
        For lidx = 1 To 77
            SpeakerLevelChoices(lidx) = ltmp
            ' 0.5 is exact in binary, so 76 additions reach exactly +18 with no rounding drift.
            ltmp = ltmp + 0.5
        Next
    End Sub
    ''' <summary>
    ''' Column 1 only, with the same raw values as column 1 of GainControlValues. The array is
    ''' Integer. The largest entry, 2137321755, is just under Integer.MaxValue 2147483647, so a raw
    ''' value above +12 dB would overflow.
    ''' </summary>
    Public Sub FillSpeakerLevelValues()

        ' Only column 1 is written. Column 2, though declared, stays 0 in every row, and row 0 is
        ' never set. ReturnSpeakerAjustment reads column 1 only.
        SpeakerLevelValues(1, 1) = 0
        SpeakerLevelValues(2, 1) = 17179
        SpeakerLevelValues(3, 1) = 53687
        SpeakerLevelValues(4, 1) = 169651
        SpeakerLevelValues(5, 1) = 536870
        SpeakerLevelValues(6, 1) = 1697585
        SpeakerLevelValues(7, 1) = 5368709
        SpeakerLevelValues(8, 1) = 16977468
        SpeakerLevelValues(9, 1) = 21373367
        SpeakerLevelValues(10, 1) = 26907433
        SpeakerLevelValues(11, 1) = 33874407
        SpeakerLevelValues(12, 1) = 42645267
        SpeakerLevelValues(13, 1) = 53687091
        SpeakerLevelValues(14, 1) = 56868051
        SpeakerLevelValues(15, 1) = 60237990
        SpeakerLevelValues(16, 1) = 63807107
        SpeakerLevelValues(17, 1) = 67588289
        SpeakerLevelValues(18, 1) = 71592809
        SpeakerLevelValues(19, 1) = 75835163
        SpeakerLevelValues(20, 1) = 80328773
        SpeakerLevelValues(21, 1) = 85088133
        SpeakerLevelValues(22, 1) = 90129888
        SpeakerLevelValues(23, 1) = 95470680
        SpeakerLevelValues(24, 1) = 101127689
        SpeakerLevelValues(25, 1) = 107119705
        SpeakerLevelValues(26, 1) = 113467130
        SpeakerLevelValues(27, 1) = 120190364
        SpeakerLevelValues(28, 1) = 127311957
        SpeakerLevelValues(29, 1) = 134856067
        SpeakerLevelValues(30, 1) = 142846854
        SpeakerLevelValues(31, 1) = 151310624
        SpeakerLevelValues(32, 1) = 160276368
        SpeakerLevelValues(33, 1) = 169773614
        SpeakerLevelValues(34, 1) = 179832965
        SpeakerLevelValues(35, 1) = 190488778
        SpeakerLevelValues(36, 1) = 201775952
        SpeakerLevelValues(37, 1) = 213732068
        SpeakerLevelValues(38, 1) = 226396852
        SpeakerLevelValues(39, 1) = 239811646
        SpeakerLevelValues(40, 1) = 254021008
        SpeakerLevelValues(41, 1) = 269072721
        SpeakerLevelValues(42, 1) = 285016177
        SpeakerLevelValues(43, 1) = 301904525
        SpeakerLevelValues(44, 1) = 319793601
        SpeakerLevelValues(45, 1) = 338742460
        SpeakerLevelValues(46, 1) = 358814452
        SpeakerLevelValues(47, 1) = 380075614
        SpeakerLevelValues(48, 1) = 402596275
        SpeakerLevelValues(49, 1) = 426451597
        SpeakerLevelValues(50, 1) = 451720501
        SpeakerLevelValues(51, 1) = 478486737
        SpeakerLevelValues(52, 1) = 506838890
        SpeakerLevelValues(53, 1) = 536870912
        SpeakerLevelValues(54, 1) = 568682661
        SpeakerLevelValues(55, 1) = 602378826
        SpeakerLevelValues(56, 1) = 638072152
        SpeakerLevelValues(57, 1) = 675880212
        SpeakerLevelValues(58, 1) = 715928635
        SpeakerLevelValues(59, 1) = 758350564
        SpeakerLevelValues(60, 1) = 803285585
        SpeakerLevelValues(61, 1) = 850882950
        SpeakerLevelValues(62, 1) = 901301034
        SpeakerLevelValues(63, 1) = 954706268
        SpeakerLevelValues(64, 1) = 1011276356
        SpeakerLevelValues(65, 1) = 1071198129
        SpeakerLevelValues(66, 1) = 1134670766
        SpeakerLevelValues(67, 1) = 1201904184
        SpeakerLevelValues(68, 1) = 1273121722
        SpeakerLevelValues(69, 1) = 1348558527
        SpeakerLevelValues(70, 1) = 1428465857
        SpeakerLevelValues(71, 1) = 1513107851
        SpeakerLevelValues(72, 1) = 1602765293
        SpeakerLevelValues(73, 1) = 1697735073
        SpeakerLevelValues(74, 1) = 1798331797
        SpeakerLevelValues(75, 1) = 1904889936
        SpeakerLevelValues(76, 1) = 2017761677
        SpeakerLevelValues(77, 1) = 2137321755

    End Sub
    ''' <summary>
    ''' Same index layout as GainControlValues: 1-8 run from -100 to -30, 9-13 from -28 to -20, and
    ''' 14-77 from -19.5 to +12. Index n here names MaskinglevelValues(n). Str puts a leading space
    ''' before non-negative numbers (" 0", " .5"), so these strings do not match the labels from
    ''' GeneratorValToDecibels as text.
    ''' </summary>
    Public Sub FillMaskGenChoices()
        Dim ltmp As Double
        Dim lidx As Integer
        ltmp = -100
        ' Index 8 gets -100 + 7 × 10 = -30. ltmp ends the loop at -20 but is reset before the next
        ' loop.
        For lidx = 1 To 8
            GlobalChangeChoices(lidx) = Str(ltmp)
            ltmp = ltmp + 10
        Next
        ltmp = -28
        ' Index 13 gets -28 + 4 × 2 = -20, the same dB as row 13 of GainControlValues and
        ' MaskinglevelValues.
        For lidx = 9 To 13
            GlobalChangeChoices(lidx) = Str(ltmp)
            ltmp = ltmp + 2
        Next
        ' Index 53 is -19.5 + 39 × 0.5 = 0 dB.
        ltmp = -19.5
        For lidx = 14 To 77
            GlobalChangeChoices(lidx) = Str(ltmp)
            ltmp = ltmp + 0.5
        Next

    End Sub
    ''' <summary>
    ''' Index 53, 0 dB, is 9490626. Each 0.5 dB step is a factor of about 1.0593: 9490626 × 1.0593 ≈
    ''' 10052981 at index 54. Only indexes 1-77 are filled, though the array runs to 100.
    ''' </summary>
    Public Sub FillMaskGenLevelValues()
        ' Row 1 is 94, not 0 as in GainControlValues and InputLevelValues. No filled masking row
        ' holds 0; only the unset row 0 does.
        MaskinglevelValues(1) = 94
        MaskinglevelValues(2) = 300
        MaskinglevelValues(3) = 949
        MaskinglevelValues(4) = 3001
        MaskinglevelValues(5) = 9490
        MaskinglevelValues(6) = 30011
        MaskinglevelValues(7) = 94906
        MaskinglevelValues(8) = 300119
        MaskinglevelValues(9) = 377828
        MaskinglevelValues(10) = 475658
        MaskinglevelValues(11) = 598818
        MaskinglevelValues(12) = 753867
        ' Row 13, -20 dB. 949062 is about one tenth of row 53's 9490626, the same ratio as in
        ' GainControlValues.
        MaskinglevelValues(13) = 949062
        MaskinglevelValues(14) = 1005298
        MaskinglevelValues(15) = 1064865
        MaskinglevelValues(16) = 1127963
        MaskinglevelValues(17) = 1194799
        MaskinglevelValues(18) = 1265595
        MaskinglevelValues(19) = 1340586
        MaskinglevelValues(20) = 1420021
        MaskinglevelValues(21) = 1504162
        MaskinglevelValues(22) = 1593290
        MaskinglevelValues(23) = 1687698
        MaskinglevelValues(24) = 1787700
        MaskinglevelValues(25) = 1893628
        MaskinglevelValues(26) = 2005833
        MaskinglevelValues(27) = 2124686
        MaskinglevelValues(28) = 2250582
        MaskinglevelValues(29) = 2383937
        MaskinglevelValues(30) = 2525194
        MaskinglevelValues(31) = 2674821
        MaskinglevelValues(32) = 2833315
        MaskinglevelValues(33) = 3001199
        MaskinglevelValues(34) = 3179031
        MaskinglevelValues(35) = 3367401
        MaskinglevelValues(36) = 3566932
        MaskinglevelValues(37) = 3778286
        MaskinglevelValues(38) = 4002164
        MaskinglevelValues(39) = 4239307
        MaskinglevelValues(40) = 4490501
        MaskinglevelValues(41) = 4756580
        MaskinglevelValues(42) = 5038425
        MaskinglevelValues(43) = 5336971
        MaskinglevelValues(44) = 5653206
        MaskinglevelValues(45) = 5988180
        MaskinglevelValues(46) = 6343002
        MaskinglevelValues(47) = 6718849
        MaskinglevelValues(48) = 7116965
        MaskinglevelValues(49) = 7538672
        MaskinglevelValues(50) = 7985367
        MaskinglevelValues(51) = 8458529
        MaskinglevelValues(52) = 8959729
        MaskinglevelValues(53) = 9490626
        MaskinglevelValues(54) = 10052981
        MaskinglevelValues(55) = 10648658
        MaskinglevelValues(56) = 11279630
        MaskinglevelValues(57) = 11947990
        MaskinglevelValues(58) = 12655953
        MaskinglevelValues(59) = 13405866
        MaskinglevelValues(60) = 14200213
        MaskinglevelValues(61) = 15041629
        MaskinglevelValues(62) = 15932901
        MaskinglevelValues(63) = 16876985
        MaskinglevelValues(64) = 17877009
        MaskinglevelValues(65) = 18936289
        MaskinglevelValues(66) = 20058335
        MaskinglevelValues(67) = 21246866
        MaskinglevelValues(68) = 22505822
        MaskinglevelValues(69) = 23839375
        MaskinglevelValues(70) = 25251947
        MaskinglevelValues(71) = 26748219
        MaskinglevelValues(72) = 28333151
        MaskinglevelValues(73) = 30011996
        MaskinglevelValues(74) = 31790318
        MaskinglevelValues(75) = 33674013
        MaskinglevelValues(76) = 35669324
        ' Row 77, +12 dB. Rows 78 to 100 stay 0, and nothing in this module reads them.
        MaskinglevelValues(77) = 37782864


    End Sub
    ''' <summary>
    ''' 73 entries with the same layout as the first 73 rows of the masking and gain tables, ending
    ''' at +10 dB instead of +12. Half steps have no leading zero (".5", "-.5").
    ''' </summary>
    Public Sub FillInputlevelChoices()
        ' Written as literals, not through Str, so unlike GlobalChangeChoices no label here has a
        ' leading space.
        ZoneChangeChoices(1) = "-100"
        ZoneChangeChoices(2) = "-90"
        ZoneChangeChoices(3) = "-80"
        ZoneChangeChoices(4) = "-70"
        ZoneChangeChoices(5) = "-60"
        ZoneChangeChoices(6) = "-50"
        ZoneChangeChoices(7) = "-40"
        ZoneChangeChoices(8) = "-30"
        ZoneChangeChoices(9) = "-28"
        ZoneChangeChoices(10) = "-26"
        ZoneChangeChoices(11) = "-24"
        ZoneChangeChoices(12) = "-22"
        ZoneChangeChoices(13) = "-20"
        ZoneChangeChoices(14) = "-19.5"
        ZoneChangeChoices(15) = "-19"
        ZoneChangeChoices(16) = "-18.5"
        ZoneChangeChoices(17) = "-18"
        ZoneChangeChoices(18) = "-17.5"
        ZoneChangeChoices(19) = "-17"
        ZoneChangeChoices(20) = "-16.5"
        ZoneChangeChoices(21) = "-16"
        ZoneChangeChoices(22) = "-15.5"
        ZoneChangeChoices(23) = "-15"
        ZoneChangeChoices(24) = "-14.5"
        ZoneChangeChoices(25) = "-14"
        ZoneChangeChoices(26) = "-13.5"
        ZoneChangeChoices(27) = "-13"
        ZoneChangeChoices(28) = "-12.5"
        ZoneChangeChoices(29) = "-12"
        ZoneChangeChoices(30) = "-11.5"
        ZoneChangeChoices(31) = "-11"
        ZoneChangeChoices(32) = "-10.5"
        ZoneChangeChoices(33) = "-10"
        ZoneChangeChoices(34) = "-9.5"
        ZoneChangeChoices(35) = "-9"
        ZoneChangeChoices(36) = "-8.5"
        ZoneChangeChoices(37) = "-8"
        ZoneChangeChoices(38) = "-7.5"
        ZoneChangeChoices(39) = "-7"
        ZoneChangeChoices(40) = "-6.5"
        ZoneChangeChoices(41) = "-6"
        ZoneChangeChoices(42) = "-5.5"
        ZoneChangeChoices(43) = "-5"
        ZoneChangeChoices(44) = "-4.5"
        ZoneChangeChoices(45) = "-4"
        ZoneChangeChoices(46) = "-3.5"
        ZoneChangeChoices(47) = "-3"
        ZoneChangeChoices(48) = "-2.5"
        ZoneChangeChoices(49) = "-2"
        ZoneChangeChoices(50) = "-1.5"
        ZoneChangeChoices(51) = "-1"
        ZoneChangeChoices(52) = "-.5"
        ' Index 53 is 0 dB, the same row that holds the 0 dB value in InputLevelValues.
        ZoneChangeChoices(53) = "0"
        ZoneChangeChoices(54) = ".5"
        ZoneChangeChoices(55) = "1"
        ZoneChangeChoices(56) = "1.5"
        ZoneChangeChoices(57) = "2"
        ZoneChangeChoices(58) = "2.5"
        ZoneChangeChoices(59) = "3"
        ZoneChangeChoices(60) = "3.5"
        ZoneChangeChoices(61) = "4"
        ZoneChangeChoices(62) = "4.5"
        ZoneChangeChoices(63) = "5"
        ZoneChangeChoices(64) = "5.5"
        ZoneChangeChoices(65) = "6"
        ZoneChangeChoices(66) = "6.5"
        ZoneChangeChoices(67) = "7"
        ZoneChangeChoices(68) = "7.5"
        ZoneChangeChoices(69) = "8"
        ZoneChangeChoices(70) = "8.5"
        ZoneChangeChoices(71) = "9"
        ZoneChangeChoices(72) = "9.5"
        ' Index 73, +10 dB, the last choice. ReturnInputLevelAdjustment clamps to this row.
        ZoneChangeChoices(73) = "10"
    End Sub
    ''' <summary>
    ''' Index 1 is 0 for -100 and index 53 is 0 dB at 134217728. Index 73 is +10 dB at 424432963,
    ''' about 134217728 × 3.162. The index layout matches ZoneChangeChoices.
    ''' </summary>
    Public Sub FillInputLevelValues()

        ' Row 1 is 0 for -100 dB, as in GainControlValues. Row 0 is never set.
        InputLevelValues(1) = 0
        InputLevelValues(2) = 4294
        InputLevelValues(3) = 12888
        InputLevelValues(4) = 42949
        InputLevelValues(5) = 135291
        InputLevelValues(6) = 425201
        InputLevelValues(7) = 1342177
        InputLevelValues(8) = 4244327
        InputLevelValues(9) = 5342939
        InputLevelValues(10) = 6725918
        InputLevelValues(11) = 8467528
        InputLevelValues(12) = 10662256
        ' Row 13, -20 dB. 13421772 is about one tenth of row 53's 134217728.
        InputLevelValues(13) = 13421772
        InputLevelValues(14) = 14216341
        InputLevelValues(15) = 15060302
        InputLevelValues(16) = 15951508
        InputLevelValues(17) = 16896401
        InputLevelValues(18) = 17899276
        InputLevelValues(19) = 18957985
        InputLevelValues(20) = 20081119
        InputLevelValues(21) = 21272973
        InputLevelValues(22) = 22533545
        InputLevelValues(23) = 23867133
        InputLevelValues(24) = 25282324
        InputLevelValues(25) = 26779121
        InputLevelValues(26) = 28366111
        InputLevelValues(27) = 30047591
        InputLevelValues(28) = 31827855
        InputLevelValues(29) = 33713345
        InputLevelValues(30) = 35712653
        InputLevelValues(31) = 37827924
        InputLevelValues(32) = 40069897
        InputLevelValues(33) = 42442866
        InputLevelValues(34) = 44957570
        InputLevelValues(35) = 47622597
        InputLevelValues(36) = 50444390
        InputLevelValues(37) = 53433688
        InputLevelValues(38) = 56599079
        InputLevelValues(39) = 59953448
        InputLevelValues(40) = 63505386
        InputLevelValues(41) = 67267777
        InputLevelValues(42) = 71253507
        InputLevelValues(43) = 75475460
        InputLevelValues(44) = 79948668
        InputLevelValues(45) = 84686017
        InputLevelValues(46) = 89702539
        InputLevelValues(47) = 95019708
        InputLevelValues(48) = 100648263
        InputLevelValues(49) = 106613973
        InputLevelValues(50) = 112929722
        InputLevelValues(51) = 119621281
        InputLevelValues(52) = 126710125
        InputLevelValues(53) = 134217728
        InputLevelValues(54) = 142169859
        InputLevelValues(55) = 150594438
        InputLevelValues(56) = 159517232
        InputLevelValues(57) = 168970455
        InputLevelValues(58) = 178982024
        InputLevelValues(59) = 189588446
        InputLevelValues(60) = 200821933
        InputLevelValues(61) = 212721140
        InputLevelValues(62) = 225324721
        InputLevelValues(63) = 238675627
        InputLevelValues(64) = 252818954
        InputLevelValues(65) = 267799800
        InputLevelValues(66) = 283667557
        InputLevelValues(67) = 300475912
        InputLevelValues(68) = 318280698
        InputLevelValues(69) = 337139900
        InputLevelValues(70) = 357115793
        InputLevelValues(71) = 378277097
        InputLevelValues(72) = 400690383
        InputLevelValues(73) = 424432963
    End Sub
    ''' <summary>
    ''' Labels raw generator values from MaskinglevelValues. A value with no exact test returns
    ''' "??". Labels vary in form ("-100", "-28.0", "+0.5"), so callers should not
    ''' parse them by a fixed pattern.
    ''' </summary>
    Public Function GeneratorValToDecibels(ByVal tmpVal As Long) As String


        ' Each test returns at once, so order affects only speed. An unknown value runs all 77
        ' tests before reaching "??". The tested values are MaskinglevelValues rows 1 to 77, in
        ' order.
        If tmpVal = 94 Then
            Return "-100"
        End If

        If tmpVal = 300 Then
            Return "-90"
        End If

        If tmpVal = 949 Then
            Return "-80"
        End If

        If tmpVal = 3001 Then
            Return "-70"
        End If

        If tmpVal = 9490 Then
            Return "-60"
        End If

        If tmpVal = 30011 Then
            Return "-50"
        End If

        If tmpVal = 94906 Then
            Return "-40"
        End If
        ' Rows 1 to 8 return whole numbers without a decimal, while the 2 dB and 0.5 dB rows
        ' return one decimal place.
        If tmpVal = 300119 Then
            Return "-30"
        End If

        If tmpVal = 377828 Then
            Return "-28.0"
        End If

        If tmpVal = 475658 Then
            Return "-26.0"
        End If

        If tmpVal = 598818 Then
            Return "-24.0"
        End If

        If tmpVal = 753867 Then
            Return "-22.0"
        End If

        If tmpVal = 949062 Then
            Return "-20.0"
        End If

        If tmpVal = 1005298 Then
            Return "-19.5"
        End If

        If tmpVal = 1064865 Then
            Return "-19.0"
        End If

        If tmpVal = 1127963 Then
            Return "-18.5"
        End If

        If tmpVal = 1194799 Then
            Return "-18.0"
        End If

        If tmpVal = 1265595 Then
            Return "-17.5"
        End If

        If tmpVal = 1340586 Then
            Return "-17.0"
        End If

        If tmpVal = 1420021 Then
            Return "-16.5"
        End If

        If tmpVal = 1504162 Then
            Return "-16.0"
        End If

        If tmpVal = 1593290 Then
            Return "-15.5"
        End If

        If tmpVal = 1687698 Then
            Return "-15.0"
        End If

        If tmpVal = 1787700 Then
            Return "-14.5"
        End If

        If tmpVal = 1893628 Then
            Return "-14.0"
        End If

        If tmpVal = 2005833 Then
            Return "-13.5"
        End If

        If tmpVal = 2124686 Then
            Return "-13.0"
        End If

        If tmpVal = 2250582 Then
            Return "-12.5"
        End If

        If tmpVal = 2383937 Then
            Return "-12.0"
        End If

        If tmpVal = 2525194 Then
            Return "-11.5"
        End If

        If tmpVal = 2674821 Then
            Return "-11.0"
        End If

        If tmpVal = 2833315 Then
            Return "-10.5"
        End If

        If tmpVal = 3001199 Then
            Return "-10.0"
        End If

        If tmpVal = 3179031 Then
            Return "-9.5"
        End If

        If tmpVal = 3367401 Then
            Return "-9.0"
        End If

        If tmpVal = 3566932 Then
            Return "-8.5"
        End If

        If tmpVal = 3778286 Then
            Return "-8.0"
        End If

        If tmpVal = 4002164 Then
            Return "-7.5"
        End If

        If tmpVal = 4239307 Then
            Return "-7.0"
        End If

        If tmpVal = 4490501 Then
            Return "-6.5"
        End If

        If tmpVal = 4756580 Then
            Return "-6.0"
        End If

        If tmpVal = 5038425 Then
            Return "-5.5"
        End If

        If tmpVal = 5336971 Then
            Return "-5.0"
        End If

        If tmpVal = 5653206 Then
            Return "-4.5"
        End If

        If tmpVal = 5988180 Then
            Return "-4.0"
        End If

        If tmpVal = 6343002 Then
            Return "-3.5"
        End If

        If tmpVal = 6718849 Then
            Return "-3.0"
        End If

        If tmpVal = 7116965 Then
            Return "-2.5"
        End If

        If tmpVal = 7538672 Then
            Return "-2.0"
        End If

        If tmpVal = 7985367 Then
            Return "-1.5"
        End If

        If tmpVal = 8458529 Then
            Return "-1.0"
        End If

        If tmpVal = 8959729 Then
            Return "-0.5"
        End If

        ' The value at index 53. 0 dB is labelled "0.0" with no sign, while positive levels carry
        ' "+".
        If tmpVal = 9490626 Then
            Return "0.0"
        End If

        If tmpVal = 10052981 Then
            Return "+0.5"
        End If

        If tmpVal = 10648658 Then
            Return "+1.0"
        End If

        If tmpVal = 11279630 Then
            Return "+1.5"
        End If

        If tmpVal = 11947990 Then
            Return "+2.0"
        End If

        If tmpVal = 12655953 Then
            Return "+2.5"
        End If

        If tmpVal = 13405866 Then
            Return "+3.0"
        End If

        If tmpVal = 14200213 Then
            Return "+3.5"
        End If

        If tmpVal = 15041629 Then
            Return "+4.0"
        End If

        If tmpVal = 15932901 Then
            Return "+4.5"
        End If

        If tmpVal = 16876985 Then
            Return "+5.0"
        End If

        If tmpVal = 17877009 Then
            Return "+5.5"
        End If

        If tmpVal = 18936289 Then
            Return "+6.0"
        End If

        If tmpVal = 20058335 Then
            Return "+6.5"
        End If

        If tmpVal = 21246866 Then
            Return "+7.0"
        End If

        If tmpVal = 22505822 Then
            Return "+7.5"
        End If

        If tmpVal = 23839375 Then
            Return "+8.0"
        End If

        If tmpVal = 25251947 Then
            Return "+8.5"
        End If

        If tmpVal = 26748219 Then
            Return "+9.0"
        End If

        If tmpVal = 28333151 Then
            Return "+9.5"
        End If

        If tmpVal = 30011996 Then
            Return "+10.0"
        End If

        If tmpVal = 31790318 Then
            Return "+10.5"
        End If

        If tmpVal = 33674013 Then
            Return "+11.0"
        End If

        If tmpVal = 35669324 Then
            Return "+11.5"
        End If

        If tmpVal = 37782864 Then
            Return "+12.0"
        End If
        ' Also returned for 0, the value of MaskinglevelValues(0), which ReturnLevelAjustment can
        ' return.
        Return "??"
    End Function


    ''' <summary>
    ''' Labels raw output values from column 1 of SpeakerLevelValues and GainControlValues. The
    ''' first match wins, and a value with no exact test returns "??".
    ''' </summary>
    Public Function OutPutValuesToDecibels(ByVal tmpVal As Long) As String


        ' 0 is the one raw value tested that is not positive, and it maps to "-100", the bottom of
        ' the table.
        If tmpVal = 0 Then
            Return "-100"
        End If

        If tmpVal = 17179 Then
            Return "-90"
        End If

        If tmpVal = 53687 Then
            Return "-80"
        End If

        If tmpVal = 169651 Then
            Return "-70"
        End If

        If tmpVal = 536870 Then
            Return "-60"
        End If

        If tmpVal = 1697585 Then
            Return "-50"
        End If

        If tmpVal = 5368709 Then
            Return "-40"
        End If
        ' Rows 1 to 8 are 10 dB apart, and only their exact values are tested. A value between two
        ' of them returns "??".
        If tmpVal = 16977468 Then
            Return "-30"
        End If

        If tmpVal = 21373367 Then
            Return "-28."
        End If

        If tmpVal = 26907433 Then
            Return "-26.0"
        End If

        If tmpVal = 33874407 Then
            Return "-24.0"
        End If

        If tmpVal = 42645267 Then
            Return "-22.0"
        End If

        If tmpVal = 53687091 Then
            Return "-20.0"
        End If

        If tmpVal = 56868051 Then
            Return "-19.5"
        End If

        If tmpVal = 60237990 Then
            Return "-19.0"
        End If

        If tmpVal = 63807107 Then
            Return "-18.5"
        End If

        If tmpVal = 67588289 Then
            Return "-18.0"
        End If

        If tmpVal = 71592809 Then
            Return "-17.5"
        End If

        If tmpVal = 75835163 Then
            Return "-17.0"
        End If

        If tmpVal = 80328773 Then
            Return "-16.5"
        End If

        If tmpVal = 85088133 Then
            Return "-16.0"
        End If

        If tmpVal = 90129888 Then
            Return "-15.5"
        End If

        If tmpVal = 95470680 Then
            Return "-15.0"
        End If

        If tmpVal = 101127689 Then
            Return "-14.5"
        End If

        If tmpVal = 107119705 Then
            Return "-14.0"
        End If

        If tmpVal = 113467130 Then
            Return "-13.5"
        End If

        If tmpVal = 120190364 Then
            Return "-13.0"
        End If

        If tmpVal = 127311957 Then
            Return "-12.5"
        End If

        If tmpVal = 134856067 Then
            Return "-12.0"
        End If

        If tmpVal = 142846854 Then
            Return "-11.5"
        End If

        If tmpVal = 151310624 Then
            Return "-11.0"
        End If

        If tmpVal = 160276368 Then
            Return "-10.5"
        End If

        If tmpVal = 169773614 Then
            Return "-10.0"
        End If

        If tmpVal = 179832965 Then
            Return "-9.5"
        End If

        If tmpVal = 190488778 Then
            Return "-9.0"
        End If

        If tmpVal = 201775952 Then
            Return "-8.5"
        End If

        If tmpVal = 213732068 Then
            Return "-8.0"
        End If

        If tmpVal = 226396852 Then
            Return "-7.5"
        End If

        If tmpVal = 239811646 Then
            Return "-7.0"
        End If

        If tmpVal = 254021008 Then
            Return "-6.5"
        End If

        If tmpVal = 269072721 Then
            Return "-6.0"
        End If

        If tmpVal = 285016177 Then
            Return "-5.5"
        End If

        If tmpVal = 301904525 Then
            Return "-5.0"
        End If

        If tmpVal = 319793601 Then
            Return "-4.5"
        End If

        If tmpVal = 338742460 Then
            Return "-4.0"
        End If

        If tmpVal = 358814452 Then
            Return "-3.5"
        End If

        If tmpVal = 380075614 Then
            Return "-3.0"
        End If

        If tmpVal = 402596275 Then
            Return "-2.5"
        End If

        If tmpVal = 426451597 Then
            Return "-2.0"
        End If

        If tmpVal = 451720501 Then
            Return "-1.5"
        End If

        If tmpVal = 478486737 Then
            Return "-1.0"
        End If

        If tmpVal = 506838890 Then
            Return "-0.5"
        End If

        ' The 0 dB value, shared with row 53 of GainControlValues and with Eq_dBtoVal(0).
        If tmpVal = 536870912 Then
            Return "0.0"
        End If

        If tmpVal = 568682661 Then
            Return "+0.5"
        End If

        If tmpVal = 602378826 Then
            Return "+1.0"
        End If

        If tmpVal = 638072152 Then
            Return "+1.5"
        End If

        If tmpVal = 675880212 Then
            Return "+2.0"
        End If

        If tmpVal = 715928635 Then
            Return "+2.5"
        End If

        If tmpVal = 758350564 Then
            Return "+3.0"
        End If

        If tmpVal = 803285585 Then
            Return "+3.5"
        End If

        If tmpVal = 850882950 Then
            Return "+4.0"
        End If

        If tmpVal = 901301034 Then
            Return "+4.5"
        End If

        If tmpVal = 954706268 Then
            Return "+5.0"
        End If

        If tmpVal = 1011276356 Then
            Return "+5.5"
        End If

        If tmpVal = 1071198129 Then
            Return "+6.0"
        End If

        If tmpVal = 1134670766 Then
            Return "+6.5"
        End If

        If tmpVal = 1201904184 Then
            Return "+7.0"
        End If

        If tmpVal = 1273121722 Then
            Return "+7.5"
        End If

        If tmpVal = 1348558527 Then
            Return "+8.0"
        End If

        If tmpVal = 1428465857 Then
            Return "+8.5"
        End If

        If tmpVal = 1513107851 Then
            Return "+9.0"
        End If

        If tmpVal = 1602765293 Then
            Return "+9.5"
        End If

        If tmpVal = 1697735073 Then
            Return "+10.0"
        End If

        If tmpVal = 1798331797 Then
            Return "+10.5"
        End If

        If tmpVal = 1904889936 Then
            Return "+11.0"
        End If

        If tmpVal = 2017761677 Then
            Return "+11.5"
        End If

        If tmpVal = 2137321755 Then
            Return "+12.0"
        End If
        ' Raw values from Eq_dBtoVal other than 0 dB also end here, because its constants differ
        ' in the low digits. Eq_dBtoVal(-18), 67588043, returns "??".
        Return "??"
    End Function
    ''' <summary>
    ''' Moves a masking level by dbChange, counted in table rows. Rows are 0.5 dB apart only from
    ''' row 13 up; below that one row is 2 or 10 dB. From row 53 (0 dB) a change of -3 gives row 47
    ''' (-3 dB). From row 13 (-20 dB) a change of -1 gives row 11 (-24 dB).
    ''' </summary>
    Public Function ReturnLevelAjustment(ByVal CurrentLevel As Long, ByVal dbChange As Single) As Long
        Dim lidx As Integer
        Dim CurrentLevelIndex As Integer
        Dim NewLevelIndex As Integer
        ' A level not in the table leaves CurrentLevelIndex at 0, so the result depends only on
        ' dbChange. A change of +10 from an unknown level gives row 20.
        For lidx = 1 To 77
            ' Linear search, and the first matching row wins. Each masking value appears once, so
            ' the row found is unique.
            If CurrentLevel = MaskinglevelValues(lidx) Then
                CurrentLevelIndex = lidx
                Exit For
            End If
        Next
        ' The Double sum is converted to Integer with banker's rounding. A change of 0.75 dB is
        ' 1.5 rows, and 53 + 1.5 = 54.5 rounds to 54.
        NewLevelIndex = CurrentLevelIndex + (dbChange / 0.5)
        ' Any result below row 8 becomes row 0, which FillMaskGenLevelValues leaves unset. The
        ' input and speaker versions clamp to row 1 instead.
        If NewLevelIndex < 8 Then NewLevelIndex = 0
        ' Clamped at the top. From row 70 a change of +10 dB asks for row 90 and returns row 77,
        ' +12 dB.
        If NewLevelIndex > 77 Then NewLevelIndex = 77
        ReturnLevelAjustment = MaskinglevelValues(NewLevelIndex)
    End Function
    ''' <summary>
    ''' Same method over InputLevelValues, clamped to rows 1 to 73. An unknown level starts from row
    ''' 0 before clamping, so a change of +1 from it still yields row 2.
    ''' </summary>
    Public Function ReturnInputLevelAdjustment(ByVal CurrentLevel As Long, ByVal dbChange As Single) As Long
        Dim lidx As Integer
        Dim CurrentLevelIndex As Integer
        Dim NewLevelIndex As Integer
        ' Only InputLevelValues rows 1 to 73 are searched. A raw value from the gain or masking
        ' tables is not found and is treated as row 0.
        For lidx = 1 To 73
            If CurrentLevel = InputLevelValues(lidx) Then
                CurrentLevelIndex = lidx
                Exit For
            End If
        Next
        ' From row 53 (0 dB), -1 dB moves 2 rows down to row 51, which is -1 dB. From row 10 (-26
        ' dB), -10 dB asks for row -10 and clamps to row 1, -100 dB.
        NewLevelIndex = CurrentLevelIndex + (dbChange / 0.5)
        If NewLevelIndex < 1 Then NewLevelIndex = 1
        If NewLevelIndex > 73 Then NewLevelIndex = 73
        ' The result is always one of the 73 filled rows, since both clamps keep the index inside
        ' them.
        ReturnInputLevelAdjustment = InputLevelValues(NewLevelIndex)
    End Function
    ''' <summary>
    ''' Same method over column 1 of SpeakerLevelValues, clamped to rows 1 to 77, with the same
    ''' row-based steps and rounding.
    ''' </summary>
    Public Function ReturnSpeakerAjustment(ByVal currentlevel As Long, ByVal dbChange As Single) As Long
        Dim lidx As Integer
        Dim CurrentLevelIndex As Integer
        Dim NewLevelIndex As Integer
        For lidx = 1 To 77
            ' currentlevel is a Long and the column is Integer. The comparison widens the Integer,
            ' so every table value can match.
            If currentlevel = SpeakerLevelValues(lidx, 1) Then
                CurrentLevelIndex = lidx
                Exit For
            End If
        Next
        ' At row 77 a change of +0.5 asks for row 78 and clamps back to 77, returning the same
        ' value, so raising at the top never goes past +12 dB.
        NewLevelIndex = CurrentLevelIndex + (dbChange / 0.5)
        If NewLevelIndex < 1 Then NewLevelIndex = 1
        If NewLevelIndex > 77 Then NewLevelIndex = 77
        ReturnSpeakerAjustment = SpeakerLevelValues(NewLevelIndex, 1)
    End Function
    ''' <summary>
    ''' 96 quarter-hour slots. Slot n starts (n - 1) × 15 minutes after midnight: slot 49 is 720
    ''' minutes, 12:00 PM, and slot 96 is 11:45 PM.
    ''' </summary>
    Public Sub loadTimeofDay()
        TimeOfDayChoices(1) = "12:00 AM"
        TimeOfDayChoices(2) = "12:15 AM"
        TimeOfDayChoices(3) = "12:30 AM"
        TimeOfDayChoices(4) = "12:45 AM"
        TimeOfDayChoices(5) = "1:00 AM"
        TimeOfDayChoices(6) = "1:15 AM"
        TimeOfDayChoices(7) = "1:30 AM"
        TimeOfDayChoices(8) = "1:45 AM"
        TimeOfDayChoices(9) = "2:00 AM"
        TimeOfDayChoices(10) = "2:15 AM"
        TimeOfDayChoices(11) = "2:30 AM"
        TimeOfDayChoices(12) = "2:45 AM"
        TimeOfDayChoices(13) = "3:00 AM"
        TimeOfDayChoices(14) = "3:15 AM"
        TimeOfDayChoices(15) = "3:30 AM"
        TimeOfDayChoices(16) = "3:45 AM"
        TimeOfDayChoices(17) = "4:00 AM"
        TimeOfDayChoices(18) = "4:15 AM"
        TimeOfDayChoices(19) = "4:30 AM"
        TimeOfDayChoices(20) = "4:45 AM"
        TimeOfDayChoices(21) = "5:00 AM"
        TimeOfDayChoices(22) = "5:15 AM"
        TimeOfDayChoices(23) = "5:30 AM"
        TimeOfDayChoices(24) = "5:45 AM"
        TimeOfDayChoices(25) = "6:00 AM"
        TimeOfDayChoices(26) = "6:15 AM"
        TimeOfDayChoices(27) = "6:30 AM"
        TimeOfDayChoices(28) = "6:45 AM"
        TimeOfDayChoices(29) = "7:00 AM"
        TimeOfDayChoices(30) = "7:15 AM"
        TimeOfDayChoices(31) = "7:30 AM"
        TimeOfDayChoices(32) = "7:45 AM"
        TimeOfDayChoices(33) = "8:00 AM"
        TimeOfDayChoices(34) = "8:15 AM"
        TimeOfDayChoices(35) = "8:30 AM"
        TimeOfDayChoices(36) = "8:45 AM"
        TimeOfDayChoices(37) = "9:00 AM"
        TimeOfDayChoices(38) = "9:15 AM"
        TimeOfDayChoices(39) = "9:30 AM"
        TimeOfDayChoices(40) = "9:45 AM"
        TimeOfDayChoices(41) = "10:00 AM"
        TimeOfDayChoices(42) = "10:15 AM"
        TimeOfDayChoices(43) = "10:30 AM"
        TimeOfDayChoices(44) = "10:45 AM"
        TimeOfDayChoices(45) = "11:00 AM"
        TimeOfDayChoices(46) = "11:15 AM"
        TimeOfDayChoices(47) = "11:30 AM"
        TimeOfDayChoices(48) = "11:45 AM"
        ' Slot 49 is noon, labelled PM, while slot 1, midnight, is labelled AM.
        TimeOfDayChoices(49) = "12:00 PM"
        TimeOfDayChoices(50) = "12:15 PM"
        TimeOfDayChoices(51) = "12:30 PM"
        TimeOfDayChoices(52) = "12:45 PM"
        TimeOfDayChoices(53) = "1:00 PM"
        TimeOfDayChoices(54) = "1:15 PM"
        TimeOfDayChoices(55) = "1:30 PM"
        TimeOfDayChoices(56) = "1:45 PM"
        TimeOfDayChoices(57) = "2:00 PM"
        TimeOfDayChoices(58) = "2:15 PM"
        TimeOfDayChoices(59) = "2:30 PM"
        TimeOfDayChoices(60) = "2:45 PM"
        TimeOfDayChoices(61) = "3:00 PM"
        TimeOfDayChoices(62) = "3:15 PM"
        TimeOfDayChoices(63) = "3:30 PM"
        TimeOfDayChoices(64) = "3:45 PM"
        TimeOfDayChoices(65) = "4:00 PM"
        TimeOfDayChoices(66) = "4:15 PM"
        TimeOfDayChoices(67) = "4:30 PM"
        TimeOfDayChoices(68) = "4:45 PM"
        TimeOfDayChoices(69) = "5:00 PM"
        TimeOfDayChoices(70) = "5:15 PM"
        TimeOfDayChoices(71) = "5:30 PM"
        TimeOfDayChoices(72) = "5:45 PM"
        ' Slot 73 is 72 × 15 = 1080 minutes, 18 hours after midnight, so "6:00 PM".
        TimeOfDayChoices(73) = "6:00 PM"
        TimeOfDayChoices(74) = "6:15 PM"
        TimeOfDayChoices(75) = "6:30 PM"
        TimeOfDayChoices(76) = "6:45 PM"
        TimeOfDayChoices(77) = "7:00 PM"
        TimeOfDayChoices(78) = "7:15 PM"
        TimeOfDayChoices(79) = "7:30 PM"
        TimeOfDayChoices(80) = "7:45 PM"
        TimeOfDayChoices(81) = "8:00 PM"
        TimeOfDayChoices(82) = "8:15 PM"
        TimeOfDayChoices(83) = "8:30 PM"
        TimeOfDayChoices(84) = "8:45 PM"
        TimeOfDayChoices(85) = "9:00 PM"
        TimeOfDayChoices(86) = "9:15 PM"
        TimeOfDayChoices(87) = "9:30 PM"
        TimeOfDayChoices(88) = "9:45 PM"
        TimeOfDayChoices(89) = "10:00 PM"
        TimeOfDayChoices(90) = "10:15 PM"
        TimeOfDayChoices(91) = "10:30 PM"
        TimeOfDayChoices(92) = "10:45 PM"
        TimeOfDayChoices(93) = "11:00 PM"
        TimeOfDayChoices(94) = "11:15 PM"
        TimeOfDayChoices(95) = "11:30 PM"
        TimeOfDayChoices(96) = "11:45 PM"


    End Sub
    ''' <summary>
    ''' Sets the level and nothing else. It reads neither password field.
    ''' </summary>
    Public Sub SetAdminSecurity()
        iSecurityLevel = 2
    End Sub
    ''' <summary>
    ''' Sets the level and nothing else, with the same value that GetConfig leaves untouched.
    ''' </summary>
    Public Sub SetUserSecurity()
        iSecurityLevel = 1
    End Sub
    ''' <summary>
    ''' Three 40-element arrays, indexes 0 to 39.
    ''' </summary>
    Public iEQPlot(39) As Integer
    Public iEQLowPass(39) As Integer
    Public iEQHighPass(39) As Integer
    ''' <summary>
    ''' The hold and new arrays come in pairs with matching bounds: 271 EQ slots, and 113 each for
    ''' inputs and outputs. An element-by-element copy between a pair stays in range.
    ''' </summary>
    Public holdEqValues(270) As Integer
    Public holdInputValues(112) As Integer
    Public holdOutPutValues(112) As Integer
    Public newEqValues(270) As Integer
    Public newInputValues(112) As Integer
    Public newOutPutValues(112) As Integer
    ''' <summary>
    ''' Bounds are upper indexes, so each dimension has one more element than its number. The Fill
    ''' routines start at row 1 and leave row 0 and any unused column unset.
    ''' </summary>
    Public GainControlValues(77, 3) As Double
    ''' <summary>
    ''' Upper bound 73, the last index FillInputlevelChoices writes. Index 0 is unused.
    ''' </summary>
    Public ZoneChangeChoices(73) As String
    ''' <summary>
    ''' Upper bound 77, matching the three loops in FillMaskGenChoices.
    ''' </summary>
    Public GlobalChangeChoices(77) As String
    ''' <summary>
    ''' Integer, while GainControlValues is Double. Both hold the same raw values in column 1.
    ''' </summary>
    Public SpeakerLevelValues(77, 2) As Integer
    ''' <summary>
    ''' Double, so the half-dB steps from FillSpeakerLevelChoices are held exactly.
    ''' </summary>
    Public SpeakerLevelChoices(77) As Double
    Public maskingCurve(30) As Integer
    ''' <summary>
    ''' Declared to 100 but filled only at 1-77. ReturnLevelAjustment can also read index 0.
    ''' </summary>
    Public MaskinglevelValues(100) As Long
    ''' <summary>
    ''' Filled at 1-73 and read by ReturnInputLevelAdjustment within that range.
    ''' </summary>
    Public InputLevelValues(73) As Long
    ''' <summary>
    ''' One slot per quarter hour, filled by loadTimeofDay from index 1. Index 0 is unset.
    ''' </summary>
    Public TimeOfDayChoices(96) As String
    ''' <summary>
    ''' 9 × 7 strings. Nothing in this module fills it.
    ''' </summary>
    Public ProfileSchedules(8, 6) As String
    ''' <summary>
    ''' 501 slots, indexes 0 to 500, the same bound as SystemTimerZones and tmpZoneNames.
    ''' </summary>
    Public SystemZoneNames(500) As String
    Public SystemTimerZones(500) As Integer
    Public SystemCurrentALC(7) As Single
    Public tmpZoneNames(500) As String
    Public UserSchedules(7, 8) As String
    Public tmpIOLevel(10) As Integer
    ''' <summary>
    ''' 21 values, indexes 0 to 20. MeasuredMaskingSpectrums has the same first bound, giving 21 ×
    ''' 11.
    ''' </summary>
    Public TargetMaskingSpectrum(20) As Single
    Public MeasuredMaskingSpectrums(20, 10) As Single
    ''' <summary>
    ''' 8 × 10081 = 80,648 Integers, allocated with the module whether or not they are used.
    ''' </summary>
    Public AttenuationSchedule(7, 10080) As Integer


End Module
