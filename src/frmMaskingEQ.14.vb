Imports Dart.Snmp
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sliders in the order of their codes in dragging and iHighlighted: 1 = 100 Hz (DS8000 v4),
    ''' 2 to 21 = 125 Hz to 10 kHz, 22 = high-pass, 23 = low-pass, 24 = level, 25 = input level.
    ''' </summary>
    Private Function SliderShapes() As RectangleShape()
        ' A new array is built on each call, and callers index it by slider code minus one. After
        ' the first entry the shape names run one behind the codes: RectangleShape21 is at index
        ' 21 (code 22, high-pass), RectangleShape22 is code 23 (low-pass) and RectangleShape23 is
        ' code 24 (level).
        Return New RectangleShape() {Rectangle100Hz, RectangleShape1, RectangleShape2, RectangleShape3, RectangleShape4, RectangleShape5, RectangleShape6, RectangleShape7, RectangleShape8, RectangleShape9, RectangleShape10, RectangleShape11, RectangleShape12, RectangleShape13, RectangleShape14, RectangleShape15, RectangleShape16, RectangleShape17, RectangleShape18, RectangleShape19, RectangleShape20, RectangleShape21, RectangleShape22, RectangleShape23, RecShapeInput}
    End Function

    ''' <summary>The value labels of the band sliders, codes 1 (100 Hz) to 21 (10 kHz).</summary>
    Private Function BandLabels() As Label()
        ' Entry i here lines up with entry i of SliderShapes, so AlignSliders, GetSoundmasking,
        ' SetSoundmasking and MoveHighlighted all treat band code c as index c - 1 in both arrays.
        Return New Label() {lbl100, lbl125, lbl160, lbl200, lbl250, lbl315, lbl400, lbl500, lbl630, lbl800, lbl1k, lbl1250, lbl1600, lbl2k, lbl2500, lbl3150, lbl4k, lbl5k, lbl6300, lbl8k, lbl10k}
    End Function

    Private Sub frmMaskingEQ_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'on opening, lay the sliders out for the device's EQ range and select a generator (a speaker
        'on the DS8000 v4) unless one is selected; frmMain's opener then reads it from the device
        If Not Me.Visible Then Exit Sub
        ' Set on every showing. FormClosing clears it and resets the home screen only when this
        ' flag and the other editors' flags are all False.
        booGenActive = True
        GetEQRange()
        If DeviceMode = "DS8000 v4" Then
            ' Only the first seven characters are compared, so "Speaker 3" and "Speakers 1-8" are
            ' kept and only a generator name is replaced. The nine-character test below likewise
            ' keeps "Generator B" and "Generators A & B".
            If Mid(cmbGenNo.Text, 1, 7) <> "Speaker" Then cmbGenNo.Text = "Speaker 1"
        ElseIf Mid(cmbGenNo.Text, 1, 9) <> "Generator" Then
            cmbGenNo.Text = "Generator A"
        End If
    End Sub

    Private Sub frmMaskingEQ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'closing hides the window, as the other editors do, so that frmMain can open it again; it
        'closes when the program ends
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' Cleared before the test below, so this editor already counts as closed when the five
        ' flags are checked.
        booGenActive = False
        ' Cancelling the close keeps the form and its slider positions alive. Hide at the end
        ' takes it off screen instead.
        e.Cancel = True
        If booInputActive = False And booOutActive = False And booGenActive = False And booConfigActive = False And booPoELimiterActive = False Then
            frmMain.txtConDevInfo.Text = ""
            ' Navigation is unlocked and the meters hidden only when the device is neither linked
            ' nor mirrored. Otherwise only the device info box is cleared.
            If booLinked = False And booMirrored = False Then
                frmMain.UnLockNavigation()
                frmMain.btnHideMeters_Click(sender, e)
            End If
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Only RectangleShape1 to RectangleShape23 are wired here, so a mouse press selects codes 2 to
    ''' 24 but never Rectangle100Hz or RecShapeInput.
    ''' </summary>
    Private Sub RectangleShape_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RectangleShape1.MouseDown, RectangleShape2.MouseDown, RectangleShape3.MouseDown, RectangleShape4.MouseDown, RectangleShape5.MouseDown, RectangleShape6.MouseDown, RectangleShape7.MouseDown, RectangleShape8.MouseDown, RectangleShape9.MouseDown, RectangleShape10.MouseDown, RectangleShape11.MouseDown, RectangleShape12.MouseDown, RectangleShape13.MouseDown, RectangleShape14.MouseDown, RectangleShape15.MouseDown, RectangleShape16.MouseDown, RectangleShape17.MouseDown, RectangleShape18.MouseDown, RectangleShape19.MouseDown, RectangleShape20.MouseDown, RectangleShape21.MouseDown, RectangleShape22.MouseDown, RectangleShape23.MouseDown
        Dim shpSlider As RectangleShape = sender
        ResetDefaultColor()
        ' Index plus one gives the slider code. Rectangle100Hz holds index 0, so RectangleShape1
        ' at index 1 becomes code 2, the 125 Hz band.
        dragging = Array.IndexOf(SliderShapes(), shpSlider) + 1
        iHighlighted = dragging
        SetHighlight()
        ' The old location and the press point are kept for the drag that follows while dragging
        ' is non-zero. The press point is e.X and e.Y shifted by the slider's Location into the
        ' same coordinates as Location.
        oldShapePosition = shpSlider.Location
        mouseDownX = e.X + shpSlider.Location.X
        mouseDownY = e.Y + shpSlider.Location.Y
    End Sub

    Private Sub ShapeContainer1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseUp
        ' 0 is no slider code, so releasing anywhere on the container ends the drag.
        dragging = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' While booKillClick is set, one click is swallowed and the flag cleared. Otherwise the
        ' highlighted slider moves one step down at once and TimerButtons starts with button ID 3.
        If Not booKillClick Then
            iTimerButtonID = 3
            TimerButtons.Enabled = True
            IncrementDown()
        Else
            booKillClick = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' As Button1, with button ID 4 and an upward step.
        If Not booKillClick Then
            iTimerButtonID = 4
            TimerButtons.Enabled = True
            IncrementUp()
        Else
            booKillClick = False
        End If
    End Sub

    Private Sub btnSelectLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectLeft.Click
        If Not booKillClick Then
            ResetDefaultColor()
            ' The arrows cycle through codes 1 to 24 and wrap, 1 back to 24 and 24 on to 1. The
            ' input level, code 25, is not in the cycle, although SetHighlight and MoveHighlighted
            ' accept it.
            iHighlighted = iHighlighted - 1
            If iHighlighted < 1 Then
                iHighlighted = 24
            End If
            SetHighlight()
        Else
            booKillClick = False
        End If
    End Sub

    Private Sub btnSelectRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRight.Click
        If Not booKillClick Then
            ResetDefaultColor()
            ' Mirror of the left arrow, wrapping 24 on to 1.
            iHighlighted = iHighlighted + 1
            If iHighlighted > 24 Then
                iHighlighted = 1
            End If
            SetHighlight()
        Else
            booKillClick = False
        End If
    End Sub

    Sub ButtonClear()
        btnGenAB.BackColor = Color.WhiteSmoke
        btnGenC.BackColor = Color.WhiteSmoke
        btnGenD.BackColor = Color.WhiteSmoke
    End Sub

    Sub ResetDefaultColor()
        ' All 25 sliders, hidden ones included, go back to the default blue, so only the one
        ' SetHighlight colors next stands out.
        For Each shpSlider As RectangleShape In SliderShapes()
            shpSlider.FillColor = Color.DeepSkyBlue
            shpSlider.FillGradientColor = Color.Blue
        Next
    End Sub

    Sub SetHighlight()
        ' The array has 25 entries at indexes 0 to 24, so 0 (nothing selected) or any code past 25
        ' exits before indexing.
        If iHighlighted < 1 Or iHighlighted > 25 Then Exit Sub
        SliderShapes()(iHighlighted - 1).FillColor = hlightClr
        SliderShapes()(iHighlighted - 1).FillGradientColor = fillGrad
        txtHighLight.Text = iHighlighted
    End Sub

    Sub IncrementUp()
        ' Screen Y grows downward, so up is -1 and IncrementDown's +1 moves the slider lower.
        MoveHighlighted(-1)
    End Sub

    Sub IncrementDown()
        MoveHighlighted(1)
    End Sub

    ''' <summary>
    ''' Moves the highlighted slider one step up (-1) or down (1) within its travel and shows its new
    ''' value, as a drag does: bands 27 to 87, high-pass stops 15 apart, low-pass stops on the odd
    ''' positions to 83 and on every position below, level 24 to 100, input 38 to 90.
    ''' </summary>
    Private Sub MoveHighlighted(ByVal iStep As Integer)
        Dim shpSlider As RectangleShape
        Dim iPos As Integer
        Dim iMin As Integer = 27
        Dim iMax As Integer = 87

        ' Same guard as SetHighlight, so no slider is moved while nothing is highlighted.
        If iHighlighted < 1 Or iHighlighted > 25 Then Exit Sub
        shpSlider = SliderShapes()(iHighlighted - 1)
        iPos = shpSlider.Location.Y + iStep
        ' The high-pass slider jumps 15 pixels, giving stops at 27, 42, 57, 72 and 87, the
        ' positions GetSoundmasking steps through. From 42 a step up gives 27; from 87 a step down
        ' gives 102, which the clamp returns to 87.
        If iHighlighted = 22 Then
            iPos = shpSlider.Location.Y + 15 * iStep
        ElseIf iHighlighted = 23 Then
            ' Below 83, an even position is pushed one more step the same way. From 81 a step down
            ' gives 82, even, so 83; from 83 a step up gives 82, so 81; from 85 a step up lands on
            ' 84, which is kept.
            If iPos < 83 And iPos Mod 2 = 0 Then iPos = iPos + iStep
        ElseIf iHighlighted = 24 Then
            ' Level and input have their own travel. Every other slider, low-pass included, keeps
            ' the band range of 27 to 87.
            iMin = 24
            iMax = 100
        ElseIf iHighlighted = 25 Then
            iMin = 38
            iMax = 90
        End If
        ' The clamp comes after the step, so a band at 27 stepped up stays at 27.
        If iPos < iMin Then iPos = iMin
        If iPos > iMax Then iPos = iMax
        shpSlider.Location = New Point(shpSlider.Location.X, iPos)

        ' The shown value is recomputed from the new position: band labels through cnvEQSlider,
        ' filters and level through their own routines. Those routines read the slider position,
        ' which GetSoundmasking's searches also rely on.
        If iHighlighted <= 21 Then
            BandLabels()(iHighlighted - 1).Text = cnvEQSlider(iPos)
        ElseIf iHighlighted = 22 Then
            lblHpass.Text = cnvHPassSlider(iPos)
        ElseIf iHighlighted = 23 Then
            lowPassLevel()
        ElseIf iHighlighted = 24 Then
            maskingLevel()
        Else
            ' The input level shows the raw position, its dB from Pos2dB and the device value from
            ' Pos2ValOut. These are the same three GetSoundmasking sets from slot 27.
            lblInLevel.Text = iPos
            lblLvldB.Text = Pos2dB(lblInLevel.Text)
            lblInSetVal.Text = Pos2ValOut(iPos)
        End If

        RefreshGraph()
        ' GetSoundmasking clears this same pair after a read.
        booGenDirty = True
        TimerGen1.Enabled = True
    End Sub

    ''' <summary>
    ''' Places each band slider and its track line under the middle of its value label, where
    ''' SliderLocations100Hz has put the labels for the device's EQ range. The 100 Hz column is the
    ''' DS8000 v4's alone.
    ''' </summary>
    Sub AlignSliders()
        Dim i As Integer
        Dim shpSliders() As RectangleShape = SliderShapes()
        Dim lblBands() As Label = BandLabels()
        Dim linTracks() As LineShape = {LineShape100Hz, line1, line2, line3, line4, line5, line6, line7, line8, line9, line10, line11, line12, line13, line14, line15, line16, line17, line18, line19, line20}

        ' Only the 21 band columns are aligned; the filter, level and input sliders keep their
        ' design positions.
        For i = 0 To 20
            ' Integer division centres the slider under its label. A label at Left 100 and Width
            ' 40, with a slider 20 wide, puts the slider at 110 and the track line at 120.
            shpSliders(i).Location = New Point(lblBands(i).Left + (lblBands(i).Width - shpSliders(i).Size.Width) \ 2, shpSliders(i).Location.Y)
            linTracks(i).X1 = lblBands(i).Left + lblBands(i).Width \ 2
            linTracks(i).X2 = linTracks(i).X1
        Next
        ' Other device types hide the 100 Hz slider, its track and both labels, though the loop
        ' above still aligned them.
        Rectangle100Hz.Visible = (DeviceMode = "DS8000 v4")
        LineShape100Hz.Visible = Rectangle100Hz.Visible
        lbl100.Visible = Rectangle100Hz.Visible
        lbl100Hz.Visible = Rectangle100Hz.Visible
    End Sub

    ''' <summary>
    ''' Shows the selected generator (or DS8000 v4 speaker) on the sliders: read from the device into
    ''' maskingCurve, or, while a curve file is being loaded or saved, taken from maskingCurve as it
    ''' is. Generators: 1 = level, 2 to 21 = bands 125 Hz to 10 kHz, 22 to 27 = high-pass, 28 to 30
    ''' = low-pass. Speakers: 1 = level, 2 to 22 = bands 100 Hz to 10 kHz, 23 to 25 = low-pass,
    ''' 27 = input level. A value that no slider position gives leaves the slider where it was.
    ''' </summary>
    Sub GetSoundmasking()
        Dim i As Integer
        Dim iPos As Integer
        Dim iFirst As Integer
        Dim iLowPass As Integer
        Dim iOld As Integer
        Dim shpSliders() As RectangleShape = SliderShapes()
        Dim lblBands() As Label = BandLabels()

        ' In demo mode nothing is read and the sliders keep their positions.
        If booDemoMode = True Then Exit Sub
        Try
            ' While a curve file is loaded or saved, maskingCurve already holds the values, and
            ' reading the device would overwrite them.
            If Not booLoadingCurve Then maskingCurveToArray()

            ' iFirst and iLowPass set the offsets into maskingCurve. Generators fill codes 2 to 21
            ' from slots 2 to 21. Speakers fill codes 1 to 21 from slots 2 to 22, so everything
            ' after the 100 Hz band sits one slot later.
            If DeviceMode = "DS8000 v4" Then
                iFirst = 1
                iLowPass = 23
            Else
                iFirst = 2
                iLowPass = 28
            End If
            For i = iFirst To 21
                ' The slot is i - iFirst + 2: generator code 5 reads slot 5, speaker code 5 reads
                ' slot 6. The raw value is turned into dB, then into a slider position.
                iPos = EQconv(Eq_ValtodB(maskingCurve(i - iFirst + 2)))
                shpSliders(i - 1).Location = New Point(shpSliders(i - 1).Location.X, iPos)
                lblBands(i - 1).Text = cnvEQSlider(iPos)
            Next

            ' The level slider (RectangleShape23, code 24) is found by trial. Each position from
            ' 24 to 100 is tried, maskingLevel turns it into txtGenLevel, and the search stops
            ' when that equals slot 1.
            iOld = RectangleShape23.Location.Y
            For iPos = 24 To 100
                RectangleShape23.Location = New Point(RectangleShape23.Location.X, iPos)
                maskingLevel()
                If Val(txtGenLevel.Text) = maskingCurve(1) Then Exit For
            Next
            ' A full pass without a match leaves iPos at 101, and the slider returns to where it
            ' was.
            If iPos > 100 Then
                RectangleShape23.Location = New Point(RectangleShape23.Location.X, iOld)
                maskingLevel()
            End If

            ' Speakers have no high-pass slots, so only generators search the five high-pass stops
            ' against slot 22, the first of the six high-pass values.
            If DeviceMode <> "DS8000 v4" Then
                iOld = RectangleShape21.Location.Y
                For iPos = 27 To 87 Step 15
                    RectangleShape21.Location = New Point(RectangleShape21.Location.X, iPos)
                    highPassLevel()
                    If Val(txtA1.Text) = maskingCurve(22) Then Exit For
                Next
                ' After the last stop, 87, the counter is 102, which marks no match.
                If iPos > 87 Then
                    RectangleShape21.Location = New Point(RectangleShape21.Location.X, iOld)
                    highPassLevel()
                End If
            End If

            'the third low-pass value is 0 for the steep roll-off
            If maskingCurve(iLowPass + 2) = 0 Then
                rb_6RollOff.Checked = True
            Else
                rb_12RollOff.Checked = True
            End If
            ' This search runs after the roll-off button is set. It tries every position from 27
            ' to 87, comparing txtLowPassLevel with slot 28 for generators or slot 23 for
            ' speakers. No match ends at 88 and restores the old position.
            iOld = RectangleShape22.Location.Y
            For iPos = 27 To 87
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, iPos)
                lowPassLevel()
                If Val(txtLowPassLevel.Text) = maskingCurve(iLowPass) Then Exit For
            Next
            If iPos > 87 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, iOld)
                lowPassLevel()
            End If

            ' Only the DS8000 v4 has an input level, in slot 27. A value that ValToPos maps to 0
            ' or below leaves the input slider alone.
            If DeviceMode = "DS8000 v4" And ValToPos(maskingCurve(27)) > 0 Then
                iPos = ValToPos(maskingCurve(27))
                RecShapeInput.Location = New Point(RecShapeInput.Location.X, iPos)
                lblInLevel.Text = iPos
                lblLvldB.Text = Pos2dB(lblInLevel.Text)
                lblInSetVal.Text = Pos2ValOut(iPos)
            End If

            RefreshGraph()
            'what was just read is no change to write back
            booGenDirty = False
            TimerGen1.Enabled = False
        Catch ex As Exception
            MsgBox("Error in GetSoundmasking. " & ex.Message)
            ' On an error the dirty flag and TimerGen1 keep their previous state, and the error is
            ' counted as well as shown.
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub

    ''' <summary>
    ''' Writes the sliders to the selected generator (or speaker) in the layout GetSoundmasking
    ''' reads; "Speakers 1-8" on the DS8000 v4 goes to every speaker through SetMaskingV4Linked.
    ''' </summary>
    Sub SetSoundmasking()
        Dim i As Integer
        Dim lblBands() As Label = BandLabels()

        If booDemoMode = True Then Exit Sub
        Try
            ' Both filters are recomputed from the slider positions first, so the text boxes read
            ' below match the sliders.
            highPassLevel()
            lowPassLevel()
            ' For "Speakers 1-8", SetMaskingV4Linked does the whole write and maskingCurve is not
            ' filled here.
            If DeviceMode = "DS8000 v4" And cmbGenNo.Text = "Speakers 1-8" Then
                SetMaskingV4Linked()
                Exit Sub
            End If

            maskingCurve(1) = Val(txtGenLevel.Text)
            If DeviceMode = "DS8000 v4" Then
                ' For speakers, the label of code i goes to slot i + 1, so lbl100 goes to slot 2
                ' and lbl10k to slot 22.
                For i = 1 To 21
                    maskingCurve(i + 1) = Eq_dBtoVal(Val(lblBands(i - 1).Text))
                Next
                maskingCurve(23) = Val(txtLowPassLevel.Text)
                maskingCurve(24) = Val(txtLowPassLevel2.Text)
                maskingCurve(25) = Val(txtLowPassLevel3.Text)
                'slot 26, the input channel, keeps what GetSoundmasking read
                maskingCurve(27) = Val(lblInSetVal.Text)
            Else
                ' Generators skip lbl100. Label index i - 1 is code i and goes to slot i, so
                ' lbl125 (index 1) goes to slot 2.
                For i = 2 To 21
                    maskingCurve(i) = Eq_dBtoVal(Val(lblBands(i - 1).Text))
                Next
                ' Slots 22 to 27 take the six high-pass values that highPassLevel has just put in
                ' the text boxes; slots 28 to 30 take the three low-pass values.
                maskingCurve(22) = Val(txtA1.Text)
                maskingCurve(23) = Val(txtA2.Text)
                maskingCurve(24) = Val(txtB1.Text)
                maskingCurve(25) = Val(txtB2.Text)
                maskingCurve(26) = Val(txtC1.Text)
                maskingCurve(27) = Val(txtC2.Text)
                maskingCurve(28) = Val(txtLowPassLevel.Text)
                maskingCurve(29) = Val(txtLowPassLevel2.Text)
                maskingCurve(30) = Val(txtLowPassLevel3.Text)
            End If
            maskingArrayToCurve()
        Catch ex As Exception
            MsgBox("Error in SetSoundmasking. " & ex.Message)
            sysErrorCount = sysErrorCount + 1
        End Try
    End Sub

    ''' <summary>Writes maskingCurve to the rows of the selected generator (or speaker).</summary>
    Sub maskingArrayToCurve()
        Dim i As Integer
        Dim strOIDs() As String

        If booDemoMode = True Then Exit Sub
        ' An empty list means the device type has no row table for the cmbGenNo selection, and
        ' nothing is sent.
        strOIDs = MaskingOIDs()
        If strOIDs.Length = 0 Then Exit Sub

        Dim responseObj As ResponseMessage
        Dim man1 As New ManagerSlave(ManagerSM)
        Dim msg As New SetMessage()
        msg.Community = "Private"
        ' maskingCurve is one-based, so OID i carries slot i + 1. That is 30 values for a
        ' generator and 27 for a speaker.
        For i = 0 To strOIDs.Length - 1
            msg.Variables.Add(New Variable(strOIDs(i), New SimpleType.Integer(maskingCurve(i + 1))))
        Next
        ' All values go to strIP in a single request under the "Private" community. A non-zero
        ' error status is only counted, with no message.
        responseObj = man1.GetResponse(msg, strIP)
        If responseObj.ErrorStatus <> 0 Then sysErrorCount = sysErrorCount + 1
    End Sub

    ''' <summary>
    ''' The OIDs of the selected generator (or speaker) in maskingCurve order: the rows that
    ''' maskingCurveToArray reads. Empty when the device has no such generator.
    ''' </summary>
    Private Function MaskingOIDs() As String()
        Dim i As Integer
        Dim strPrefix As String = ""
        Dim iRows() As Integer = {}

        ' The four DS3000-series types share one row table per generator. Only the prefix differs,
        ' with v1 and v2 each having their own.
        If DeviceMode = "DS3002 v1" Or DeviceMode = "DS3008 v1" Or DeviceMode = "DS3002 v2" Or DeviceMode = "DS3008 v2" Then
            If DeviceMode = "DS3002 v1" Or DeviceMode = "DS3008 v1" Then
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2."
            Else
                strPrefix = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2."
            End If
            ' "Generators A & B" uses Generator A's rows, so that choice reads and writes only
            ' Generator A's block.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                iRows = New Integer() {413, 432, 438, 444, 450, 456, 462, 468, 474, 480, 486, 492, 498, 504, 510, 516, 522, 528, 534, 540, 546, 417, 420, 418, 421, 419, 422, 426, 427, 428}
            ElseIf cmbGenNo.Text = "Generator B" Then
                iRows = New Integer() {6, 295, 301, 307, 313, 319, 325, 331, 337, 343, 349, 355, 361, 367, 373, 379, 385, 391, 397, 403, 409, 280, 283, 281, 284, 282, 285, 289, 290, 291}
            ElseIf cmbGenNo.Text = "Generator C" Then
                iRows = New Integer() {4, 160, 166, 172, 178, 184, 190, 196, 202, 208, 214, 220, 226, 232, 238, 244, 250, 256, 262, 268, 274, 145, 148, 146, 149, 147, 150, 154, 155, 156}
            ElseIf cmbGenNo.Text = "Generator D" Then
                iRows = New Integer() {2, 25, 31, 37, 43, 49, 55, 61, 67, 73, 79, 85, 91, 97, 103, 109, 115, 121, 127, 133, 139, 10, 13, 11, 14, 12, 15, 19, 20, 21}
            End If
        ElseIf DeviceMode = "DS8000 v1" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2."
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                iRows = New Integer() {416, 435, 441, 447, 453, 459, 465, 471, 477, 483, 489, 495, 501, 507, 513, 519, 525, 531, 537, 543, 549, 420, 423, 421, 424, 422, 425, 429, 430, 431}
            ElseIf cmbGenNo.Text = "Generator B" Then
                iRows = New Integer() {6, 298, 304, 310, 316, 322, 328, 334, 340, 346, 352, 358, 364, 370, 376, 382, 388, 394, 400, 406, 412, 154, 157, 155, 158, 156, 159, 292, 293, 294}
            ElseIf cmbGenNo.Text = "Generator C" Then
                iRows = New Integer() {4, 34, 40, 46, 52, 58, 64, 70, 76, 82, 88, 94, 100, 106, 112, 118, 124, 130, 136, 142, 148, 19, 22, 20, 23, 21, 24, 28, 29, 30}
            ElseIf cmbGenNo.Text = "Generator D" Then
                iRows = New Integer() {2, 169, 175, 181, 187, 193, 199, 205, 211, 217, 223, 229, 235, 241, 247, 253, 259, 265, 271, 277, 283, 10, 13, 11, 14, 12, 15, 163, 164, 165}
            End If
        ElseIf DeviceMode = "DS8000 v2" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2."
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                iRows = New Integer() {142, 161, 167, 173, 179, 185, 191, 197, 203, 209, 215, 221, 227, 233, 239, 245, 251, 257, 263, 269, 275, 146, 149, 147, 150, 148, 151, 155, 156, 157}
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' The DS8000 v2 lists only Generators A and B; C or D there gives an empty list.
                iRows = New Integer() {2, 24, 30, 36, 42, 48, 54, 60, 66, 72, 78, 84, 90, 96, 102, 108, 114, 120, 126, 132, 138, 146, 149, 147, 150, 148, 151, 18, 19, 20}
            End If
        ElseIf DeviceMode = "DS8000 v3" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2."
            ' On the DS8000 v3, "Generators A-D" also uses Generator A's rows.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Or cmbGenNo.Text = "Generators A-D" Then
                iRows = New Integer() {413, 432, 438, 444, 450, 456, 462, 468, 474, 480, 486, 492, 498, 504, 510, 516, 522, 528, 534, 540, 546, 417, 420, 418, 421, 419, 422, 426, 427, 428}
            ElseIf cmbGenNo.Text = "Generator B" Then
                iRows = New Integer() {6, 295, 301, 307, 313, 319, 325, 331, 337, 343, 349, 355, 361, 367, 373, 379, 385, 391, 397, 403, 409, 154, 157, 155, 158, 156, 159, 289, 290, 291}
            ElseIf cmbGenNo.Text = "Generator C" Then
                iRows = New Integer() {4, 34, 40, 46, 52, 58, 64, 70, 76, 82, 88, 94, 100, 106, 112, 118, 124, 130, 136, 142, 148, 19, 22, 20, 23, 21, 24, 28, 29, 30}
            ElseIf cmbGenNo.Text = "Generator D" Then
                iRows = New Integer() {2, 169, 175, 181, 187, 193, 199, 205, 211, 217, 223, 229, 235, 241, 247, 253, 259, 265, 271, 277, 283, 10, 13, 11, 14, 12, 15, 163, 164, 165}
            End If
        ElseIf DeviceMode = "DS8000 v4" Then
            strPrefix = "1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2."
            If cmbGenNo.Text = "Speaker 1" Or cmbGenNo.Text = "Speakers 1-8" Then
                ' Each speaker list has 27 rows to match the speaker layout of maskingCurve. Row
                ' 444 is the 26th entry in every speaker list, so slot 26 goes to the same OID for
                ' each speaker.
                iRows = New Integer() {576, 850, 856, 862, 868, 874, 880, 886, 892, 898, 904, 910, 916, 922, 928, 934, 940, 946, 952, 958, 964, 970, 580, 581, 582, 444, 1127}
            ElseIf cmbGenNo.Text = "Speaker 2" Then
                iRows = New Integer() {6, 452, 458, 464, 470, 476, 482, 488, 494, 500, 506, 512, 518, 524, 530, 536, 542, 548, 554, 560, 566, 574, 56, 57, 58, 444, 1136}
            ElseIf cmbGenNo.Text = "Speaker 3" Then
                iRows = New Integer() {974, 984, 990, 996, 1002, 1008, 1014, 1020, 1026, 1032, 1038, 1044, 1050, 1056, 1062, 1068, 1074, 1080, 1086, 1092, 1098, 1104, 978, 979, 980, 444, 1145}
            ElseIf cmbGenNo.Text = "Speaker 4" Then
                iRows = New Integer() {52, 724, 730, 736, 742, 748, 754, 760, 766, 772, 778, 784, 790, 796, 802, 808, 814, 820, 826, 832, 838, 844, 718, 719, 720, 444, 1154}
            ElseIf cmbGenNo.Text = "Speaker 5" Then
                iRows = New Integer() {4, 320, 326, 332, 338, 344, 350, 356, 362, 368, 374, 380, 386, 392, 398, 404, 410, 416, 422, 428, 434, 440, 40, 41, 42, 444, 1163}
            ElseIf cmbGenNo.Text = "Speaker 6" Then
                iRows = New Integer() {2, 194, 200, 206, 212, 218, 224, 230, 236, 242, 248, 254, 260, 266, 274, 280, 286, 292, 298, 304, 310, 316, 46, 47, 48, 444, 1172}
            ElseIf cmbGenNo.Text = "Speaker 7" Then
                iRows = New Integer() {50, 68, 74, 80, 86, 92, 98, 104, 110, 116, 122, 128, 134, 140, 146, 152, 158, 164, 170, 176, 182, 188, 62, 63, 64, 444, 1181}
            ElseIf cmbGenNo.Text = "Speaker 8" Then
                iRows = New Integer() {36, 592, 598, 604, 610, 616, 622, 628, 634, 640, 646, 652, 658, 664, 670, 676, 682, 688, 694, 700, 706, 712, 586, 587, 588, 444, 1190}
            End If
        End If
        ' With no table matched, iRows is empty, and an upper bound of -1 gives the zero-length
        ' array that maskingArrayToCurve tests for.
        Dim strOIDs(iRows.Length - 1) As String
        For i = 0 To iRows.Length - 1
            ' Each OID is the prefix with the row number appended. For DS8000 v1 Generator A, the
            ' first is the prefix followed by 416.
            strOIDs(i) = strPrefix & iRows(i)
        Next
        Return strOIDs
    End Function

End Class
