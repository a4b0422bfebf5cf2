Imports System.Threading
Imports GalmeVan

' The input manager, the input and PoE limiters and the input filters, opened from the main window
' for a device chosen in its list, with the values read back from the device stand-ins.
Public Class InputTests
    Private Const V1 As String = "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2."
    Private Const V2 As String = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2."
    Private Const V3 As String = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
    Private Const DS300xV1 As String = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2."
    Private Const DS300xV2 As String = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2."
    ''' <summary>
    ''' Threshold2dB loads onto the threshold track bars as position 45, and position 41 writes 0,
    ''' so each position is half a decibel: 41 + 2 / 0.5 = 45.
    ''' </summary>
    Private Const Plus6dB As Long = 1071198298
    Private Const Flat As Long = 536870912
    Private Const Threshold2dB As Long = 16777216

    ''' <summary>Chooses the device in the main list; call inside OnUi.</summary>
    Private Shared Function SelectDevice(ByVal ip As String) As frmMain
        ' Set before every device choice, so the flag is already in force when the input manager
        ' or a limiter form is opened for that device.
        booShowLimiterControls = True ' as System Setup's "show limiter controls" sets it
        Return TestHost.SelectDevice(ip)
    End Function

    Private Shared Function OpenInputManager(ByVal ip As String) As frmInput
        Dim main = SelectDevice(ip)
        ' The menu handler is called directly rather than through PerformClick, and DoEvents then
        ' pumps pending window messages before the form reference is read back from the main
        ' window's field.
        main.InputManagerToolStripMenuItem1_Click(Nothing, EventArgs.Empty)
        Application.DoEvents()
        Return main.myformInputMgr
    End Function

    Private Shared Function OpenPoeLimiter(ByVal ip As String) As frmPoElimiter
        Dim main = SelectDevice(ip)
        ' The PoE limiter form is opened with PerformClick and returned from the main window's
        ' field, with no message pumping in between.
        main.PoeLimitersToolStripMenuItem.PerformClick()
        Return main.myformPoElimiter
    End Function

    Private Shared Function OpenInputLimiter(ByVal ip As String) As frmInputLimiter
        SelectDevice(ip).InputLimitersToolStripMenuItem1.PerformClick()
        ' Single throws if no limiter form or more than one is open, so each test that opens one
        ' closes it with its Button2 before another opens.
        Return Application.OpenForms.OfType(Of frmInputLimiter)().Single()
    End Function

    ''' <summary>Moves a track bar as the user does.</summary>
    Private Shared Sub Scroll(ByVal bar As TrackBar, ByVal value As Integer)
        ' Setting Value raises ValueChanged but not Scroll, which WinForms raises only for user
        ' moves, so the form's Scroll handler is reached only through Raise.
        bar.Value = value
        Raise(bar, "Scroll")
    End Sub

    ''' <summary>Waits until the form's timer has sent what was changed.</summary>
    Private Shared Sub WaitSent(ByVal dirty As Func(Of Boolean))
        ' Polls the dirty flag on the UI thread every 100 ms for at most 30 tries, about 3
        ' seconds. It returns silently when time runs out, leaving the assertions to show an
        ' unsent change.
        For i As Integer = 1 To 30
            Thread.Sleep(100)
            If Not OnUi(dirty) Then Return
        Next
    End Sub

    ''' <summary>Runs the test and puts the listed stand-in values back.</summary>
    Private Shared Sub Restoring(ByVal ip As String, ByVal oids As String(), ByVal test As Action)
        ' All values are read before the test runs, so an object listed twice gets the same saved
        ' value in each slot and is restored to it. CLng needs each value read to be numeric text.
        Dim saved = oids.Select(Function(o) SnmpGet(ip, o)).ToList()
        Try
            test()
        Finally
            ' Runs even if the test or its assertions throw, and writes the saved values back in
            ' list order.
            For i As Integer = 0 To oids.Length - 1
                SnmpSet(ip, oids(i), CLng(saved(i)))
            Next
        End Try
    End Sub

    ' Input 2's first EQ band, level and (DS3002/DS3008) limiter threshold and soft knee.
    <Theory>
    <InlineData("127.0.0.2", V1, 650, 568, 0)>
    <InlineData("127.0.0.3", V2, 675, 294, 0)>
    <InlineData("127.0.0.4", V3, 794, 571, 0)>
    <InlineData("127.0.0.6", DS300xV1, 856, 574, 847)>
    <InlineData("127.0.0.7", DS300xV1, 856, 574, 847)>
    <InlineData("127.0.0.8", DS300xV2, 860, 564, 851)>
    <InlineData("127.0.0.9", DS300xV2, 860, 564, 851)>
    Public Sub ChoosingAnInputLoadsItsEqLevelAndLimiter(ByVal ip As String, ByVal table As String, ByVal band As Integer, ByVal level As Integer, ByVal threshold As Integer)
        ' The slots are band, level, threshold and the next object (the soft knee); for row .6
        ' that is 847 and 848. With threshold 0 the last two fall back to the band object, so the
        ' array stays four long and those slots are only saved and restored.
        Dim oids = {table & band, table & level, table & If(threshold > 0, threshold, band), table & If(threshold > 0, threshold + 1, band)}
        Restoring(ip, oids,
            Sub()
                SnmpSet(ip, oids(0), Plus6dB)
                SnmpSet(ip, oids(1), 212721140L) ' +4.0 dB
                If threshold > 0 Then SnmpSet(ip, oids(2), Threshold2dB)
                If threshold > 0 Then SnmpSet(ip, oids(3), 113246208L) ' knee 13.5 dB
                ' Everything that touches the form runs in one OnUi call. The Finally closes the
                ' form even if reading a control throws, so the next row opens a fresh one.
                Dim shown = OnUi(Function()
                                     Dim form = OpenInputManager(ip)
                                     Try
                                         form.btn2.PerformClick()
                                         ' Devices without a limiter show band and level in other
                                         ' controls (txtEQ1S, Label16), and the fourth slot is
                                         ' left empty to match the expected array.
                                         If threshold = 0 Then Return {form.cmbInputNo.Text, form.txtEQ1S.Text, form.Label16.Text, ""}
                                         Return {form.cmbInputNo.Text, form.txtEQ1.Text, form.lblInLevel.Text, form.TrkThreshold.Value & " " & form.trkSoftKnee.Value}
                                     Finally
                                         form.Close()
                                     End Try
                                 End Function)
                Assert.Empty(Dialogs)
                Assert.EndsWith(" 2", shown(0))
                ' Expected values: the band's +6 dB shown as "6", the level as "4.0", and for
                ' limiter devices threshold 45 (2 dB) with knee 27, twice the 13.5 dB written.
                Assert.Equal({"6", "4.0", If(threshold > 0, "45 27", "")}, shown.Skip(1).ToArray())
            End Sub)
    End Sub

    ' Input 1: "Flat", then a drag of the first band up 12 pixels (+6 dB), the level dragged to the
    ' top (+10 dB) and lowered one step with the button (+9.5 dB), and the limiter threshold moved.
    <Theory>
    <InlineData("127.0.0.2", V1, 686, 567, 0)>
    <InlineData("127.0.0.3", V2, 734, 293, 0)>
    <InlineData("127.0.0.4", V3, 845, 570, 0)>
    <InlineData("127.0.0.6", DS300xV1, 900, 573, 891)>
    <InlineData("127.0.0.7", DS300xV1, 900, 573, 891)>
    <InlineData("127.0.0.8", DS300xV2, 906, 563, 897)>
    <InlineData("127.0.0.9", DS300xV2, 906, 563, 897)>
    Public Sub MovingSlidersButtonsAndTrackBarsWritesTheInput(ByVal ip As String, ByVal table As String, ByVal band As Integer, ByVal level As Integer, ByVal threshold As Integer)
        ' The slots are band 1, band 1 plus 6, level, threshold, and threshold plus 2 (the ratio).
        ' On rows without a limiter the last two fall back to the band object.
        Dim oids = {table & band, table & (band + 6), table & level, table & If(threshold > 0, threshold, band), table & If(threshold > 0, threshold + 2, band)}
        Restoring(ip, oids,
            Sub()
                ' Written first so the Flat click has a non-flat value to reset; slot 1 is then
                ' expected to read Flat.
                SnmpSet(ip, oids(1), Plus6dB)
                OnUi(Sub()
                         Dim form = OpenInputManager(ip)
                         If threshold = 0 Then
                             form.Button2S.PerformClick()
                             ' Negative offsets move the shapes upward. The -100 drag takes the
                             ' level slider to its top, +10 dB.
                             Drag(form.ShapeContainer2, form.RectangleShape2, -12)
                             Drag(form.ShapeContainer2, form.SliderInputLevel8000, -100)
                         Else
                             form.Button2.PerformClick()
                             Drag(form.ShapeContainer3, form.RectangleShape9, -12)
                             Drag(form.ShapeContainer3, form.SliderInputLevel, -100)
                             ' Position 45 is 2 dB, checked against Threshold2dB, and ratio
                             ' position 5 is the 5:1 checked on the last slot.
                             Scroll(form.TrkThreshold, 45)
                             Scroll(form.trkRatio, 5)
                         End If
                         ' The level's one-step-down button is driven by a raised press and
                         ' release pair, not PerformClick.
                         Raise(form.Button1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                         Raise(form.Button1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                     End Sub)
                ' The form sends its changes from a timer, so the checks wait until booInDirty
                ' clears before reading the device.
                WaitSent(Function() booInDirty)
                ' Closed through the main window's field, because the form variable belongs to the
                ' earlier lambda.
                OnUi(Sub() StartedMain().myformInputMgr.Close())
                Assert.Empty(Dialogs)
                Assert.Equal(Plus6dB.ToString(), SnmpGet(ip, oids(0)))
                Assert.Equal(Flat.ToString(), SnmpGet(ip, oids(1)))
                ' The top level, +10 dB, lowered by one button step to +9.5 dB.
                Assert.Equal("400690383", SnmpGet(ip, oids(2)))
                If threshold > 0 Then Assert.Equal(Threshold2dB.ToString(), SnmpGet(ip, oids(3)))
                If threshold > 0 Then Assert.Equal("-1717986918", SnmpGet(ip, oids(4)))   ' 5:1
            End Sub)
    End Sub

    ' DS8000 v3 lists channels 7 and 8 only as a pair: button 7 chooses it and a level set goes to both.
    <Fact>
    Public Sub ThePairSevenAndEightTakesTheLevelOnBothChannels()
        ' The level objects of channels 7 and 8; both are saved and restored.
        Dim oids = {V3 & "576", V3 & "577"}
        Restoring("127.0.0.4", oids,
            Sub()
                OnUi(Sub()
                         Dim form = OpenInputManager("127.0.0.4")
                         form.btn7.PerformClick()
                         Drag(form.ShapeContainer2, form.SliderInputLevel8000, -100)
                     End Sub)
                WaitSent(Function() booInDirty)
                OnUi(Sub() StartedMain().myformInputMgr.Close())
                Assert.Empty(Dialogs)
                ' A single drag on the pair must leave the same value on both channels.
                Assert.Equal({"424432963", "424432963"}, oids.Select(Function(o) SnmpGet("127.0.0.4", o)).ToArray())
            End Sub)
    End Sub

    ' Speaker 2's PoE limiter threshold: loaded on choosing the speaker, written when moved.
    <Theory>
    <InlineData("127.0.0.3", V2 & "917")>
    <InlineData("127.0.0.4", V3 & "1040")>
    Public Sub PoeLimiterLoadsAndWritesTheSpeakersThreshold(ByVal ip As String, ByVal oid As String)
        ' Declared outside the lambdas so the later OnUi call can click the form's Button1 after
        ' the wait.
        Dim form As frmPoElimiter = Nothing
        Restoring(ip, {oid},
            Sub()
                SnmpSet(ip, oid, Threshold2dB)
                Dim loaded = OnUi(Function()
                                      form = OpenPoeLimiter(ip)
                                      ' Setting the combo text chooses the speaker, and its
                                      ' threshold is already loaded when the track bar is read on
                                      ' the next line.
                                      form.cmbPoELimiterCh.Text = "Speaker 2"
                                      Dim value = form.TrkThreshold.Value
                                      Scroll(form.TrkThreshold, 41)
                                      Return value
                                  End Function)
                WaitSent(Function() booPoEDirty)
                OnUi(Sub() form.Button1.PerformClick())
                Assert.Empty(Dialogs)
                Assert.Equal(45, loaded)
                ' Position 41 writes 0, four half-decibel steps below the 45 loaded for 2 dB.
                Assert.Equal("0", SnmpGet(ip, oid))
            End Sub)
    End Sub

    ' Network 2's input limiter threshold (DS8000 v2): loaded on choosing the input, written when moved.
    <Fact>
    Public Sub InputLimiterLoadsAndWritesTheInputsThreshold()
        Dim oid = V2 & "666"
        Dim form As frmInputLimiter = Nothing
        Restoring("127.0.0.3", {oid},
            Sub()
                SnmpSet("127.0.0.3", oid, Threshold2dB)
                Dim loaded = OnUi(Function()
                                      form = OpenInputLimiter("127.0.0.3")
                                      form.cmbInputLimiterCh.Text = "Network 2"
                                      Dim value = form.TrkThreshold.Value
                                      Scroll(form.TrkThreshold, 41)
                                      Return value
                                  End Function)
                ' Waits for the first send so that atZero holds the value written for position 41.
                WaitSent(Function() booNetLimiterDirty)
                Dim atZero = SnmpGet("127.0.0.3", oid)
                OnUi(Sub() Scroll(form.TrkThreshold, 43))   ' 1.0 dB, two half-decibel steps up
                WaitSent(Function() booNetLimiterDirty)
                OnUi(Sub() form.Button2.PerformClick())
                Assert.Empty(Dialogs)
                Assert.Equal(45, loaded)
                Assert.Equal("0", atZero)
                ' Position 43 (1.0 dB) sends &H800000, which CStr formats in decimal as 8388608.
                Assert.Equal(CStr(&H800000), SnmpGet("127.0.0.3", oid))
            End Sub)
    End Sub

    ' The stand-in's meters read 512 (half scale; a Set cannot change them): in none of the bar
    ' ranges, so both bars drop to 0, and "above" lights.
    <Fact>
    Public Sub PoeAndInputLimiterMetersFollowTheStandIn()
        ' DS8000 v2 speaker 1: PoE gain reduction 230 (1050000000 draws 50 of 100), knee state 229.
        Const poeMeter As String = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2."
        Dim poe As frmPoElimiter = Nothing
        Dim limiter As frmInputLimiter = Nothing
        ' Kept out of Restoring: the Finally puts this meter object back to 512, the value the
        ' other meter objects keep.
        SnmpSet("127.0.0.3", poeMeter & "230", 1050000000)
        Try
            OnUi(Sub()
                     poe = OpenPoeLimiter("127.0.0.3")
                     poe.cmbPoELimiterCh.Text = "Speaker 1"
                     limiter = OpenInputLimiter("127.0.0.3")
                     ' The controls are preset to values other than those expected (height 0 where
                     ' 50 is expected, 50 where 0 is, gray where red is), so the checks pass only
                     ' if the forms' timers redraw them.
                     poe.PoEMeter.Height = 0
                     poe.lblabove.ForeColor = System.Drawing.Color.Gray
                     limiter.InLimiterMeter.Height = 50
                     limiter.lblAbove.ForeColor = System.Drawing.Color.Gray
                 End Sub)
            ' Gives the forms' timers 400 ms to read the meters and redraw.
            Thread.Sleep(400)
            Dim shown = OnUi(Function() {poe.PoEMeter.Height, poe.lblabove.ForeColor.ToArgb(), limiter.InLimiterMeter.Height, limiter.lblAbove.ForeColor.ToArgb()})
            OnUi(Sub()
                     ' Both forms are closed before the assertions run, so a failed check leaves
                     ' no limiter form open for the Single lookup in later tests.
                     poe.Button1.PerformClick()
                     limiter.Button2.PerformClick()
                 End Sub)
            Assert.Empty(Dialogs)
            Dim red = System.Drawing.Color.Red.ToArgb()
            ' The PoE bar stands at 50 for 1050000000. The limiter meter's 512 lies in none of its
            ' bar ranges, so that bar drops to 0, and "above" turns red on both forms.
            Assert.Equal({50, red, 0, red}, shown)
        Finally
            SnmpSet("127.0.0.3", poeMeter & "230", 512)
        End Try
    End Sub

    ' DS8000 v3: "60 Hz" saves its coefficients to all six inputs (inputs 1 and 6); a frequency
    ' typed that is not in the list changes nothing.
    <Fact>
    Public Sub InputFiltersSaveTheChosenFrequency()
        ' The three objects checked are saved once and restored after both passes.
        Restoring("127.0.0.4", {V3 & "836", V3 & "839", V3 & "581"},
            Sub()
                ' The second pass expects the same values as the first, because "50 Hz" is typed
                ' but not in the list, so OK must leave the 60 Hz coefficients in place.
                For Each hz In {"60 Hz", "50 Hz"}
                    OnUi(Sub()
                             Dim main = SelectDevice("127.0.0.4")
                             main.InputFiltersToolStripMenuItem1.PerformClick()
                             ' The filters form is reached through its default instance in
                             ' My.Forms, not through a field of the main window.
                             Dim form = GalmeVan.My.MyProject.Forms.frmInFilters
                             form.cmbHz1.Text = hz
                             form.btnOK.PerformClick()
                         End Sub)
                    Assert.Empty(Dialogs)
                    Assert.Equal("2116543617", SnmpGet("127.0.0.4", V3 & "836"))
                    Assert.Equal("2134613557", SnmpGet("127.0.0.4", V3 & "839"))
                    Assert.Equal("2116543617", SnmpGet("127.0.0.4", V3 & "581"))
                Next
            End Sub)
    End Sub
End Class
