Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sliders by the code that dragging and iHighlighted hold: 1 to 7 are RectangleShape2 to
    ''' RectangleShape8, 8 is SliderInputLevel8000, 9 to 14 are RectangleShape9 to RectangleShape14,
    ''' 15 is SliderInputLevel, 16 is RecSliderLvl and 17 to 24 are Rec1 to Rec8. Slot 0 is empty.
    ''' </summary>
    Private Function Sliders() As Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Return New Microsoft.VisualBasic.PowerPacks.RectangleShape() {Nothing, RectangleShape2, RectangleShape3, RectangleShape4, RectangleShape5, RectangleShape6, RectangleShape7, RectangleShape8, SliderInputLevel8000, _
            RectangleShape9, RectangleShape10, RectangleShape11, RectangleShape12, RectangleShape13, RectangleShape14, SliderInputLevel, RecSliderLvl, Rec1, Rec2, Rec3, Rec4, Rec5, Rec6, Rec7, Rec8}
    End Function

    ''' <summary>
    ''' Slider positions 27 to 87 are gains 0.5 dB apart: 27 gives "12", 51 gives "0" and 87 gives
    ''' "-18". Any other position gives "0".
    ''' </summary>
    Private Function cnvEQSlider(ByVal iSliderPos As Single) As String
        If iSliderPos >= 27 And iSliderPos <= 87 And iSliderPos = Int(iSliderPos) Then
            Return CStr((51 - iSliderPos) / 2)
        End If
        Return "0"
    End Function

    ''' <summary>
    ''' Writes the value of the slider with the given code into its box, as IncrementDown does.
    ''' </summary>
    Private Sub ShowSliderValue(ByVal iCode As Integer)
        Dim iY As Integer = Sliders()(iCode).Location.Y
        Dim iPointer As Integer
        Select Case iCode
            Case 1 : txtEQ1S.Text = cnvEQSlider(iY)
            Case 2 : txtEQ2S.Text = cnvEQSlider(iY)
            Case 3 : txtEQ3S.Text = cnvEQSlider(iY)
            Case 4 : txtEQ4S.Text = cnvEQSlider(iY)
            Case 5 : txtEQ5S.Text = cnvEQSlider(iY)
            Case 6 : txtEQ6S.Text = cnvEQSlider(iY)
            Case 7 : txtEQ8S.Text = cnvEQSlider(iY)
            Case 8
                txtIN.Text = InSliderToVal(iY)
                Label16.Text = InSliderTodB(iY)
            Case 9 : txtEQ1.Text = cnvEQSlider(iY)
            Case 10 : txtEq2.Text = cnvEQSlider(iY)
            Case 11 : txtEq3.Text = cnvEQSlider(iY)
            Case 12 : txtEq4.Text = cnvEQSlider(iY)
            Case 13 : txtEq5.Text = cnvEQSlider(iY)
            Case 14 : txtEq6.Text = cnvEQSlider(iY)
            Case 15
                txtIN.Text = InSliderToVal(iY)
                lblInLevel.Text = InSliderTodB(iY)
            Case 16
                iPointer = 78 - (iY - 14)
                txtPointer.Text = CStr(iPointer)
                txtPointer2.Text = CStr(iPointer)
                txtIN.Text = CStr(GainControlValues(iPointer, 1))
                Label18.Text = CStr(GainControlValues(iPointer, 2))
            Case 17 : txt4EQ1.Text = cnvEQSlider(iY)
            Case 18 : txt4EQ2.Text = cnvEQSlider(iY)
            Case 19 : txt4EQ3.Text = cnvEQSlider(iY)
            Case 20 : txt4EQ4.Text = cnvEQSlider(iY)
            Case 21 : txt4EQ5.Text = cnvEQSlider(iY)
            Case 22 : txt4EQ6.Text = cnvEQSlider(iY)
            Case 23 : txt4EQ7.Text = cnvEQSlider(iY)
            Case 24 : txt4EQ8.Text = cnvEQSlider(iY)
        End Select
    End Sub

    ''' <summary>
    ''' Steps the slider selected by iHighlighted up one pixel; the mirror of IncrementDown. The EQ
    ''' sliders stop at 27, the input levels at 42 and RecSliderLvl at 15.
    ''' </summary>
    Private Sub IncrementUp()
        Dim iMin As Integer = 27
        Dim shpSlider As Microsoft.VisualBasic.PowerPacks.RectangleShape
        If iHighlighted >= 1 And iHighlighted <= 24 Then
            If iHighlighted = 8 Or iHighlighted = 15 Then iMin = 42
            If iHighlighted = 16 Then iMin = 15
            shpSlider = Sliders()(iHighlighted)
            shpSlider.Location = New Point(shpSlider.Location.X, Math.Max(iMin, shpSlider.Location.Y - 1))
            ShowSliderValue(iHighlighted)
        End If
        If booInputLoaded Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Gives every slider its designer colours back.
    ''' </summary>
    Private Sub ResetDefaultColor()
        Dim i As Integer
        Dim shpSliders() As Microsoft.VisualBasic.PowerPacks.RectangleShape = Sliders()
        For i = 1 To 24
            shpSliders(i).FillColor = fillclr
            If (i >= 9 And i <= 16) Then
                shpSliders(i).FillGradientColor = Color.Black
            Else
                shpSliders(i).FillGradientColor = Color.Blue
            End If
        Next
        SliderInputLevel8000.FillColor = Color.DarkGray
        SliderInputLevel8000.FillGradientColor = Color.Black
        SliderInputLevel.FillColor = Color.DimGray
    End Sub

    ''' <summary>
    ''' Moves the highlight one slider left (-1) or right (+1), wrapping within the sliders of the
    ''' layout in use (1 to 8 on the DS8000, 9 to 15 on the DS3002/DS3008) and passing over hidden
    ''' ones.
    ''' </summary>
    Private Sub StepHighlight(ByVal iStep As Integer)
        Dim iFirst As Integer = 9
        Dim iLast As Integer = 15
        Dim i As Integer
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            iFirst = 1
            iLast = 8
        End If
        ResetDefaultColor()
        If iHighlighted < iFirst Or iHighlighted > iLast Then iHighlighted = IIf(iStep > 0, iFirst - 1, iLast + 1)
        For i = iFirst To iLast
            iHighlighted = iHighlighted + iStep
            If iHighlighted < iFirst Then iHighlighted = iLast
            If iHighlighted > iLast Then iHighlighted = iFirst
            If Sliders()(iHighlighted).Visible Then Exit For
        Next
        Sliders()(iHighlighted).FillColor = hlightClr
        Sliders()(iHighlighted).FillGradientColor = fillGrad
    End Sub

    ''' <summary>
    ''' Resets all eight channel buttons to the unselected colour.
    ''' </summary>
    Private Sub btnClear()
        btn1.BackColor = Color.WhiteSmoke
        btn2.BackColor = Color.WhiteSmoke
        btn3.BackColor = Color.WhiteSmoke
        btn4.BackColor = Color.WhiteSmoke
        btn5.BackColor = Color.WhiteSmoke
        btn6.BackColor = Color.WhiteSmoke
        btn7.BackColor = Color.WhiteSmoke
        btn8.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Puts each slider on its track line (the slider is 8 wide, the line 2). Paint calls this for
    ''' every model, so it also puts the DS8000 sliders back on their lines after GetInputs8000
    ''' has placed them.
    ''' </summary>
    Private Sub AlignSliders3008()
        RectangleShape2.Location = New Point(LineShape1.X1 - 4, RectangleShape2.Location.Y)
        RectangleShape3.Location = New Point(LineShape2.X1 - 4, RectangleShape3.Location.Y)
        RectangleShape4.Location = New Point(LineShape3.X1 - 4, RectangleShape4.Location.Y)
        RectangleShape5.Location = New Point(LineShape4.X1 - 4, RectangleShape5.Location.Y)
        RectangleShape6.Location = New Point(LineShape5.X1 - 4, RectangleShape6.Location.Y)
        RectangleShape7.Location = New Point(LineShape6.X1 - 4, RectangleShape7.Location.Y)
        RectangleShape8.Location = New Point(LineShape7.X1 - 4, RectangleShape8.Location.Y)
        SliderInputLevel8000.Location = New Point(LineShape9.X1 - 4, SliderInputLevel8000.Location.Y)
        RectangleShape9.Location = New Point(LineShape20.X1 - 4, RectangleShape9.Location.Y)
        RectangleShape10.Location = New Point(LineShape19.X1 - 4, RectangleShape10.Location.Y)
        RectangleShape11.Location = New Point(LineShape18.X1 - 4, RectangleShape11.Location.Y)
        RectangleShape12.Location = New Point(LineShape17.X1 - 4, RectangleShape12.Location.Y)
        RectangleShape13.Location = New Point(LineShape16.X1 - 4, RectangleShape13.Location.Y)
        RectangleShape14.Location = New Point(LineShape15.X1 - 4, RectangleShape14.Location.Y)
        SliderInputLevel.Location = New Point(LineShape8.X1 - 4, SliderInputLevel.Location.Y)
    End Sub

    ''' <summary>
    ''' Channel buttons: choose the channel in cmbInputNo, whose SelectedIndexChanged loads it. Where
    ''' channels 7 and 8 are only listed as a pair (DS8000 v3), their buttons choose the pair.
    ''' </summary>
    Private Sub btnChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click
        Dim strInput As String
        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            strInput = "Network " & CType(sender, Button).Text
        Else
            strInput = "Input " & CType(sender, Button).Text
        End If
        If Not cmbInputNo.Items.Contains(strInput) Then strInput = "Network 7 & 8"
        cmbInputNo.Text = strInput
    End Sub

    ''' <summary>
    ''' "Flat" on the DS3002/DS3008 EQ: every band to 0 dB (position 51).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        FlattenBands(9, 14)
    End Sub

    ''' <summary>
    ''' "Flat" on the DS8000 EQ: every band to 0 dB (position 51).
    ''' </summary>
    Private Sub Button2S_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2S.Click
        FlattenBands(1, 7)
    End Sub

    ''' <summary>Moves the band sliders iFirst to iLast to 0 dB; TimerIn1 sends them once an input is loaded.</summary>
    Private Sub FlattenBands(ByVal iFirst As Integer, ByVal iLast As Integer)
        For i As Integer = iFirst To iLast
            Sliders()(i).Location = New Point(Sliders()(i).Location.X, 51)
            ShowSliderValue(i)
        Next
        If booInputLoaded Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        ' With key repeat on, the press itself makes the step and the Click that follows is
        ' skipped.
        If (booEQKeyRepeat) Then
            booKillClick = True
            IncrementDown()
        End If
    End Sub

    Private Sub Button1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseUp, Button3.MouseUp
        Me.TimerButtons.Enabled = False
    End Sub

    Private Sub Button3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        If (booEQKeyRepeat) Then
            booKillClick = True
            IncrementUp()
        End If
    End Sub

    ''' <summary>
    ''' With key repeat on, a press steps the selection left and keeps stepping on TimerButtons
    ''' until the release.
    ''' </summary>
    Private Sub btnSelectLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseDown
        If (booEQKeyRepeat) Then
            booKillClick = True
            iTimerButtonID = 1
            Me.TimerButtons.Enabled = True
            StepHighlight(-1)
        End If
    End Sub

    Private Sub btnSelectLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseUp, btnSelectRight.MouseUp
        iTimerButtonID = 0
        Me.TimerButtons.Enabled = False
    End Sub

    ''' <summary>
    ''' Without key repeat (or from the keyboard) the click makes the one step.
    ''' </summary>
    Private Sub btnSelectLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectLeft.Click
        If Not booKillClick Then
            StepHighlight(-1)
        Else
            booKillClick = False
        End If
    End Sub

    Private Sub btnSelectRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectRight.MouseDown
        If (booEQKeyRepeat) Then
            booKillClick = True
            iTimerButtonID = 2
            Me.TimerButtons.Enabled = True
            StepHighlight(1)
        End If
    End Sub

    Private Sub btnSelectRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRight.Click
        If Not booKillClick Then
            StepHighlight(1)
        Else
            booKillClick = False
        End If
    End Sub

    ''' <summary>
    ''' The id selects the repeated action: 1 steps left, 2 steps right, 3 steps the slider down and
    ''' 4 steps it up. With 0 the tick does nothing.
    ''' </summary>
    Private Sub TimerButtons_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButtons.Tick
        If (Me.iTimerButtonID = 1) Then
            StepHighlight(-1)
        ElseIf (Me.iTimerButtonID = 2) Then
            StepHighlight(1)
        ElseIf (Me.iTimerButtonID = 3) Then
            IncrementDown()
        ElseIf (Me.iTimerButtonID = 4) Then
            IncrementUp()
        End If
    End Sub

    ''' <summary>
    ''' Shows frmMain's meter of the chosen input; the pair 7 &amp; 8 (channel 0) shows input 7.
    ''' </summary>
    Private Sub TimerInputMeter_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerInputMeter.Tick
        Select Case iCurrentInChannel
            Case 1 : VuInput.Width = frmMain.VUin1.Width
            Case 2 : VuInput.Width = frmMain.VUin2.Width
            Case 3 : VuInput.Width = frmMain.VUin3.Width
            Case 4 : VuInput.Width = frmMain.VUin4.Width
            Case 5 : VuInput.Width = frmMain.VUin5.Width
            Case 6 : VuInput.Width = frmMain.VUin6.Width
            Case 0, 7 : VuInput.Width = frmMain.VUin7.Width
            Case 8 : VuInput.Width = frmMain.VUin8.Width
        End Select
    End Sub

    ''' <summary>
    ''' Starts a drag on any slider and highlights it; the containers' MouseMove follow it.
    ''' </summary>
    Private Sub Slider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RectangleShape2.MouseDown, RectangleShape3.MouseDown, RectangleShape4.MouseDown, RectangleShape5.MouseDown, RectangleShape6.MouseDown, RectangleShape7.MouseDown, RectangleShape8.MouseDown, SliderInputLevel8000.MouseDown, _
            RectangleShape9.MouseDown, RectangleShape10.MouseDown, RectangleShape11.MouseDown, RectangleShape12.MouseDown, RectangleShape13.MouseDown, RectangleShape14.MouseDown, SliderInputLevel.MouseDown, RecSliderLvl.MouseDown, Rec1.MouseDown, Rec2.MouseDown, Rec3.MouseDown, Rec4.MouseDown
        Dim shpSlider As Microsoft.VisualBasic.PowerPacks.RectangleShape = sender
        ResetDefaultColor()
        dragging = Array.IndexOf(Sliders(), shpSlider)
        iHighlighted = dragging
        shpSlider.FillColor = hlightClr
        shpSlider.FillGradientColor = fillGrad
        oldShapePosition = shpSlider.Location
        mouseDownX = e.X + shpSlider.Location.X
        mouseDownY = e.Y + shpSlider.Location.Y
    End Sub

    ''' <summary>
    ''' A release over the level slider itself ends its drag as well.
    ''' </summary>
    Private Sub SliderInputLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderInputLevel.Click, SliderInputLevel8000.Click
        dragging = 0
    End Sub

    ''' <summary>
    ''' Moves the dragged slider by the mouse travel since the press: EQ bands within 27..87, the
    ''' input levels within 42..87. Then the value box follows and the change is sent by TimerIn1.
    ''' </summary>
    Private Sub DragSlider(ByVal iMouseY As Integer)
        Dim iTop As Integer = 27
        Dim iY As Integer = oldShapePosition.Y + iMouseY - mouseDownY
        If dragging = 8 Or dragging = 15 Then iTop = 42
        If iY < iTop Then iY = iTop
        If iY > 87 Then iY = 87
        Sliders()(dragging).Location = New Point(oldShapePosition.X, iY)
        ShowSliderValue(dragging)
        If booInputLoaded = True Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    Private Sub ShapeContainer2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer2.MouseMove
        If dragging >= 1 And dragging <= 8 Then DragSlider(e.Y)
    End Sub

    Private Sub ShapeContainer3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer3.MouseMove
        If dragging >= 9 And dragging <= 15 Then DragSlider(e.Y)
    End Sub

    Private Sub ShapeContainer2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer2.MouseUp, ShapeContainer3.MouseUp
        dragging = 0
    End Sub

End Class
