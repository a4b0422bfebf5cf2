Imports GalmeVan

' The output manager (frmOutput) on the device stand-ins: channel 2, its third network slider.
Public Class OutputManagerTests
    Private Const ZeroDb As Integer = 536870912
    ''' <summary>
    ''' -6 dB shows as "-6.0" with the slider at Y 50, 12 pixels below 0 dB.
    ''' </summary>
    Private Const Minus6Db As Integer = 269072847

    ''' <summary>Selects the device in the main list and opens the output manager from the Device menu.</summary>
    Private Function OpenOutputs(ByVal ip As String) As frmOutput
        Dim main = SelectDevice(ip)
        ' Opens the Soundmasking menu, then its Output Manager item.
        ClickMenu(main.SoundmaskingToolStripMenuItem, main.OutputManagerToolStripMenuItem2)
        Return main.myformOutputMgr
    End Function

    ''' <summary>Closes the window and leaves demo mode, back on all controllers of the network.</summary>
    Private Sub LeaveDemoMode()
        OnUi(Sub()
                 Dim main = StartedMain()
                 main.myformOutputMgr.Close()
                 Module1.booDemoMode = False
                 main.DemoModeToolStripMenuItem.Visible = True
                 main.ExitDemoModeToolStripMenuItem.Visible = False
                 main.ComboBox1.Text = "All Controllers"
                 main.btnRefreshNetwork_Click(main, EventArgs.Empty)
             End Sub)
    End Sub

    ''' <summary>
    ''' Each row is a model's channel 2, third network level. The DS8000 models name channels
    ''' "Speaker", the DS3002/DS3008 models "Output", and pairs such as .6 and .7 share a table.
    ''' </summary>
    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3.2.1.2.884", "Speaker 2")>
    <InlineData("127.0.0.3", "13.63.24.46.18.3.2.1.2.790", "Speaker 2")>
    <InlineData("127.0.0.4", "8.4.58.63.18.4.2.1.2.904", "Speaker 2")>
    <InlineData("127.0.0.6", "19.39.4.53.31.1.2.1.2.949", "Output 2")>
    <InlineData("127.0.0.7", "19.39.4.53.31.1.2.1.2.949", "Output 2")>
    <InlineData("127.0.0.8", "1.47.8.4.51.3.2.1.2.955", "Output 2")>
    <InlineData("127.0.0.9", "1.47.8.4.51.3.2.1.2.955", "Output 2")>
    Public Sub ChoosingAChannelLoadsItsLevels(ByVal ip As String, ByVal oid As String, ByVal channel As String)
        oid = "1.3.6.1.4.1.2680.1.4.2." & oid
        SnmpSet(ip, oid, Minus6Db)
        Try
            Dim shown = OnUi(Function()
                                 Dim f = OpenOutputs(ip)
                                 ' btn2 selects channel 2, and its levels load from the device.
                                 f.btn2.PerformClick()
                                 Dim result = f.cmbOutCh.Text & "|" & f.txt3.Text & "|" & f.SliderNet3.Location.Y
                                 f.Close()
                                 Return result
                             End Function)
            Assert.Equal(channel & "|-6.0|50", shown)
            ' Loading a channel must raise no dialog.
            Assert.Empty(Dialogs)
        Finally
            SnmpSet(ip, oid, ZeroDb)
        End Try
    End Sub

    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3.2.1.2.884")>
    <InlineData("127.0.0.3", "13.63.24.46.18.3.2.1.2.790")>
    <InlineData("127.0.0.4", "8.4.58.63.18.4.2.1.2.904")>
    <InlineData("127.0.0.7", "19.39.4.53.31.1.2.1.2.949")>
    <InlineData("127.0.0.8", "1.47.8.4.51.3.2.1.2.955")>
    Public Sub DraggingASliderWritesTheNewLevel(ByVal ip As String, ByVal oid As String)
        oid = "1.3.6.1.4.1.2680.1.4.2." & oid
        SnmpSet(ip, oid, ZeroDb)
        Try
            OnUi(Sub()
                     Dim f = OpenOutputs(ip)
                     f.btn2.PerformClick()
                     ' Press on the slider (at 0 dB, Y 38) and drag it 12 pixels down (-6 dB).
                     Dim x = f.SliderNet3.Location.X + 4
                     ' The press lands two pixels inside the slider's top at Y 38. The move and
                     ' release at Y 52 then drag it 12 pixels, to -6 dB.
                     Raise(f.ShapeContainer1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, 40, 0))
                     Raise(f.ShapeContainer1, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, x, 52, 0))
                     Raise(f.ShapeContainer1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, 52, 0))
                 End Sub)
            ' The pause lets the write timer send the level before the window closes.
            Threading.Thread.Sleep(600)
            OnUi(Sub() StartedMain().myformOutputMgr.Close())
            Assert.Equal(CStr(Minus6Db), SnmpGet(ip, oid))
        Finally
            SnmpSet(ip, oid, ZeroDb)
        End Try
    End Sub

    <Fact>
    Public Sub AfterModelsWithoutThemEachModelGetsBackItsLevelSliders()
        Const speaker1 As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988"    ' DS8000 v3 speaker 1 level
        Const netOut1 As String = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1039"    ' DS3008 v2 output 1 network out
        SnmpSet("127.0.0.4", speaker1, ZeroDb)
        Try
            Dim dragged = OnUi(Function()
                                   ' A DS3002 v2 has no analog out on output 3, a DS3002 v1 no network out.
                                   Dim f = OpenOutputs("127.0.0.8")
                                   ' Channel 3 of the DS3002 v2 has no analog out, and the DS3002
                                   ' v1 opened next has no network out. Both hide sliders that the
                                   ' DS8000 v3 must get back.
                                   f.btn3.PerformClick()
                                   f.Close()
                                   OpenOutputs("127.0.0.6").Close()
                                   f = OpenOutputs("127.0.0.4")
                                   Events.Drag(f.ShapeContainer1, f.SliderAnalOut, 24)   ' 0 dB to -13 dB
                                   Return f.lblAnLevel.Text
                               End Function)
            Threading.Thread.Sleep(600)
            OnUi(Sub()
                     StartedMain().myformOutputMgr.Close()
                     Dim f = OpenOutputs("127.0.0.9")
                     Events.Drag(f.ShapeContainer1, f.SliderNetOut, 12)
                 End Sub)
            Threading.Thread.Sleep(600)
            Dim loaded = OnUi(Function()
                                  StartedMain().myformOutputMgr.Close()
                                  ' Reopening reads the level back from the device, so loaded must
                                  ' match what was dragged.
                                  Dim f = OpenOutputs("127.0.0.4")
                                  Dim shown = f.lblAnLevel.Text
                                  f.Close()
                                  Return shown
                              End Function)
            Assert.Equal("120190364", SnmpGet("127.0.0.4", speaker1))
            Assert.Equal("-13.0 -13.0", dragged & " " & loaded)
            Assert.NotEqual(CStr(ZeroDb), SnmpGet("127.0.0.9", netOut1))
        Finally
            SnmpSet("127.0.0.4", speaker1, ZeroDb)
            SnmpSet("127.0.0.9", netOut1, ZeroDb)
        End Try
    End Sub

    <Fact>
    Public Sub WithOneToEightSameZoneSpeakerOnesZoneIsCopiedAndSaved()
        Const location As String = "1.3.6.1.2.1.1.6.0"
        ' The location is saved so that it can be written back whatever happens.
        Dim before = SnmpGet("127.0.0.4", location)
        Module1.booVirtualZones = True ' the zones option of System Setup
        Try
            OnUi(Sub()
                     Dim f = OpenOutputs("127.0.0.4")
                     ' No window manager runs under Xvfb to activate the shown window.
                     Raise(f, "Activated")
                     ' Turning sync on makes speakers 1 to 8 take speaker 1's zone.
                     Raise(f.chkVZSync, "Click")
                     Raise(f.cbVZ1, "Click")
                     ' Zone "05" with sub-zone "C" becomes the three characters "05C" in the
                     ' stored text.
                     f.cbVZ1.SelectedItem = "05"
                     f.cbVZ1_A.SelectedItem = "C"
                     f.btnSaveVzones.PerformClick()
                     f.Close()
                 End Sub)
            ' Saving appends eight "05C" groups to the ten-character location code, one per
            ' speaker. This is the suffix that the main list cuts off when it takes the first ten
            ' characters.
            Assert.Equal("OFFICE-003" & "05C05C05C05C05C05C05C05C", SnmpGet("127.0.0.4", location))
        Finally
            Module1.booVirtualZones = False
            SnmpSet("127.0.0.4", location, before)
        End Try
    End Sub

    <Fact>
    Public Sub InDemoModeTheWindowOpensAndItsTimersRunUntilItCloses()
        Try
            Dim shown = OnUi(Function()
                                 Dim main = StartedMain()
                                 main.DemoModeToolStripMenuItem.PerformClick()
                                 ' 192.168.100.6, the first demo DS8000
                                 main.ListBox_IP.SelectedIndex = 1
                                 ' ListBox_IP.Text is the selected address, so the demo device is
                                 ' opened by its IP.
                                 Dim f = OpenOutputs(main.ListBox_IP.Text)
                                 ' No window manager runs under Xvfb to activate the shown window.
                                 Raise(f, "Activated")
                                 Return f.Visible & "|" & f.cmbOutCh.Text & "|" & f.TimerDemoVolume.Enabled & "|" & f.TimerMusicMeters.Enabled
                             End Function)
            ' LevelMACounter is read before and after a 1.2 s wait. A change between the two
            ' readings shows that the demo timers are ticking.
            Dim before = OnUi(Function() Module1.LevelMACounter)
            Threading.Thread.Sleep(1200)
            Assert.Equal("True|Speaker 1|True|True", shown)
            Assert.NotEqual(before, OnUi(Function() Module1.LevelMACounter))

            ' Closing stops every demo timer, the main window's music meters too.
            Dim closed = OnUi(Function()
                                  Dim f = StartedMain().myformOutputMgr
                                  f.Close()
                                  ' f still refers to the closed instance, so its timers can be
                                  ' read after Close.
                                  Return f.Visible & "|" & f.TimerDemoVolume.Enabled & "|" & f.TimerDemoMaskingA.Enabled & "|" & f.TimerMusicMeters.Enabled
                              End Function)
            Assert.Equal("False|False|False|False", closed)
        Finally
            LeaveDemoMode()
        End Try
    End Sub

    ' Demo mode, the Zone 3 group (its one demo DS8000), unlinked: channel 1 moved to -6.5 dB and
    ' channel 2 to -0.5 dB set their demo volumes, and speaker 1 keeps them when chosen again.
    <Fact>
    Public Sub InDemoModeAZoneThreeSpeakerKeepsItsMovedLevels()
        Try
            Dim shown = OnUi(Function()
                                 Dim main = StartedMain()
                                 main.DemoModeToolStripMenuItem.PerformClick()
                                 main.ComboBox1.Text = "Zone 3"
                                 ' RefreshNetwork relists only the Zone 3 group, whose one demo
                                 ' DS8000 is 192.168.100.12.
                                 main.RefreshNetwork()
                                 Dim f = OpenOutputs("192.168.100.12")
                                 Raise(f, "Activated")
                                 ' Both sliders are moved to absolute heights, Y 51 for channel 1
                                 ' and Y 39 for channel 2, by dragging from wherever they start.
                                 Events.Drag(f.ShapeContainer1, f.SliderNet1, 51 - f.SliderNet1.Location.Y)
                                 Events.Drag(f.ShapeContainer1, f.SliderNet2, 39 - f.SliderNet2.Location.Y)
                                 Return f.Label1.Text & " " & f.Label2.Text
                             End Function)
            Threading.Thread.Sleep(1200)
            Dim kept = OnUi(Function()
                                Dim f = StartedMain().myformOutputMgr
                                ' Switching to channel 2 and back to 1 reloads the sliders from
                                ' the stored demo volumes, so Y 51 and 39 must come back.
                                f.btn2.PerformClick()
                                f.btn1.PerformClick()
                                Return f.SliderNet1.Location.Y & " " & f.SliderNet2.Location.Y
                            End Function)
            Assert.Equal("485 675", shown)
            Assert.Equal("51 39", kept)
        Finally
            LeaveDemoMode()
        End Try
    End Sub
End Class
