' Moves whichever slider iHighlighted selects one pixel down, clamps it at a bottom limit, and
' rewrites the text boxes or labels tied to that slider from its new position. The two click
' handlers are the entry points: each records a button id in iTimerButtonID, enables TimerButtons,
' and steps once, either down through IncrementDown or up through IncrementUp. The booKillClick
' flag lets one click pass without effect and is cleared on that click. Any step taken while
' booInputLoaded is true sets booInDirty and enables TimerIn1.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moving down means a larger Y, so each branch adds 1 to Y and caps it. Slots 1 to 24 each own
    ''' one shape. Any other iHighlighted value moves nothing, but the dirty-flag step at the end
    ''' still runs.
    ''' </summary>
    Private Sub IncrementDown()
        ' ItoP holds the candidate Y; ItoP2 is used only in slot 16, as the pointer index.
        Dim ItoP As Integer
        Dim ItoP2 As Integer
        Dim iMax As Integer
        Dim PointA As Point
        'Decrement Highlighted slider
        If iHighlighted = 1 Then
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape2.Location
            ItoP = PointA.Y
            ' Only the upper bound is enforced; a slider already above 87 is free to move down.
            ' Example: Y 86 becomes 87; Y 87 becomes 88 and is clamped back to 87, so presses at
            ' the bottom leave it in place.
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape2.Location = New Point(PointA.X, ItoP)
            ' The text is derived from the Location after it is assigned, so it always matches the
            ' clamped position.
            txtEQ1S.Text = cnvEQSlider(RectangleShape2.Location.Y)
        ElseIf iHighlighted = 2 Then             'High 200Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape3.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape3.Location = New Point(PointA.X, ItoP)
            ' Same pattern as slot 1: step, clamp at 87, then convert Y through cnvEQSlider into
            ' the paired text box.
            txtEQ2S.Text = cnvEQSlider(RectangleShape3.Location.Y)
        ElseIf iHighlighted = 3 Then             'High 500Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape4.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape4.Location = New Point(PointA.X, ItoP)
            txtEQ3S.Text = cnvEQSlider(RectangleShape4.Location.Y)
        ElseIf iHighlighted = 4 Then            'High 1000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape5.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape5.Location = New Point(PointA.X, ItoP)
            txtEQ4S.Text = cnvEQSlider(RectangleShape5.Location.Y)
        ElseIf iHighlighted = 5 Then            'High 5000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape6.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape6.Location = New Point(PointA.X, ItoP)
            txtEQ5S.Text = cnvEQSlider(RectangleShape6.Location.Y)
        ElseIf iHighlighted = 6 Then            'High 8000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape7.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape7.Location = New Point(PointA.X, ItoP)
            txtEQ6S.Text = cnvEQSlider(RectangleShape7.Location.Y)
        ElseIf iHighlighted = 7 Then             'High 16000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape8.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape8.Location = New Point(PointA.X, ItoP)
            ' Each slot writes only its own text box, so the other sliders' displays stay as they
            ' were.
            txtEQ8S.Text = cnvEQSlider(RectangleShape8.Location.Y)
        ElseIf iHighlighted = 8 Then            'High Input GAin 8000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = SliderInputLevel8000.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            ' Input-gain sliders update two displays: txtIN gets a value from InSliderToVal and
            ' Label16 gets a dB text from InSliderTodB, both from the same Y.
            SliderInputLevel8000.Location = New Point(PointA.X, ItoP)
            txtIN.Text = InSliderToVal(SliderInputLevel8000.Location.Y)
            Label16.Text = InSliderTodB(SliderInputLevel8000.Location.Y)
        ElseIf iHighlighted = 9 Then            'Low 200Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape9.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape9.Location = New Point(PointA.X, ItoP)
            ' Slots 9 to 14 repeat the same step, clamp and cnvEQSlider conversion for a second
            ' set of shapes.
            txtEQ1.Text = cnvEQSlider(RectangleShape9.Location.Y)
        ElseIf iHighlighted = 10 Then            'Low 500Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape10.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape10.Location = New Point(PointA.X, ItoP)
            txtEq2.Text = cnvEQSlider(RectangleShape10.Location.Y)
        ElseIf iHighlighted = 11 Then            'Low 1000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape11.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape11.Location = New Point(PointA.X, ItoP)
            txtEq3.Text = cnvEQSlider(RectangleShape11.Location.Y)
        ElseIf iHighlighted = 12 Then            'Low 5000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape12.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape12.Location = New Point(PointA.X, ItoP)
            txtEq4.Text = cnvEQSlider(RectangleShape12.Location.Y)
        ElseIf iHighlighted = 13 Then            'Low 8000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape13.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape13.Location = New Point(PointA.X, ItoP)
            txtEq5.Text = cnvEQSlider(RectangleShape13.Location.Y)
        ElseIf iHighlighted = 14 Then            'Low 16000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = RectangleShape14.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RectangleShape14.Location = New Point(PointA.X, ItoP)
            txtEq6.Text = cnvEQSlider(RectangleShape14.Location.Y)
        ElseIf iHighlighted = 15 Then            'Low Input GAin 8000Hz
            'Set max value
            iMax = 87
            'Increment
            PointA = SliderInputLevel.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            SliderInputLevel.Location = New Point(PointA.X, ItoP)
            ' txtIN is also written by slots 8 and 16, so it shows whichever of these sliders
            ' moved last.
            txtIN.Text = InSliderToVal(SliderInputLevel.Location.Y)
            lblInLevel.Text = InSliderTodB(SliderInputLevel.Location.Y)
        ElseIf iHighlighted = 16 Then            'Slider
            'Set max value
            iMax = 90
            'Increment
            PointA = RecSliderLvl.Location
            ' This slider uses a bottom limit of 90 rather than 87.
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > iMax Then
                ItoP = iMax
            End If
            RecSliderLvl.Location = New Point(PointA.X, ItoP)
            ' The pointer index is 78 - (Y - 14), which is 92 - Y, so moving down lowers it.
            ' Example: Y 89 becomes 90 and gives index 2; at the clamp Y stays 90 and the index
            ' stays 2. Y 14 would give 78.
            ItoP2 = 78 - (RecSliderLvl.Location.Y - 14)
            ' This recomputes the same formula as ItoP2, so txtPointer and txtPointer2 always show
            ' the same number.
            txtPointer.Text = CStr(78 - (RecSliderLvl.Location.Y - 14))
            txtPointer2.Text = CStr(ItoP2)
            'Modify Gain based on Pointer
            txtIN.Text = CStr(GainControlValues(ItoP2, 1))
            Label18.Text = CStr(GainControlValues(ItoP2, 2))
        ElseIf iHighlighted = 17 Then
            'Set max value
            PointA = Rec1.Location
            ' Slots 17 to 24 write the limit 87 directly instead of through iMax, so changing iMax
            ' above does not affect them.
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec1.Location = New Point(PointA.X, ItoP)
            ' Each Rec shape pairs with its own txt4EQ box and uses the same cnvEQSlider
            ' conversion as the other EQ slots.
            txt4EQ1.Text = cnvEQSlider(Rec1.Location.Y)
        ElseIf iHighlighted = 18 Then
            'Set max value
            PointA = Rec2.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec2.Location = New Point(PointA.X, ItoP)
            txt4EQ2.Text = cnvEQSlider(Rec2.Location.Y)
        ElseIf iHighlighted = 19 Then
            'Set max value
            PointA = Rec3.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec3.Location = New Point(PointA.X, ItoP)
            txt4EQ3.Text = cnvEQSlider(Rec3.Location.Y)
        ElseIf iHighlighted = 20 Then
            'Set max value
            PointA = Rec4.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec4.Location = New Point(PointA.X, ItoP)
            txt4EQ4.Text = cnvEQSlider(Rec4.Location.Y)
        ElseIf iHighlighted = 21 Then
            'Set max value
            PointA = Rec5.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec5.Location = New Point(PointA.X, ItoP)
            txt4EQ5.Text = cnvEQSlider(Rec5.Location.Y)
        ElseIf iHighlighted = 22 Then
            'Set max value
            PointA = Rec6.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec6.Location = New Point(PointA.X, ItoP)
            txt4EQ6.Text = cnvEQSlider(Rec6.Location.Y)
        ElseIf iHighlighted = 23 Then
            'Set max value
            PointA = Rec7.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec7.Location = New Point(PointA.X, ItoP)
            txt4EQ7.Text = cnvEQSlider(Rec7.Location.Y)
        ElseIf iHighlighted = 24 Then
            'Set max value
            PointA = Rec8.Location
            ItoP = PointA.Y
            ItoP = ItoP + 1
            If ItoP > 87 Then
                ItoP = 87
            End If
            Rec8.Location = New Point(PointA.X, ItoP)
            txt4EQ8.Text = cnvEQSlider(Rec8.Location.Y)
        End If
        ' This runs after every branch, including when no slot matched. The flag is set and the
        ' timer restarted only after booInputLoaded is true.
        If booInputLoaded Then
            booInDirty = True
            TimerIn1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When booKillClick is true, this click does nothing except clear the flag, so the next click
    ''' steps normally. Otherwise id 3 tells TimerButtons which button is active, and the slider
    ''' moves once right away.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (Not booKillClick) Then
            iTimerButtonID = 3
            ' The timer is enabled before the first step, and IncrementDown runs directly, so a
            ' single click always moves at least one pixel unless the slider is clamped.
            TimerButtons.Enabled = True
            Call IncrementDown()
        Else
            booKillClick = False
        End If
    End Sub

    ''' <summary>
    ''' This is the upward counterpart of Button1: it uses the same booKillClick suppression, id 4
    ''' for TimerButtons, and one immediate call to IncrementUp.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not booKillClick Then
            iTimerButtonID = 4
            TimerButtons.Enabled = True
            Call IncrementUp()
        Else
            booKillClick = False
        End If
    End Sub
End Class
