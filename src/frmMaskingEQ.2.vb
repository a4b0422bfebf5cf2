' Moves the equalizer's draggable rectangle shapes up and down as the mouse moves over the shape
' container, keeps each shape inside its track, and turns its new top edge into the text of a
' matching label. The form field dragging picks which shape is active. mouseDownY and
' oldShapePosition hold the pointer's Y and the shape's location from the start of the drag, so
' each move places the shape at its start position plus the whole pointer offset rather than
' adding small steps. Twenty-one shapes share a 27 to 87 track and cnvEQSlider, two more snap to
' fixed stops, one drives lblLevel and maskingLevel, and RecShapeInput drives three input-level
' labels. After any handled move the graph is redrawn, booGenDirty is set and TimerGen1 is
' enabled.
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    'Event Handlers for control box
    Private Sub ShapeContainer1_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseMove

        Dim yDiff As Integer
        ' yDiff is measured from the Y recorded at mouse-down, not from the previous move, so it
        ' is the pointer's total vertical travel in this drag; for example, mouseDownY 100 and e.Y
        ' 130 give 30.
        yDiff = e.Y - mouseDownY
        ' dragging selects the shape being moved: 1 is Rectangle100Hz, 2 to 21 are RectangleShape1
        ' to RectangleShape20, 22 to 24 are RectangleShape21 to RectangleShape23, and 25 is
        ' RecShapeInput. Any other value, such as 0, falls through every branch and also skips the
        ' refresh at the end, so moving the mouse with no drag active changes nothing.
        If dragging = 1 Then
            ' The range test reads the shape's current position, before this move is applied. Once
            ' a move has been handled, the clamps below keep the shape within 27 to 87, so on
            ' later moves the test passes and the new position is computed from the start point.
            ' Only Y follows the pointer; X is reset to the start X.
            If Rectangle100Hz.Location.Y >= 27 And Rectangle100Hz.Location.Y <= 87 Then
                ' For example, oldShapePosition.Y 50 and yDiff 30 put the shape at 80, inside the
                ' track; with yDiff 50 it lands at 100, and the bottom clamp below brings it back
                ' to 87.
                Rectangle100Hz.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            ' Clamps to the top stop, so a pointer dragged far above the track leaves the shape at
            ' 27 instead of following it off the track.
            If Rectangle100Hz.Location.Y <= 27 Then
                Rectangle100Hz.Location = New Point(Rectangle100Hz.Location.X, 27)
            End If
            ' Clamps to the bottom stop, so after both clamps Y is between 27 and 87 inclusive,
            ' which is the only range ever handed to cnvEQSlider here.
            If Rectangle100Hz.Location.Y >= 87 Then
                Rectangle100Hz.Location = New Point(Rectangle100Hz.Location.X, 87)
            End If
            ' The label is refreshed from the clamped Y on every move, so its text follows the
            ' shape throughout the drag and never shows a value from outside the track.
            lbl100.Text = cnvEQSlider(Rectangle100Hz.Location.Y)
        ElseIf dragging = 2 Then
            ' Branches 2 to 21 repeat the same move, clamp and label steps for the other band
            ' shapes, each paired with its own label; changing the track limits means editing
            ' every one of these branches alike.
            If RectangleShape1.Location.Y >= 27 And RectangleShape1.Location.Y <= 87 Then
                RectangleShape1.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape1.Location.Y <= 27 Then
                RectangleShape1.Location = New Point(RectangleShape1.Location.X, 27)
            End If
            If RectangleShape1.Location.Y >= 87 Then
                RectangleShape1.Location = New Point(RectangleShape1.Location.X, 87)
            End If
            lbl125.Text = cnvEQSlider(RectangleShape1.Location.Y)
        ElseIf dragging = 3 Then
            If RectangleShape2.Location.Y >= 27 And RectangleShape2.Location.Y <= 87 Then
                RectangleShape2.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape2.Location.Y <= 27 Then
                RectangleShape2.Location = New Point(RectangleShape2.Location.X, 27)
            End If
            If RectangleShape2.Location.Y >= 87 Then
                RectangleShape2.Location = New Point(RectangleShape2.Location.X, 87)
            End If
            lbl160.Text = cnvEQSlider(RectangleShape2.Location.Y)
        ElseIf dragging = 4 Then
            If RectangleShape3.Location.Y >= 27 And RectangleShape3.Location.Y <= 87 Then
                RectangleShape3.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape3.Location.Y <= 27 Then
                RectangleShape3.Location = New Point(RectangleShape3.Location.X, 27)
            End If
            If RectangleShape3.Location.Y >= 87 Then
                RectangleShape3.Location = New Point(RectangleShape3.Location.X, 87)
            End If
            lbl200.Text = cnvEQSlider(RectangleShape3.Location.Y)
        ElseIf dragging = 5 Then
            If RectangleShape4.Location.Y >= 27 And RectangleShape4.Location.Y <= 87 Then
                RectangleShape4.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape4.Location.Y <= 27 Then
                RectangleShape4.Location = New Point(RectangleShape4.Location.X, 27)
            End If
            If RectangleShape4.Location.Y >= 87 Then
                RectangleShape4.Location = New Point(RectangleShape4.Location.X, 87)
            End If
            lbl250.Text = cnvEQSlider(RectangleShape4.Location.Y)
        ElseIf dragging = 6 Then
            If RectangleShape5.Location.Y >= 27 And RectangleShape5.Location.Y <= 87 Then
                RectangleShape5.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape5.Location.Y <= 27 Then
                RectangleShape5.Location = New Point(RectangleShape5.Location.X, 27)
            End If
            If RectangleShape5.Location.Y >= 87 Then
                RectangleShape5.Location = New Point(RectangleShape5.Location.X, 87)
            End If
            lbl315.Text = cnvEQSlider(RectangleShape5.Location.Y)
        ElseIf dragging = 7 Then
            If RectangleShape6.Location.Y >= 27 And RectangleShape6.Location.Y <= 87 Then
                RectangleShape6.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape6.Location.Y <= 27 Then
                RectangleShape6.Location = New Point(RectangleShape6.Location.X, 27)
            End If
            If RectangleShape6.Location.Y >= 87 Then
                RectangleShape6.Location = New Point(RectangleShape6.Location.X, 87)
            End If
            lbl400.Text = cnvEQSlider(RectangleShape6.Location.Y)
        ElseIf dragging = 8 Then
            If RectangleShape7.Location.Y >= 27 And RectangleShape7.Location.Y <= 87 Then
                RectangleShape7.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape7.Location.Y <= 27 Then
                RectangleShape7.Location = New Point(RectangleShape7.Location.X, 27)
            End If
            If RectangleShape7.Location.Y >= 87 Then
                RectangleShape7.Location = New Point(RectangleShape7.Location.X, 87)
            End If
            lbl500.Text = cnvEQSlider(RectangleShape7.Location.Y)
        ElseIf dragging = 9 Then
            If RectangleShape8.Location.Y >= 27 And RectangleShape8.Location.Y <= 87 Then
                RectangleShape8.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape8.Location.Y <= 27 Then
                RectangleShape8.Location = New Point(RectangleShape8.Location.X, 27)
            End If
            If RectangleShape8.Location.Y >= 87 Then
                RectangleShape8.Location = New Point(RectangleShape8.Location.X, 87)
            End If
            lbl630.Text = cnvEQSlider(RectangleShape8.Location.Y)
        ElseIf dragging = 10 Then
            If RectangleShape9.Location.Y >= 27 And RectangleShape9.Location.Y <= 87 Then
                RectangleShape9.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape9.Location.Y <= 27 Then
                RectangleShape9.Location = New Point(RectangleShape9.Location.X, 27)
            End If
            If RectangleShape9.Location.Y >= 87 Then
                RectangleShape9.Location = New Point(RectangleShape9.Location.X, 87)
            End If
            lbl800.Text = cnvEQSlider(RectangleShape9.Location.Y)
        ElseIf dragging = 11 Then
            If RectangleShape10.Location.Y >= 27 And RectangleShape10.Location.Y <= 87 Then
                RectangleShape10.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape10.Location.Y <= 27 Then
                RectangleShape10.Location = New Point(RectangleShape10.Location.X, 27)
            End If
            If RectangleShape10.Location.Y >= 87 Then
                RectangleShape10.Location = New Point(RectangleShape10.Location.X, 87)
            End If
            ' The label names pair each shape with a fixed label, so reordering shapes on the form
            ' needs the matching label in the same branch.
            lbl1k.Text = cnvEQSlider(RectangleShape10.Location.Y)
        ElseIf dragging = 12 Then
            If RectangleShape11.Location.Y >= 27 And RectangleShape11.Location.Y <= 87 Then
                RectangleShape11.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape11.Location.Y <= 27 Then
                RectangleShape11.Location = New Point(RectangleShape11.Location.X, 27)
            End If
            If RectangleShape11.Location.Y >= 87 Then
                RectangleShape11.Location = New Point(RectangleShape11.Location.X, 87)
            End If
            lbl1250.Text = cnvEQSlider(RectangleShape11.Location.Y)
        ElseIf dragging = 13 Then
            If RectangleShape12.Location.Y >= 27 And RectangleShape12.Location.Y <= 87 Then
                RectangleShape12.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape12.Location.Y <= 27 Then
                RectangleShape12.Location = New Point(RectangleShape12.Location.X, 27)
            End If
            If RectangleShape12.Location.Y >= 87 Then
                RectangleShape12.Location = New Point(RectangleShape12.Location.X, 87)
            End If
            lbl1600.Text = cnvEQSlider(RectangleShape12.Location.Y)
        ElseIf dragging = 14 Then
            If RectangleShape13.Location.Y >= 27 And RectangleShape13.Location.Y <= 87 Then
                RectangleShape13.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape13.Location.Y <= 27 Then
                RectangleShape13.Location = New Point(RectangleShape13.Location.X, 27)
            End If
            If RectangleShape13.Location.Y >= 87 Then
                RectangleShape13.Location = New Point(RectangleShape13.Location.X, 87)
            End If
            lbl2k.Text = cnvEQSlider(RectangleShape13.Location.Y)
        ElseIf dragging = 15 Then
            If RectangleShape14.Location.Y >= 27 And RectangleShape14.Location.Y <= 87 Then
                RectangleShape14.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape14.Location.Y <= 27 Then
                RectangleShape14.Location = New Point(RectangleShape14.Location.X, 27)
            End If
            If RectangleShape14.Location.Y >= 87 Then
                RectangleShape14.Location = New Point(RectangleShape14.Location.X, 87)
            End If
            lbl2500.Text = cnvEQSlider(RectangleShape14.Location.Y)
        ElseIf dragging = 16 Then
            If RectangleShape15.Location.Y >= 27 And RectangleShape15.Location.Y <= 87 Then
                RectangleShape15.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape15.Location.Y <= 27 Then
                RectangleShape15.Location = New Point(RectangleShape15.Location.X, 27)
            End If
            If RectangleShape15.Location.Y >= 87 Then
                RectangleShape15.Location = New Point(RectangleShape15.Location.X, 87)
            End If
            lbl3150.Text = cnvEQSlider(RectangleShape15.Location.Y)
        ElseIf dragging = 17 Then
            If RectangleShape16.Location.Y >= 27 And RectangleShape16.Location.Y <= 87 Then
                RectangleShape16.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape16.Location.Y <= 27 Then
                RectangleShape16.Location = New Point(RectangleShape16.Location.X, 27)
            End If
            If RectangleShape16.Location.Y >= 87 Then
                RectangleShape16.Location = New Point(RectangleShape16.Location.X, 87)
            End If
            lbl4k.Text = cnvEQSlider(RectangleShape16.Location.Y)
        ElseIf dragging = 18 Then
            If RectangleShape17.Location.Y >= 27 And RectangleShape17.Location.Y <= 87 Then
                RectangleShape17.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape17.Location.Y <= 27 Then
                RectangleShape17.Location = New Point(RectangleShape17.Location.X, 27)
            End If
            If RectangleShape17.Location.Y >= 87 Then
                RectangleShape17.Location = New Point(RectangleShape17.Location.X, 87)
            End If
            lbl5k.Text = cnvEQSlider(RectangleShape17.Location.Y)
        ElseIf dragging = 19 Then
            If RectangleShape18.Location.Y >= 27 And RectangleShape18.Location.Y <= 87 Then
                RectangleShape18.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape18.Location.Y <= 27 Then
                RectangleShape18.Location = New Point(RectangleShape18.Location.X, 27)
            End If
            If RectangleShape18.Location.Y >= 87 Then
                RectangleShape18.Location = New Point(RectangleShape18.Location.X, 87)
            End If
            lbl6300.Text = cnvEQSlider(RectangleShape18.Location.Y)
        ElseIf dragging = 20 Then
            If RectangleShape19.Location.Y >= 27 And RectangleShape19.Location.Y <= 87 Then
                RectangleShape19.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape19.Location.Y <= 27 Then
                RectangleShape19.Location = New Point(RectangleShape19.Location.X, 27)
            End If
            If RectangleShape19.Location.Y >= 87 Then
                RectangleShape19.Location = New Point(RectangleShape19.Location.X, 87)
            End If
            lbl8k.Text = cnvEQSlider(RectangleShape19.Location.Y)
        ElseIf dragging = 21 Then
            If RectangleShape20.Location.Y >= 27 And RectangleShape20.Location.Y <= 87 Then
                RectangleShape20.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape20.Location.Y <= 27 Then
                RectangleShape20.Location = New Point(RectangleShape20.Location.X, 27)
            End If
            If RectangleShape20.Location.Y >= 87 Then
                RectangleShape20.Location = New Point(RectangleShape20.Location.X, 87)
            End If
            ' Last of the plain band sliders; the branches after this one add snapping or feed
            ' other controls instead of cnvEQSlider.
            lbl10k.Text = cnvEQSlider(RectangleShape20.Location.Y)
        ElseIf dragging = 22 Then
            If RectangleShape21.Location.Y >= 27 And RectangleShape21.Location.Y <= 87 Then
                ' RectangleShape21 first follows the pointer and clamps at the top like the band
                ' sliders. It then snaps to one of five stops: 27, 42, 57, 72 or 87.
                RectangleShape21.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape21.Location.Y <= 27 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 27)
            End If
            ' The snap tests run in order on the already moved value, and each stop lies only
            ' inside its own range, so a snapped value is not moved again by a later test. For
            ' example, Y 45 snaps to 42 and Y 60 snaps to 57.
            If RectangleShape21.Location.Y >= 27 And RectangleShape21.Location.Y <= 35 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 27)
            End If
            If RectangleShape21.Location.Y >= 36 And RectangleShape21.Location.Y <= 50 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 42)
            End If
            If RectangleShape21.Location.Y >= 51 And RectangleShape21.Location.Y <= 66 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 57)
            End If
            ' Y 81 matches this range before the next one, so it snaps to 72, and the following
            ' test, which starts at 81, no longer matches.
            If RectangleShape21.Location.Y >= 67 And RectangleShape21.Location.Y <= 81 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 72)
            End If
            If RectangleShape21.Location.Y >= 81 And RectangleShape21.Location.Y <= 87 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 87)
            End If
            ' Catches values above 87 left after the snap tests, keeping the bottom stop at 87.
            If RectangleShape21.Location.Y >= 87 Then
                RectangleShape21.Location = New Point(RectangleShape21.Location.X, 87)
            End If
            ' cnvHPassSlider only ever receives one of the five stop values, because snapping
            ' finishes before the label is set.
            lblHpass.Text = cnvHPassSlider(RectangleShape21.Location.Y)
        ElseIf dragging = 23 Then
            If RectangleShape22.Location.Y >= 27 And RectangleShape22.Location.Y <= 87 Then
                ' RectangleShape22 follows the pointer and clamps at the top, then snaps: each
                ' even Y from 28 to 82 rounds up to the next odd value, so 44 becomes 45, while 27
                ' and 84 to 87 keep their value.
                RectangleShape22.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape22.Location.Y <= 27 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 27)
            End If
            ' This test and the single-value tests further down leave Y unchanged, because the
            ' value assigned equals the only value that matches.
            If RectangleShape22.Location.Y >= 27 And RectangleShape22.Location.Y <= 27 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 27)
            End If
            ' 28 and 29 both end at 29; the same two-value pattern repeats in each test up to 82
            ' and 83, which both end at 83.
            If RectangleShape22.Location.Y >= 28 And RectangleShape22.Location.Y <= 29 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 29)
            End If
            If RectangleShape22.Location.Y >= 30 And RectangleShape22.Location.Y <= 31 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 31)
            End If
            If RectangleShape22.Location.Y >= 32 And RectangleShape22.Location.Y <= 33 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 33)
            End If
            If RectangleShape22.Location.Y >= 34 And RectangleShape22.Location.Y <= 35 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 35)
            End If
            If RectangleShape22.Location.Y >= 36 And RectangleShape22.Location.Y <= 37 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 37)
            End If
            If RectangleShape22.Location.Y >= 38 And RectangleShape22.Location.Y <= 39 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 39)
            End If
            If RectangleShape22.Location.Y >= 40 And RectangleShape22.Location.Y <= 41 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 41)
            End If
            If RectangleShape22.Location.Y >= 42 And RectangleShape22.Location.Y <= 43 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 43)
            End If
            If RectangleShape22.Location.Y >= 44 And RectangleShape22.Location.Y <= 45 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 45)
            End If
            If RectangleShape22.Location.Y >= 46 And RectangleShape22.Location.Y <= 47 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 47)
            End If
            If RectangleShape22.Location.Y >= 48 And RectangleShape22.Location.Y <= 49 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 49)
            End If
            If RectangleShape22.Location.Y >= 50 And RectangleShape22.Location.Y <= 51 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 51)
            End If
            If RectangleShape22.Location.Y >= 52 And RectangleShape22.Location.Y <= 53 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 53)
            End If
            If RectangleShape22.Location.Y >= 54 And RectangleShape22.Location.Y <= 55 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 55)
            End If
            If RectangleShape22.Location.Y >= 56 And RectangleShape22.Location.Y <= 57 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 57)
            End If
            If RectangleShape22.Location.Y >= 58 And RectangleShape22.Location.Y <= 59 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 59)
            End If
            If RectangleShape22.Location.Y >= 60 And RectangleShape22.Location.Y <= 61 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 61)
            End If
            If RectangleShape22.Location.Y >= 62 And RectangleShape22.Location.Y <= 63 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 63)
            End If
            If RectangleShape22.Location.Y >= 64 And RectangleShape22.Location.Y <= 65 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 65)
            End If
            If RectangleShape22.Location.Y >= 66 And RectangleShape22.Location.Y <= 67 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 67)
            End If
            If RectangleShape22.Location.Y >= 68 And RectangleShape22.Location.Y <= 69 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 69)
            End If
            If RectangleShape22.Location.Y >= 70 And RectangleShape22.Location.Y <= 71 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 71)
            End If
            If RectangleShape22.Location.Y >= 72 And RectangleShape22.Location.Y <= 73 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 73)
            End If
            If RectangleShape22.Location.Y >= 74 And RectangleShape22.Location.Y <= 75 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 75)
            End If
            If RectangleShape22.Location.Y >= 76 And RectangleShape22.Location.Y <= 77 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 77)
            End If
            If RectangleShape22.Location.Y >= 78 And RectangleShape22.Location.Y <= 79 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 79)
            End If
            If RectangleShape22.Location.Y >= 80 And RectangleShape22.Location.Y <= 81 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 81)
            End If
            If RectangleShape22.Location.Y >= 82 And RectangleShape22.Location.Y <= 83 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 83)
            End If
            ' From 84 on, single values are kept as they are, so 83, 84, 85, 86 and 87 are all
            ' possible final positions next to the odd stops below 83.
            If RectangleShape22.Location.Y >= 84 And RectangleShape22.Location.Y <= 84 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 84)
            End If
            If RectangleShape22.Location.Y >= 85 And RectangleShape22.Location.Y <= 85 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 85)
            End If
            If RectangleShape22.Location.Y >= 86 And RectangleShape22.Location.Y <= 86 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 86)
            End If
            If RectangleShape22.Location.Y >= 87 And RectangleShape22.Location.Y <= 87 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 87)
            End If
            If RectangleShape22.Location.Y >= 87 And RectangleShape22.Location.Y <= 87 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 87)
            End If
            ' This branch sets no label, so the new position reaches the rest of the form only
            ' through the shared refresh below.
            If RectangleShape22.Location.Y >= 87 Then
                RectangleShape22.Location = New Point(RectangleShape22.Location.X, 87)
            End If
        ElseIf dragging = 24 Then
            ' RectangleShape23 uses a wider track, 24 to 100, and its label shows the raw Y rather
            ' than a converted value.
            If RectangleShape23.Location.Y >= 24 And RectangleShape23.Location.Y <= 100 Then
                RectangleShape23.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RectangleShape23.Location.Y <= 24 Then
                RectangleShape23.Location = New Point(RectangleShape23.Location.X, 24)
            End If
            ' Y above 100 is held at 100, so lblLevel only ever shows whole numbers from 24 to
            ' 100.
            If RectangleShape23.Location.Y >= 100 Then
                RectangleShape23.Location = New Point(RectangleShape23.Location.X, 100)
            End If
            ' Y is an Integer assigned to Text, so the label holds its decimal string, for example
            ' "64".
            lblLevel.Text = RectangleShape23.Location.Y
            ' maskingLevel runs on every move of this shape, after lblLevel already holds the new
            ' Y.
            maskingLevel()
        ElseIf dragging = 25 Then
            ' RecShapeInput has its own track, 38 to 90, and is moved and clamped the same way as
            ' the band shapes.
            If RecShapeInput.Location.Y >= 38 And RecShapeInput.Location.Y <= 90 Then
                RecShapeInput.Location = New Point(oldShapePosition.X, oldShapePosition.Y + yDiff)
            End If
            If RecShapeInput.Location.Y <= 38 Then
                RecShapeInput.Location = New Point(RecShapeInput.Location.X, 38)
            End If
            If RecShapeInput.Location.Y >= 90 Then
                RecShapeInput.Location = New Point(RecShapeInput.Location.X, 90)
            End If
            ' lblInLevel takes the clamped Y as text. The next line passes that text, not the
            ' Integer, to Pos2dB, so lblInLevel must be set first or lblLvldB would be computed
            ' from the previous position.
            lblInLevel.Text = RecShapeInput.Location.Y
            lblLvldB.Text = Pos2dB(lblInLevel.Text)
            ' Pos2ValOut receives the Y directly, so its result and the dB label both come from
            ' the same clamped position on each move.
            lblInSetVal.Text = Pos2ValOut(RecShapeInput.Location.Y)
        End If

        'Use the updated postiion values to refresh the graph and the equalizer
        If dragging >= 1 And dragging <= 25 Then
            ' The range check matches the branches above, so the graph is redrawn only when one of
            ' the 25 shapes was handled. RefreshGraph runs on every mouse move of a drag, even
            ' when the clamped position did not change.
            RefreshGraph()
            ' booGenDirty and TimerGen1 are set together after each handled move. Nothing in this
            ' handler clears either of them, so both stay set after the drag ends.
            booGenDirty = True
            TimerGen1.Enabled = True
        End If
    End Sub


End Class
