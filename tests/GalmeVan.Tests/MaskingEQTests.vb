Imports GalmeVan

' The masking generators and EQ window (frmMaskingEQ) on each kind of stand-in: generator A, or
' speaker 1 on the DS8000 v4. The rows are those of the window's first generator (or speaker):
' level, 125 Hz band, first high-pass value (none on the v4) and first low-pass value.
Public Class MaskingEQTests
    Implements IDisposable
    Private Const Plus3dB As Integer = 758350319, Plus5dB As Integer = 954706488, ZerodB As Integer = 536870912

    ''' <summary>
    ''' Closes the window if it is open, selects the device in the main list and opens the window from
    ''' the list's menu (the Device menu has no masking item for the DS8000 v4).
    ''' </summary>
    Private Function OpenMasking(ByVal ip As String) As frmMaskingEQ
        Dim main = StartedMain()
        ' The window is closed first so that reopening it reloads every value from the newly
        ' selected device.
        If main.myformMasking.Visible Then main.myformMasking.Close()
        SelectDevice(ip)
        main.ListView1.ContextMenuStrip.Show(main.ListView1, New Drawing.Point(60, 40))
        main.ListView1.ContextMenuStrip.Items("ToolStripGenerators").PerformClick()
        ' The main window holds one masking window instance. Later calls from other tests see the
        ' same form.
        Return main.myformMasking
    End Function

    ''' <summary>Drags a slider to the given height.</summary>
    Private Sub Drag(ByVal f As frmMaskingEQ, ByVal slider As Microsoft.VisualBasic.PowerPacks.RectangleShape, ByVal toY As Integer)
        ' Events.Drag takes a distance, so the target height is turned into an offset from where
        ' the slider is now. For example, a slider at Y 51 dragged to 41 moves by -10.
        Events.Drag(f.ShapeContainer1, slider, toY - slider.Location.Y)
    End Sub

    ''' <summary>Presses and releases a button whose handlers act on the mouse.</summary>
    Private Sub Click(ByVal b As Control)
        ' The events are raised directly at point (3,3), because the handlers listen to MouseDown
        ' and MouseUp rather than Click.
        Raise(b, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0))
        Raise(b, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0))
    End Sub

    ''' <summary>The value the device holds once the window's write timer has sent it.</summary>
    Private Function ReadBack(ByVal ip As String, ByVal oid As String, ByVal expected As Integer) As String
        Dim value As String = ""
        ' Polls up to 30 times, 100 ms apart, about three seconds in all. The last value read is
        ' returned even without a match, so a failed assertion shows what the device holds.
        For i = 1 To 30
            value = SnmpGet(ip, oid)
            If value = CStr(expected) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return value
    End Function

    ''' <summary>
    ''' Types the path into the file dialog that opens meanwhile and presses its Save/Open button
    ''' (OnUi, told None, leaves the dialog open for that).
    ''' </summary>
    Private Sub InFileDialog(ByVal f As Form, ByVal path As String, ByVal action As Action)
        ' done makes sure the path is typed and the button pressed once, even though the timer
        ' fires every 50 ms.
        Dim done As Boolean = False
        ' The timer callback runs off the UI thread, so it marshals its work onto the window's
        ' thread with BeginInvoke.
        Using t As New Threading.Timer(Sub() f.BeginInvoke(New Action(
            Sub()
                For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If d.Modal And Not done Then
                        ' The file-name box is taken to be the first editable drop-down combo in
                        ' the modal dialog.
                        Dim name = d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                        name.Text = path
                        done = True
                        d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                    End If
                Next
            End Sub)), Nothing, 50, 50)
            ' The action shows the modal dialog and blocks until it closes. The timer fills the
            ' dialog in meanwhile and is disposed once OnUi returns.
            OnUi(action, DialogResult.None)
        End Using
    End Sub

    ''' <summary>
    ''' Closes the window after each test, as its user does, and lets the main window repaint where it
    ''' was: a paint still running when the tests are unloaded breaks Mono's unloading.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub() StartedMain().myformMasking.Close())
        Threading.Thread.Sleep(300)
        OnUi(Sub() Application.DoEvents())
    End Sub

    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3", 416, 435)>
    <InlineData("127.0.0.3", "13.63.24.46.18.3", 142, 161)>
    <InlineData("127.0.0.4", "8.4.58.63.18.4", 413, 432)>
    <InlineData("127.0.0.5", "55.25.48.5.15.4", 576, 856)>
    <InlineData("127.0.0.6", "19.39.4.53.31.1", 413, 432)>
    <InlineData("127.0.0.9", "1.47.8.4.51.3", 413, 432)>
    Public Sub OpensShowingTheSelectedCurveOfTheDevice(ByVal ip As String, ByVal table As String, ByVal level As Integer, ByVal band125 As Integer)
        Dim rows = "1.3.6.1.4.1.2680.1.4.2." & table & ".2.1.2."
        SnmpSet(ip, rows & band125, Plus3dB)
        ' The raw level 5988180 is expected to show as "-4".
        SnmpSet(ip, rows & level, 5988180)
        Dim shown = OnUi(Function()
                             Dim f = OpenMasking(ip)
                             Return f.cmbGenNo.Text & " " & f.lbl125.Text & " " & f.RectangleShape1.Location.Y & " " & f.lblLevel.Text
                         End Function)
        ' On the band sliders, 0 dB sits at Y 51 and each decibel moves 2 pixels up, so +3 dB lies
        ' at Y 45. The DS8000 v4 names its first entry "Speaker 1".
        Assert.Equal(If(ip = "127.0.0.5", "Speaker 1", "Generator A") & " 3 45 -4", shown)
    End Sub

    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3", 416, 435)>
    <InlineData("127.0.0.3", "13.63.24.46.18.3", 142, 161)>
    <InlineData("127.0.0.4", "8.4.58.63.18.4", 413, 432)>
    <InlineData("127.0.0.5", "55.25.48.5.15.4", 576, 856)>
    <InlineData("127.0.0.6", "19.39.4.53.31.1", 413, 432)>
    <InlineData("127.0.0.9", "1.47.8.4.51.3", 413, 432)>
    Public Sub DraggingABandAndTheLevelWritesThem(ByVal ip As String, ByVal table As String, ByVal level As Integer, ByVal band125 As Integer)
        Dim rows = "1.3.6.1.4.1.2680.1.4.2." & table & ".2.1.2."
        Dim shown = OnUi(Function()
                             Dim f = OpenMasking(ip)
                             ' Dragging the 125 Hz slider to Y 41 sets +5 dB (51 - 2·5), and the
                             ' level slider at Y 58 reads -5.
                             Drag(f, f.RectangleShape1, 41)
                             Drag(f, f.RectangleShape23, 58)
                             Return f.lbl125.Text & " " & f.lblLevel.Text
                         End Function)
        Assert.Equal("5 -5", shown)
        ' The window's write timer sends the values after the UI call returns, so they are polled
        ' for rather than read once.
        Assert.Equal(CStr(Plus5dB), ReadBack(ip, rows & band125, Plus5dB))
        Assert.Equal("5336971", ReadBack(ip, rows & level, 5336971))
    End Sub

    <Fact>
    Public Sub OnTheDS8000v4SpeakersOneToEightTakeTheDraggedBandTogether()
        Dim rows = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2."
        ' The 125 Hz rows of speakers 1 to 8 on the DS8000 v4, in that order.
        Dim speakers125() As Integer = {856, 458, 990, 730, 326, 200, 74, 598}
        For Each band125 In speakers125
            ' Every row is reset to 0 dB first, so each later +5 dB reading proves that its
            ' speaker was written.
            SnmpSet("127.0.0.5", rows & band125, ZerodB)
        Next
        OnUi(Sub()
                 Dim f = OpenMasking("127.0.0.5")
                 ' Choosing the "Speakers 1-8" group makes one drag write the band to all eight
                 ' rows.
                 f.cmbGenNo.Text = "Speakers 1-8"
                 Drag(f, f.RectangleShape1, 41)
             End Sub)
        For Each band125 In speakers125
            Assert.Equal(CStr(Plus5dB), ReadBack("127.0.0.5", rows & band125, Plus5dB))
        Next
        ' The window instance outlives the test, so the choice is put back to "Speaker 1" for
        ' later tests.
        OnUi(Sub() StartedMain().myformMasking.cmbGenNo.Text = "Speaker 1")
    End Sub

    ''' <summary>
    ''' For the DS8000 v4, highPass 0 means the window has no high-pass slider, so only the low-pass
    ''' part runs.
    ''' </summary>
    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3", 420, 429)>
    <InlineData("127.0.0.3", "13.63.24.46.18.3", 146, 155)>
    <InlineData("127.0.0.4", "8.4.58.63.18.4", 417, 426)>
    <InlineData("127.0.0.5", "55.25.48.5.15.4", 0, 580)>
    <InlineData("127.0.0.6", "19.39.4.53.31.1", 417, 426)>
    <InlineData("127.0.0.9", "1.47.8.4.51.3", 417, 426)>
    Public Sub DraggingTheHighPassAndLowPassWritesThem(ByVal ip As String, ByVal table As String, ByVal highPass As Integer, ByVal lowPass As Integer)
        Dim rows = "1.3.6.1.4.1.2680.1.4.2." & table & ".2.1.2."
        ' The row two after the low-pass value holds the roll-off, and 1 selects the 12 dB choice
        ' that rb_12RollOff shows.
        SnmpSet(ip, rows & (lowPass + 2), 1) ' the 2nd order roll-off
        Dim shown = OnUi(Function()
                             Dim f = OpenMasking(ip)
                             ' The high-pass slider at Y 72 reads "200" and writes 2069429025.
                             If highPass > 0 Then Drag(f, f.RectangleShape21, 72)
                             ' The low-pass slider at Y 43 writes two rows, lowPass and lowPass +
                             ' 1, and reads "4k".
                             Drag(f, f.RectangleShape22, 43)
                             Return f.lblHpass.Text & " " & f.rb_12RollOff.Checked
                         End Function)
        ' The shown text is only checked where a high-pass slider exists.
        If highPass > 0 Then
            Assert.Equal("200 True", shown)
            Assert.Equal("2069429025", ReadBack(ip, rows & highPass, 2069429025))
        End If
        Assert.Equal("1025621547", ReadBack(ip, rows & lowPass, 1025621547))
        Assert.Equal("1859775393", ReadBack(ip, rows & (lowPass + 1), 1859775393))
        Assert.Equal("4k", OnUi(Function() StartedMain().myformMasking.lblLowPass.Text))
    End Sub

    ' DS8000 v2 generator A: its 2 kHz band is row 233 and its fifth filter value row 148.
    <Fact>
    Public Sub OnTheDS8000v2GeneratorAReadsAndWritesItsOwnRows()
        Dim rows = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2."
        SnmpSet("127.0.0.3", rows & 233, Plus3dB)
        ' Row 148 starts at 0, so reading back 1 after a band drag shows that the drag wrote
        ' generator A's own row.
        SnmpSet("127.0.0.3", rows & 148, 0)
        Try
            Dim shown = OnUi(Function()
                                 Dim f = OpenMasking("127.0.0.3")
                                 Dim band = f.lbl2k.Text
                                 Drag(f, f.RectangleShape1, 41)
                                 Return band
                             End Function)
            Assert.Equal("3", shown)
            ' The restore in Finally uses ZerodB for both rows, whatever they held before.
            Assert.Equal("1", ReadBack("127.0.0.3", rows & 148, 1))
        Finally
            SnmpSet("127.0.0.3", rows & 233, ZerodB)
            SnmpSet("127.0.0.3", rows & 148, ZerodB)
        End Try
    End Sub

    <Theory>
    <InlineData("127.0.0.2", "10.6.10.62.54.3", 435)>
    <InlineData("127.0.0.3", "13.63.24.46.18.3", 161)>
    <InlineData("127.0.0.4", "8.4.58.63.18.4", 432)>
    <InlineData("127.0.0.5", "55.25.48.5.15.4", 856)>
    <InlineData("127.0.0.6", "19.39.4.53.31.1", 432)>
    <InlineData("127.0.0.9", "1.47.8.4.51.3", 432)>
    Public Sub TheUpAndDownButtonsStepTheSelectedBand(ByVal ip As String, ByVal table As String, ByVal band125 As Integer)
        Dim rows = "1.3.6.1.4.1.2680.1.4.2." & table & ".2.1.2."
        SnmpSet(ip, rows & band125, ZerodB)
        Dim shown = OnUi(Function()
                             Dim f = OpenMasking(ip)
                             ' The click lands at Y 54, inside the slider that starts from 0 dB at
                             ' Y 51.
                             Raise(f.ShapeContainer1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, f.RectangleShape1.Location.X + 3, 54, 0)) ' a click on the slider selects it
                             Raise(f.ShapeContainer1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, f.RectangleShape1.Location.X + 3, 54, 0))
                             Click(f.Button2)
                             Click(f.Button2)
                             ' From 0 dB, the three steps end at +0.5 dB: Y 50, raw 568682513.
                             Click(f.Button1)
                             Return f.lbl125.Text & " " & f.RectangleShape1.Location.Y
                         End Function)
        Assert.Equal("0.5 50", shown)
        Assert.Equal("568682513", ReadBack(ip, rows & band125, 568682513))
    End Sub

    ''' <summary>The band sliders, 125 Hz to 10 kHz.</summary>
    Private Function BandSliders(ByVal f As frmMaskingEQ) As Microsoft.VisualBasic.PowerPacks.RectangleShape()
        ' The order is the band order, so index k is the k-th band counted from 125 Hz. Bands and
        ' the curve test depend on it.
        Return {f.RectangleShape1, f.RectangleShape2, f.RectangleShape3, f.RectangleShape4, f.RectangleShape5, f.RectangleShape6, f.RectangleShape7, f.RectangleShape8, f.RectangleShape9, f.RectangleShape10,
                f.RectangleShape11, f.RectangleShape12, f.RectangleShape13, f.RectangleShape14, f.RectangleShape15, f.RectangleShape16, f.RectangleShape17, f.RectangleShape18, f.RectangleShape19, f.RectangleShape20}
    End Function

    Private Function Bands(ByVal f As frmMaskingEQ) As String
        ' The sliders' Y positions, joined with spaces, serve as a snapshot of the whole curve.
        Return String.Join(" ", BandSliders(f).Select(Function(b) b.Location.Y))
    End Function

    <Theory>
    <InlineData("127.0.0.2")>
    <InlineData("127.0.0.3")>
    <InlineData("127.0.0.4")>
    <InlineData("127.0.0.5")>
    <InlineData("127.0.0.6")>
    <InlineData("127.0.0.9")>
    Public Sub ACurveSavedToAFileLoadsBack(ByVal ip As String)
        ' The folder beside the program where the curve dialogs open, as the program's build makes it.
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "files")).FullName
        ' A GUID name keeps each run's curve file apart from earlier files in the shared folder.
        Dim path = IO.Path.Combine(folder, "maskingeq-" & Guid.NewGuid().ToString("N") & ".txt")
        ' The form is taken out of the UI call and used again in the later ones. It is the same
        ' instance the main window holds.
        Dim f = OnUi(Function() OpenMasking(ip))
        Dim saved = OnUi(Function()
                             For k = 0 To 19
                                 ' Band k goes to Y 30 + 2k (30, 32, … 68). Every band gets its
                                 ' own height, so a band loaded into the wrong slider changes the
                                 ' snapshot.
                                 Drag(f, BandSliders(f)(k), 30 + 2 * k)
                             Next
                             Return Bands(f)
                         End Function)
        ' The pause lets the write timer send the curve before the save dialog blocks the UI
        ' thread.
        Threading.Thread.Sleep(500)
        InFileDialog(f, path, Sub() f.Button4.PerformClick())
        OnUi(Sub()
                 For Each b In BandSliders(f)
                     ' Every band is flattened to 0 dB (Y 51), so only a working load can bring
                     ' the saved heights back.
                     Drag(f, b, 51)
                 Next
             End Sub)
        Threading.Thread.Sleep(500)
        InFileDialog(f, path, Sub() f.Button3.PerformClick())
        Assert.Equal(saved, OnUi(Function() Bands(f)))
        ' Reopening the window reloads from the device, so this checks that the load also wrote
        ' the curve to the device.
        Assert.Equal(saved, OnUi(Function() Bands(OpenMasking(ip)))) ' as the device now holds them
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub AfterACancelledLoadCurveAnotherGeneratorShowsAndWritesItsOwnCurve()
        Dim rows = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
        SnmpSet("127.0.0.4", rows & 432, ZerodB)   ' generator A, 125 Hz
        ' Generator D's 125 Hz row starts at +3 dB, so its value shows whether D's curve was
        ' really loaded.
        SnmpSet("127.0.0.4", rows & 169, Plus3dB)   ' generator D, 125 Hz
        Try
            Dim f = OnUi(Function() OpenMasking("127.0.0.4"))
            ' The load dialog is dismissed with Cancel, and the window has to go on working
            ' afterwards.
            OnUi(Sub() f.Button3.PerformClick(), DialogResult.Cancel)
            Dim shown = OnUi(Function()
                                 f.cmbGenNo.Text = "Generator D"
                                 Dim band125 = f.lbl125.Text
                                 ' RectangleShape2, the second band, is dragged to +5 dB and
                                 ' should land in D's row 175.
                                 Drag(f, f.RectangleShape2, 41)
                                 Return band125
                             End Function)
            Assert.Equal("3", shown)
            Assert.Equal(CStr(Plus5dB), ReadBack("127.0.0.4", rows & 175, Plus5dB))
            ' D's 125 Hz row must keep its +3 dB, which shows the drag wrote only the dragged
            ' band.
            Assert.Equal(CStr(Plus3dB), SnmpGet("127.0.0.4", rows & 169))
        Finally
            SnmpSet("127.0.0.4", rows & 169, ZerodB)
            SnmpSet("127.0.0.4", rows & 175, ZerodB)
            OnUi(Sub() StartedMain().myformMasking.cmbGenNo.Text = "Generator A")
        End Try
    End Sub

    <Fact>
    Public Sub OnA100HzRangeDeviceThe10kHzSliderTakesTheFirstColumn()
        Dim range = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544"
        ' Writing 2141049338 to row 544 puts the device in its 100 Hz range. 1602741433 restores
        ' it in Finally.
        SnmpSet("127.0.0.4", range, 2141049338)
        Try
            Dim shown = OnUi(Function()
                                 Dim f = OpenMasking("127.0.0.4")
                                 Return f.lbl20.Text & " " & f.RectangleShape20.Location.X & " " & f.line20.X1 & " " & f.RectangleShape1.Location.X
                             End Function)
            ' In that range the last slider is labelled "100" and moved left, to X 34 with its
            ' line at 42, ahead of the 125 Hz slider at X 60.
            Assert.Equal("100 34 42 60", shown)
        Finally
            SnmpSet("127.0.0.4", range, 1602741433)
            ' Reopening the window after the restore brings back the normal layout for later
            ' tests.
            OnUi(Sub() OpenMasking("127.0.0.4"))
        End Try
    End Sub
End Class
