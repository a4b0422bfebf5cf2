' Pressing one of the Rec5 to Rec8 shapes selects it for dragging. Each handler clears the
' highlight, stores a drag code in dragging and iHighlighted, colors the shape, and records where
' the shape and the press started. ShapeContainer5_MouseMove reads the code to pick which shape to
' move vertically. It clamps that shape to its track and writes a value derived from its position
' to the matching text box. MouseUp sets the code back to 0, which ends the drag. btnAE loads
' fixed compressor trackbar values and marks the input settings dirty.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The press point is stored as the event point offset by the shape's location. MouseMove
    ''' subtracts the stored Y from its own e.Y to get the drag distance.
    ''' </summary>
    Private Sub Rec5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rec5.MouseDown
        ResetDefaultColor()
        ' Code 21 selects the Rec5 branch in ShapeContainer5_MouseMove, and iHighlighted keeps the
        ' same code.
        dragging = 21
        iHighlighted = 21
        Rec5.FillColor = hlightClr
        Rec5.FillGradientColor = fillGrad
        ' Every move offsets this saved start position, so the shape lands at start plus total
        ' drag rather than adding up small steps.
        oldShapePosition = Rec5.Location
        mouseDownX = e.X + Rec5.Location.X
        mouseDownY = e.Y + Rec5.Location.Y
    End Sub
    ''' <summary>
    ''' Same steps as Rec5, with code 22 for Rec6. Rec7 and Rec8 use 23 and 24.
    ''' </summary>
    Private Sub Rec6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rec6.MouseDown
        ResetDefaultColor()
        dragging = 22
        iHighlighted = 22
        Rec6.FillColor = hlightClr
        Rec6.FillGradientColor = fillGrad
        oldShapePosition = Rec6.Location
        mouseDownX = e.X + Rec6.Location.X
        mouseDownY = e.Y + Rec6.Location.Y
    End Sub
    Private Sub Rec7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rec7.MouseDown
        ResetDefaultColor()
        dragging = 23
        iHighlighted = 23
        Rec7.FillColor = hlightClr
        Rec7.FillGradientColor = fillGrad
        oldShapePosition = Rec7.Location
        mouseDownX = e.X + Rec7.Location.X
        mouseDownY = e.Y + Rec7.Location.Y
    End Sub
    Private Sub Rec8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rec8.MouseDown
        ResetDefaultColor()
        dragging = 24
        iHighlighted = 24
        Rec8.FillColor = hlightClr
        Rec8.FillGradientColor = fillGrad
        oldShapePosition = Rec8.Location
        mouseDownX = e.X + Rec8.Location.X
        mouseDownY = e.Y + Rec8.Location.Y
    End Sub
    Private Sub ShapeContainer5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer5.MouseMove
        ' This is the vertical drag distance since the press. For example, a press stored at 50
        ' and a move at 62 gives 12, so the shape goes to oldShapePosition.Y + 12.
        Dim MouseDownY1 As Integer = e.Y - mouseDownY
        Dim SliderValue As Integer
        If dragging = 16 Then
            ' The offset is applied only while the level slider sits inside 15 to 91, and the next
            ' two checks snap any overshoot back. For example, a start of 80 dragged by 20 gives
            ' 100, which is clamped to 91. Because 91 still passes this test, dragging back up
            ' works again.
            If RecSliderLvl.Location.Y >= 15 And RecSliderLvl.Location.Y <= 91 Then
                RecSliderLvl.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If RecSliderLvl.Location.Y <= 15 Then
                RecSliderLvl.Location = New Point(RecSliderLvl.Location.X, 15)
            End If
            If RecSliderLvl.Location.Y >= 91 Then
                RecSliderLvl.Location = New Point(RecSliderLvl.Location.X, 91)
            End If
            ' The value is 92 minus Y, so Y 15 gives 77 and Y 91 gives 1. That value picks the row
            ' of GainControlValues: column 1 goes to txtIN and column 2 goes to Label18.
            SliderValue = 78 - (RecSliderLvl.Location.Y - 14)
            ' txtPointer gets the same number as SliderValue, computed again from the position.
            txtPointer.Text = 78 - (RecSliderLvl.Location.Y - 14)
            txtPointer2.Text = SliderValue
            txtIN.Text = GainControlValues(SliderValue, 1)
            Label18.Text = GainControlValues(SliderValue, 2)
        ElseIf dragging = 17 Then
            ' The EQ branches for codes 17 to 24 clamp the shape to 27 to 87 and pass its raw Y to
            ' cnvEQSlider. Rec1 to Rec8 map to txt4EQ1 to txt4EQ8.
            If Rec1.Location.Y >= 27 And Rec1.Location.Y <= 87 Then
                Rec1.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec1.Location.Y <= 27 Then
                Rec1.Location = New Point(Rec1.Location.X, 27)
            End If
            If Rec1.Location.Y >= 87 Then
                Rec1.Location = New Point(Rec1.Location.X, 87)
            End If
            txt4EQ1.Text = cnvEQSlider(Rec1.Location.Y)
        ElseIf dragging = 18 Then
            If Rec2.Location.Y >= 27 And Rec2.Location.Y <= 87 Then
                Rec2.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec2.Location.Y <= 27 Then
                Rec2.Location = New Point(Rec2.Location.X, 27)
            End If
            If Rec2.Location.Y >= 87 Then
                Rec2.Location = New Point(Rec2.Location.X, 87)
            End If
            txt4EQ2.Text = cnvEQSlider(Rec2.Location.Y)
        ElseIf dragging = 19 Then
            If Rec3.Location.Y >= 27 And Rec3.Location.Y <= 87 Then
                Rec3.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec3.Location.Y <= 27 Then
                Rec3.Location = New Point(Rec3.Location.X, 27)
            End If
            If Rec3.Location.Y >= 87 Then
                Rec3.Location = New Point(Rec3.Location.X, 87)
            End If
            txt4EQ3.Text = cnvEQSlider(Rec3.Location.Y)
        ElseIf dragging = 20 Then
            If Rec4.Location.Y >= 27 And Rec4.Location.Y <= 87 Then
                Rec4.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec4.Location.Y <= 27 Then
                Rec4.Location = New Point(Rec4.Location.X, 27)
            End If
            If Rec4.Location.Y >= 87 Then
                Rec4.Location = New Point(Rec4.Location.X, 87)
            End If
            txt4EQ4.Text = cnvEQSlider(Rec4.Location.Y)
        ElseIf dragging = 21 Then
            If Rec5.Location.Y >= 27 And Rec5.Location.Y <= 87 Then
                Rec5.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec5.Location.Y <= 27 Then
                Rec5.Location = New Point(Rec5.Location.X, 27)
            End If
            If Rec5.Location.Y >= 87 Then
                Rec5.Location = New Point(Rec5.Location.X, 87)
            End If
            txt4EQ5.Text = cnvEQSlider(Rec5.Location.Y)
        ElseIf dragging = 22 Then
            If Rec6.Location.Y >= 27 And Rec6.Location.Y <= 87 Then
                Rec6.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec6.Location.Y <= 27 Then
                Rec6.Location = New Point(Rec6.Location.X, 27)
            End If
            If Rec6.Location.Y >= 87 Then
                Rec6.Location = New Point(Rec6.Location.X, 87)
            End If
            txt4EQ6.Text = cnvEQSlider(Rec6.Location.Y)
        ElseIf dragging = 23 Then
            If Rec7.Location.Y >= 27 And Rec7.Location.Y <= 87 Then
                Rec7.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec7.Location.Y <= 27 Then
                Rec7.Location = New Point(Rec7.Location.X, 27)
            End If
            If Rec7.Location.Y >= 87 Then
                Rec7.Location = New Point(Rec7.Location.X, 87)
            End If
            txt4EQ7.Text = cnvEQSlider(Rec7.Location.Y)
        ElseIf dragging = 24 Then
            If Rec8.Location.Y >= 27 And Rec8.Location.Y <= 87 Then
                Rec8.Location = New Point(oldShapePosition.X, oldShapePosition.Y + MouseDownY1)
            End If
            If Rec8.Location.Y <= 27 Then
                Rec8.Location = New Point(Rec8.Location.X, 27)
            End If
            If Rec8.Location.Y >= 87 Then
                Rec8.Location = New Point(Rec8.Location.X, 87)
            End If
            txt4EQ8.Text = cnvEQSlider(Rec8.Location.Y)
        End If
        ' This range covers every drag code above. A move marks the input dirty and enables
        ' TimerIn1 only after booInputLoaded is true. Moves before that just reposition the shape
        ' and update the text.
        If dragging >= 16 And dragging <= 24 Then
            If booInputLoaded = True Then
                booInDirty = True
                TimerIn1.Enabled = True
            End If
        End If
    End Sub
    Private Sub ShapeContainer5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer5.MouseUp
        ' With the code at 0, no branch in MouseMove matches, so pointer moves do nothing until a
        ' shape is pressed again.
        Dragging = 0
    End Sub

    Private Sub Rec6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rec6.Click

    End Sub

    Private Sub RecSliderLvl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecSliderLvl.Click

    End Sub

    Private Sub Rec1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rec1.Click

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub btnAE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAE.Click
        ' These trackbar values are fixed. Only attack and release get their text boxes written
        ' here, with the matching labels set directly.
        TrkThreshold.Value = 41
        trkRatio.Value = 10
        trkSoftKnee.Value = 6
        trkAttack.Value = 3
        txtAttack.Text = "20 ms"
        trkRelease.Value = 4
        txtRelease.Text = "200 ms"
        ' Unlike the drag path, this sets booInDirty and enables TimerIn1 without checking
        ' booInputLoaded.
        booInDirty = True
        TimerIn1.Enabled = True
    End Sub
End Class
