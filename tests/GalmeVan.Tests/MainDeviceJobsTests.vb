Imports GalmeVan

' The main window's jobs that change the devices, run from the started program against the
' device stand-ins and read back from them.
Public Class MainDeviceJobsTests
    ''' <summary>
    ''' Holds the device's modified flag: 1 after a change and 0 after Save To Device Memory, as the
    ''' first test checks.
    ''' </summary>
    Private Const Modified As String = "1.3.6.1.4.1.2680.1.1.10.1.2.0"
    ''' <summary>
    ''' Prefixes for the DS8000 v2 at .3, the v3 at .4 and the v4 at .5, as the test comments pair
    ''' them; each test appends an object number.
    ''' </summary>
    Private Const V2 As String = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2."
    Private Const V3 As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
    Private Const V4 As String = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2."

    ''' <summary>
    ''' Runs the program's own sub that a file menu item runs with the file picked in its dialog (the
    ''' dialogs cannot be answered here).
    ''' </summary>
    Private Shared Sub WithFile(ByVal main As frmMain, ByVal name As String, ByVal file As String)
        ' Finds a non-public instance method by name and calls it with the path as its only
        ' argument. A wrong name makes GetMethod return Nothing and the call throw. An exception
        ' inside the method arrives wrapped in TargetInvocationException.
        GetType(frmMain).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {file})
    End Sub

    ''' <summary>Shows the adjustment buttons as the user does: the View option on, then a click on the picture.</summary>
    Private Shared Sub ShowAdjustmentButtons(ByVal main As frmMain)
        ' The View item is clicked only while it is unchecked, and the picture click that follows
        ' shows the buttons.
        If Not main.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Checked Then ClickMenu(main.ViewToolStripMenuItem, main.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem)
        Raise(main.PboxAtlanta, "Click")
    End Sub

    <Fact>
    Public Sub SaveToDeviceMemoryClearsTheModifiedFlagThatAChangeSet()
        ' SetDirty raises the device's modified flag. It is checked as "1" first, so the later "0"
        ' shows the save cleared it.
        OnUi(Sub() StartedMain().SetDirty("127.0.0.4"))
        Assert.Equal("1", SnmpGet("127.0.0.4", Modified))
        OnUi(Sub() Raise(StartedMain().btnSaveFirm, "Click"))
        Assert.Equal("0", SnmpGet("127.0.0.4", Modified))
    End Sub

    <Fact>
    Public Sub AProfileSavedThenLoadedRestoresTheLevels()
        ' Besides masking levels: the last output level of the DS8000 v2 (.839), one of its inputs
        ' (.711) and one DS3002 v2 input (.567), each only on its own object.
        Const ds3002v2Input As String = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.567"
        ' These values are saved into preset 3: masking levels .413 on the v3 and .576 on the v4,
        ' plus three single-object levels. They are then overwritten so the load has something to
        ' restore.
        SnmpSet("127.0.0.4", V3 & "413", 10052981)
        SnmpSet("127.0.0.5", V4 & "576", 8959729)
        SnmpSet("127.0.0.3", V2 & "839", 8959729)
        SnmpSet("127.0.0.3", V2 & "711", 8959729)
        SnmpSet("127.0.0.8", ds3002v2Input, 8959729)
        OnUi(Sub() Raise(StartedMain().SavePreset3ToolStripMenuItem1, "Click"))
        SnmpSet("127.0.0.4", V3 & "413", 9490626)
        SnmpSet("127.0.0.5", V4 & "576", 9490626)
        For Each oid In {V2 & "839", V2 & "711"}
            SnmpSet("127.0.0.3", oid, 536870912)
        Next
        SnmpSet("127.0.0.8", ds3002v2Input, 536870912)
        Try
            ' Loading preset 3 must put back each saved value. The neighbouring object .829 was
            ' never set and must still read 536870912, showing the .839 value went to .839 only.
            OnUi(Sub() Raise(StartedMain().LoadPreset3ToolStripMenuItem, "Click"))
            Assert.Equal("10052981", SnmpGet("127.0.0.4", V3 & "413"))
            Assert.Equal("8959729", SnmpGet("127.0.0.5", V4 & "576"))
            Assert.Equal("8959729", SnmpGet("127.0.0.3", V2 & "839"))
            Assert.Equal("536870912", SnmpGet("127.0.0.3", V2 & "829"))
            Assert.Equal("8959729", SnmpGet("127.0.0.3", V2 & "711"))
            Assert.Equal("8959729", SnmpGet("127.0.0.8", ds3002v2Input))
        Finally
            ' Resets the DS8000 v2 and DS3002 v2 objects whatever the assertions did.
            For Each oid In {V2 & "829", V2 & "839", V2 & "711"}
                SnmpSet("127.0.0.3", oid, 536870912)
            Next
            SnmpSet("127.0.0.8", ds3002v2Input, 536870912)
        End Try
    End Sub

    <Fact>
    Public Sub ADeviceConfigurationFileWrittenFromOneDeviceLoadsIntoAnother()
        ' A fixed name in the temp folder, overwritten on each run.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "galmevan-device.cfg")
        ' Sets sysName from the standard MIB-II group on the source. The target's sysLocation
        ' (.6.0) and sysContact (.4.0) are read first so they can be checked and put back.
        SnmpSet("127.0.0.4", "1.3.6.1.2.1.1.5.0", "Offices")
        SnmpSet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0", 3)
        Dim location As String = SnmpGet("127.0.0.3", "1.3.6.1.2.1.1.6.0")
        Dim notes As String = SnmpGet("127.0.0.3", "1.3.6.1.2.1.1.4.0")
        Try
            OnUi(Sub()
                     Dim main = StartedMain()
                     SelectDevice("127.0.0.4")
                     ' Saves the file from .4 and loads it into .3 in one UI call, with the
                     ' location excluded as the menu option would set it.
                     WithFile(main, "SaveDeviceConfigFile", file)
                     SelectDevice("127.0.0.3")
                     Module1.booIncludeLocation = False   ' as Exclude Location ID sets it
                     WithFile(main, "LoadDeviceConfigFile", file)
                 End Sub)
            Assert.Equal("Offices", SnmpGet("127.0.0.3", "1.3.6.1.2.1.1.5.0"))
            Assert.Equal("3", SnmpGet("127.0.0.3", "1.3.6.1.4.1.2680.1.1.10.1.6.0"))
            Assert.Equal(location, SnmpGet("127.0.0.3", "1.3.6.1.2.1.1.6.0"))
            ' Loading the file counts as a change, so the target's modified flag must read 1.
            Assert.Equal("1", SnmpGet("127.0.0.3", Modified))
        Finally
            ' Puts back the target's name and contact, and resets the .6.0 object on both devices
            ' to 0.
            SnmpSet("127.0.0.3", "1.3.6.1.2.1.1.5.0", "Lobby")
            SnmpSet("127.0.0.3", "1.3.6.1.2.1.1.4.0", notes)
            SnmpSet("127.0.0.3", "1.3.6.1.4.1.2680.1.1.10.1.6.0", 0)
            SnmpSet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0", 0)
        End Try
    End Sub

    <Fact>
    Public Sub ASystemConfigurationFileRestoresTheLevelsItHolds()
        ' A system file covers all devices: one masking level on .2 is saved into it, changed, and
        ' then restored by loading the file.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "galmevan-system.evralix")
        SnmpSet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416", 10052981)
        OnUi(Sub()
                 Dim main = StartedMain()
                 WithFile(main, "SavePreset", file)
             End Sub)
        SnmpSet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416", 9490626)
        OnUi(Sub()
                 Dim main = StartedMain()
                 WithFile(main, "LoadSystemFile", file)
             End Sub)
        Assert.Equal("10052981", SnmpGet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
    End Sub

    <Fact>
    Public Sub MuteSetsTheMaskingAlcAndReleaseRestoresIt()
        ' Both group ALC objects start at 536870912 so the release can be checked for restoring
        ' that value.
        SnmpSet("127.0.0.4", V3 & "886", 536870912)
        SnmpSet("127.0.0.5", V4 & "1116", 536870912)
        OnUi(Sub() Raise(StartedMain().MuteSoundMaskingToolStripMenuItem1, "Click"))
        Assert.Equal("0", SnmpGet("127.0.0.4", V3 & "886"))
        Assert.Equal("0", SnmpGet("127.0.0.5", V4 & "1116"))
        ' Mute also sets the shared booMuted flag, and the release clears it again.
        Assert.True(Module1.booMuted)
        OnUi(Sub() Raise(StartedMain().ReleaseMuteCommandToolStripMenuItem, "Click"))
        Assert.Equal("536870912", SnmpGet("127.0.0.4", V3 & "886"))
        Assert.Equal("536870912", SnmpGet("127.0.0.5", V4 & "1116"))
        Assert.False(Module1.booMuted)
    End Sub

    <Fact>
    Public Sub EachAdjustModeChangesTheLevelsItNamesByTheChosenDecibels()
        ' Both masking levels start at 9490626, which the comments here treat as 0 dB; two 0.5 dB
        ' steps then give 10648658, +1 dB.
        SnmpSet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416", 9490626)
        SnmpSet("127.0.0.4", V3 & "413", 9490626)
        SnmpSet("127.0.0.4", V3 & "988", 142846854)   ' -11.5 dB
        OnUi(Sub()
                 Dim main = StartedMain()
                 ' All masking levels up 1 dB (two steps of 0.5 dB).
                 Raise(main.btnAdjustAllMasking, "Click")
                 Raise(main.btnMaskingUP, "Click")
                 Raise(main.btnMaskingUP, "Click")
                 Raise(main.btnSubmit, "Click")
             End Sub)
        Assert.Equal("10648658", SnmpGet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
        Assert.Equal("10648658", SnmpGet("127.0.0.4", V3 & "413"))
        OnUi(Sub()
                 Dim main = StartedMain()
                 ' The Offices group down 1 dB: back to 0 dB there, the Lobby stays at +1 dB.
                 main.ComboBox1.Text = "Control Group: Offices"
                 Raise(main.btnAdjustZone, "Click")
                 Raise(main.btnMaskingDOWN, "Click")
                 Raise(main.btnMaskingDOWN, "Click")
                 Raise(main.btnSubmit, "Click")
                 ' The combo is reset and the network refreshed so the next mode sees all
                 ' controllers again.
                 main.ComboBox1.Text = "All Controllers"
                 main.RefreshNetwork()
             End Sub)
        Assert.Equal("9490626", SnmpGet("127.0.0.4", V3 & "413"))
        Assert.Equal("10648658", SnmpGet("127.0.0.2", "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
        Dim level = OnUi(Function()
                             Dim main = StartedMain()
                             ' Speaker 1 of the DS8000 v3 up 1.5 dB, to -10 dB.
                             SelectDevice("127.0.0.4")
                             Raise(main.btnAdjustSpeaker, "Click")
                             Raise(main.btnMaskingUP, "Click")
                             Raise(main.btnMaskingUP, "Click")
                             Raise(main.btnMaskingUP, "Click")
                             Raise(main.btnSubmit, "Click")
                             Dim shown = main.lblCurrentSpeaker.Text
                             Raise(main.btnDone, "Click")
                             main.RefreshNetwork()   ' the speaker mode listed the DS8000s only
                             Return shown
                         End Function)
        Assert.Equal("169773614", SnmpGet("127.0.0.4", V3 & "988"))
        Assert.Equal("-10.0", level)
        ' Speaker 1 of .4 is put back before the DS8000 v4 part begins.
        SnmpSet("127.0.0.4", V3 & "988", 536870912)
        ' The DS8000 v4's speakers 1-8 up 1 dB from -1.5 dB, each by the chosen change; the label
        ' goes back to 1.
        Dim speakers = {"576", "6", "974", "52", "4", "2", "50", "36"}
        ' All eight speaker objects start at -1.5 dB, so each can be checked for the same result,
        ' 8959729 (-0.5 dB).
        For Each speaker In speakers
            SnmpSet("127.0.0.5", V4 & speaker, 7985367)
        Next
        Dim label = OnUi(Function()
                             Dim main = SelectDevice("127.0.0.5")
                             Raise(main.btnAdjustSpeaker, "Click")
                             ' With all eight ticked, the two steps go to each of speakers 1-8.
                             ' After the submit, the labels read speaker 1 at -1.5 + 1.0 = -0.5.
                             Raise(main.chkAllEight, "Click")
                             Raise(main.btnMaskingUP, "Click")
                             Raise(main.btnMaskingUP, "Click")
                             Raise(main.btnSubmit, "Click")
                             Dim shown = main.lblSpeakerNo.Text & " " & main.lblCurrentSpeaker.Text
                             Raise(main.btnDone, "Click")
                             main.RefreshNetwork()
                             Return shown
                         End Function)
        Assert.Equal("1 -0.5", label)
        Assert.All(speakers, Sub(speaker) Assert.Equal("8959729", SnmpGet("127.0.0.5", V4 & speaker)))
    End Sub

    <Fact>
    Public Sub MutingOneSpeakerWritesZeroThenItsMuteHoldLevelToThatSpeakerOnly()
        Const contact As String = "1.3.6.1.2.1.1.4.0"   ' notes and mute-hold slots
        ' The contact object holds notes and the mute-hold slots, so it is saved here and restored
        ' in the Finally.
        Dim original = SnmpGet("127.0.0.4", contact)
        SnmpSet("127.0.0.4", V3 & "988", 638072152)   ' speaker 1 at +1.5 dB
        ' The neighbouring object .989 is set to 536870912 so the final check shows the mute
        ' touched only .988.
        SnmpSet("127.0.0.4", V3 & "989", 536870912)
        Try
            Dim seen = OnUi(Function()
                                Dim main = SelectDevice("127.0.0.4")
                                ShowAdjustmentButtons(main)
                                main.btnAdjustSpeaker.PerformClick()
                                ' With "Speakers 1-8" ticked the label reads "1-8": mute can't be clicked.
                                Raise(main.chkAllEight, "Click")
                                ' Read while all eight are ticked. PerformClick on a disabled
                                ' button raises no Click, so the next line changes nothing.
                                Dim allEight = main.btnMuteSpkr.Enabled
                                main.btnMuteSpkr.PerformClick()
                                Raise(main.chkAllEight, "Click")
                                main.btnMuteSpkr.PerformClick()
                                ' The first real mute writes 0 and relabels the button "unmute".
                                ' The second writes back the held value 638072152 and reads "mute"
                                ' again.
                                Dim muted = SnmpGet("127.0.0.4", V3 & "988") & "|" & main.btnMuteSpkr.Text
                                main.btnMuteSpkr.PerformClick()
                                Dim unmuted = SnmpGet("127.0.0.4", V3 & "988") & "|" & main.btnMuteSpkr.Text
                                main.btnDone.PerformClick()
                                ' Done and RefreshNetwork return the main window to its full
                                ' device list for later tests.
                                main.RefreshNetwork()
                                Return {allEight.ToString(), muted, unmuted}
                            End Function)
            Assert.Equal({"False", "0|unmute", "638072152|mute"}, seen)
            Assert.Equal("536870912", SnmpGet("127.0.0.4", V3 & "989"))
        Finally
            SnmpSet("127.0.0.4", contact, original)
            SnmpSet("127.0.0.4", V3 & "988", 536870912)
        End Try
    End Sub

    <Fact>
    Public Sub TheSpeakerModeKeepsTheConnectedDs8000AndItsArrowsStepThroughDs8000sOnly()
        Dim seen = OnUi(Function()
                            ' The next device in the list is a DS3002, which the speaker mode's
                            ' arrows must skip.
                            Dim main = SelectDevice("127.0.0.5")   ' a DS3002 follows it in the list
                            ShowAdjustmentButtons(main)
                            main.btnAdjustSpeaker.PerformClick()
                            Dim shown = main.lbl8000s.Text
                            ' The down arrow is driven by a raised MouseUp. With no other DS8000
                            ' to move to, the label still reads .5.
                            Raise(main.btn8000down, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                            shown &= "|" & main.lbl8000s.Text
                            main.btnDone.PerformClick()
                            main.RefreshNetwork()
                            Return shown
                        End Function)
        Assert.Equal("127.0.0.5|127.0.0.5", seen)
    End Sub

    <Fact>
    Public Sub MutingAGroupOfADS8000v3AndAv4MutesBothAndUnmutingRestoresThem()
        Try
            Dim seen = OnUi(Function()
                                Dim main = StartedMain()
                                ' The group mute objects of the v3 (.886) and the v4 (.1116) are
                                ' read after each click on the same mute button.
                                main.ComboBox1.SelectedItem = "Control Group: Offices"
                                ShowAdjustmentButtons(main)
                                main.btnAdjustZone.PerformClick()
                                main.btnMuteZone.PerformClick()
                                Dim muted = SnmpGet("127.0.0.4", V3 & "886") & "|" & SnmpGet("127.0.0.5", V4 & "1116")
                                main.btnMuteZone.PerformClick()
                                Dim unmuted = SnmpGet("127.0.0.4", V3 & "886") & "|" & SnmpGet("127.0.0.5", V4 & "1116")
                                main.btnDone.PerformClick()
                                Return {muted, unmuted}
                            End Function)
            ' The first click writes 0 to both objects, and the second puts back 536870912.
            Assert.Equal({"0|0", "536870912|536870912"}, seen)
        Finally
            ' The group choice is reset even if the assertions fail, so later tests see all
            ' controllers.
            OnUi(Sub() StartedMain().ComboBox1.SelectedItem = "All Controllers")
        End Try
    End Sub

    <Fact>
    Public Sub ControlGroupOperationsSetSoftStartScheduleAndEqRangeOnTheGroupOnly()
        Try
            OnUi(Sub()
                     Dim main = StartedMain()
                     ' With Offices chosen, each Network item acts on the group's devices only;
                     ' .2, outside the group, keeps 0 on .1.1.0.
                     main.ComboBox1.SelectedItem = "Control Group: Offices"
                     ClickMenu(main.NetworkToolStripMenuItem, main.ClearSoftStartStatusForAllDevicesToolStripMenuItem)
                     ClickMenu(main.NetworkToolStripMenuItem, main.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem)
                     ' The EQ range items are offered while the group is linked (a click checks Link).
                     Raise(main.chkLinkZone, "Click")
                     ClickMenu(main.NetworkToolStripMenuItem, main.ToolStrip100to8k)
                 End Sub)
            Assert.Equal("1", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.1.0"))
            Assert.Equal("1", SnmpGet("127.0.0.5", "1.3.6.1.4.1.2680.1.1.10.1.1.0"))
            Assert.Equal("0", SnmpGet("127.0.0.2", "1.3.6.1.4.1.2680.1.1.10.1.1.0"))
            Assert.Equal("1", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0"))
            ' ToolStrip100to8k writes 2141049338 to .545 on .4; ToolStrip125to10k, used below,
            ' writes 1602741433 there.
            Assert.Equal("2141049338", SnmpGet("127.0.0.4", V3 & "545"))
            OnUi(Sub()
                     Dim main = StartedMain()
                     ClickMenu(main.NetworkToolStripMenuItem, main.TurnOffSoftStartForSelectedZoneToolStripMenuItem)
                     ClickMenu(main.NetworkToolStripMenuItem, main.ToolStrip125to10k)
                     Raise(main.chkLinkZone, "Click")
                 End Sub)
            ' Turning soft start off for the group writes 0 to .1.1.0 on .4.
            Assert.Equal("0", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.1.0"))
            Assert.Equal("1602741433", SnmpGet("127.0.0.4", V3 & "545"))
        Finally
            ' The schedule objects on both group devices go back to 0, and the group choice goes
            ' back to all controllers.
            SnmpSet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.6.0", 0)
            SnmpSet("127.0.0.5", "1.3.6.1.4.1.2680.1.1.10.1.6.0", 0)
            OnUi(Sub()
                     Dim main = StartedMain()
                     main.ComboBox1.SelectedItem = "All Controllers"
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ActiveEmitterAndDs1356SetTheSpeakerTypeSettingsOfTheGroup()
        Try
            ' Both speaker-type jobs are run with DialogResult.Yes passed to OnUi alongside the
            ' clicks.
            OnUi(Sub()
                     Dim main = StartedMain()
                     main.ComboBox1.SelectedItem = "Control Group: Offices"
                     Raise(main.NetworkToolStripMenuItem, "Click")
                     ' The Network menu is raised and .4 selected before the
                     ' ActiveEmitterToolStrip click.
                     SelectDevice("127.0.0.4")
                     Raise(main.ActiveEmitterToolStrip, "Click")
                 End Sub, DialogResult.Yes)
            ' ActiveEmitterToolStrip writes "111111111" and 1 to .1.3.0 and .1.5.0, sets .998 and
            ' .581, and routes speaker 4 from generator D (.937), whose level is 5988180.
            Assert.Equal("111111111", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.3.0"))
            Assert.Equal("1", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.5.0"))
            Assert.Equal("130023424", SnmpGet("127.0.0.4", V3 & "998"))
            Assert.Equal("2083526559", SnmpGet("127.0.0.4", V3 & "581"))
            Assert.Equal("536870912", SnmpGet("127.0.0.4", V3 & "937"))   ' speaker 4 from generator D
            Assert.Equal("5988180", SnmpGet("127.0.0.4", V3 & "2"))       ' generator D level
            OnUi(Sub() Raise(StartedMain().StandardSpeakerToolStrip, "Click"), DialogResult.Yes)
            ' StandardSpeakerToolStrip reverses it: "100000000" and 0, a new .998 value, .937 at
            ' 0, and speaker 4 routed from generator B (.935).
            Assert.Equal("100000000", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.3.0"))
            Assert.Equal("0", SnmpGet("127.0.0.4", "1.3.6.1.4.1.2680.1.1.10.1.5.0"))
            Assert.Equal("150994944", SnmpGet("127.0.0.4", V3 & "998"))
            Assert.Equal("0", SnmpGet("127.0.0.4", V3 & "937"))
            Assert.Equal("536870912", SnmpGet("127.0.0.4", V3 & "935"))   ' speaker 4 from generator B
            Assert.Equal("4239307", SnmpGet("127.0.0.4", V3 & "6"))       ' generator B level
        Finally
            ' The group choice goes back to all controllers even if an assertion failed.
            OnUi(Sub()
                     Dim main = StartedMain()
                     main.ComboBox1.SelectedItem = "All Controllers"
                 End Sub)
        End Try
    End Sub
End Class
