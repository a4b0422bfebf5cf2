' Draws the equalizer response curve for the masking form and turns fixed pixel positions into the
' gain and filter values the form displays. The Paint handler spreads 21 points across pbox_EQ
' when DeviceMode is "DS8000 v4" and 20 points otherwise. It takes each point's height from the
' odd-numbered entries of LineVert and joins the points in green over a fixed gray grid. dBtoPlot
' turns a half-decibel gain into a pixel row scaled to the height of pbox_EQ, and the slider
' converters map set positions to low-pass label text, high-pass values or gain text. The drawing
' and the dB conversion read the size of pbox_EQ at call time, and the low-pass converter reads
' the current position of RectangleShape22, so every result follows the current layout of those
' controls.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports Dart.Snmp

Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever pbox_EQ is painted, so a change to LineVert or DeviceMode appears only after
    ''' the box is repainted. Both pens are created on each paint and disposed at the end.
    ''' </summary>
    Private Sub pbox_EQ_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbox_EQ.Paint
        Dim GreenPen As New Pen(Color.DarkGreen, 2)
        Dim LightGrayPen As New Pen(Color.LightGray, 1)
        Dim SN As Integer
        Dim rStep As Integer
        ' Index 0 is never used. p(1) is the left edge and p(n+1) = n * rStep, so the array holds
        ' up to 21 x positions for the longer layout.
        Dim p(21) As Integer  'points for EQ bar plot
        ' DeviceMode picks the layout: the exact text "DS8000 v4" gives 20 segments, and any other
        ' value gives 19.
        If DeviceMode = "DS8000 v4" Then
            ' Assigning Width / 20 to an Integer rounds rather than truncates. With a 400-pixel
            ' box, rStep is 20 and the last point p(21) lands exactly on x = 400.
            rStep = pbox_EQ.Width / 20
            p(1) = 1
            For SN = 1 To 20
                p(SN + 1) = SN * rStep
            Next SN
        Else
            ' With 19 steps the same 400-pixel box gives 400 / 19 = 21.05, rounded to 21, so p(20)
            ' = 399 and the curve ends one pixel short of the right edge. p(21) stays 0 and is not
            ' drawn in this branch.
            rStep = pbox_EQ.Width / 19
            p(1) = 1
            For SN = 1 To 19
                p(SN + 1) = SN * rStep
            Next SN
        End If
        ' Six horizontal grid rows sit at fixed pixel positions y = 12, 32, 50, 70, 90 and 112.
        ' Unlike the rows produced by dBtoPlot, they do not scale with the height of pbox_EQ.
        e.Graphics.DrawLine(LightGrayPen, 1, 12, pbox_EQ.Width, 12)
        e.Graphics.DrawLine(LightGrayPen, 1, 32, pbox_EQ.Width, 32)
        e.Graphics.DrawLine(LightGrayPen, 1, 50, pbox_EQ.Width, 50)
        e.Graphics.DrawLine(LightGrayPen, 1, 70, pbox_EQ.Width, 70)
        e.Graphics.DrawLine(LightGrayPen, 1, 90, pbox_EQ.Width, 90)
        e.Graphics.DrawLine(LightGrayPen, 1, 112, pbox_EQ.Width, 112)
        ' Each segment joins point i to point i+1, taking its y coordinates from LineVert(2i-1)
        ' and LineVert(2i+1). Only odd LineVert entries are read, 1 to 41 for this layout.
        If DeviceMode = "DS8000 v4" Then
            e.Graphics.DrawLine(GreenPen, p(1), LineVert(1), p(2), LineVert(3))
            e.Graphics.DrawLine(GreenPen, p(2), LineVert(3), p(3), LineVert(5))
            e.Graphics.DrawLine(GreenPen, p(3), LineVert(5), p(4), LineVert(7))
            e.Graphics.DrawLine(GreenPen, p(4), LineVert(7), p(5), LineVert(9))
            e.Graphics.DrawLine(GreenPen, p(5), LineVert(9), p(6), LineVert(11))
            e.Graphics.DrawLine(GreenPen, p(6), LineVert(11), p(7), LineVert(13))
            e.Graphics.DrawLine(GreenPen, p(7), LineVert(13), p(8), LineVert(15))
            e.Graphics.DrawLine(GreenPen, p(8), LineVert(15), p(9), LineVert(17))
            e.Graphics.DrawLine(GreenPen, p(9), LineVert(17), p(10), LineVert(19))
            e.Graphics.DrawLine(GreenPen, p(10), LineVert(19), p(11), LineVert(21))
            e.Graphics.DrawLine(GreenPen, p(11), LineVert(21), p(12), LineVert(23))
            e.Graphics.DrawLine(GreenPen, p(12), LineVert(23), p(13), LineVert(25))
            e.Graphics.DrawLine(GreenPen, p(13), LineVert(25), p(14), LineVert(27))
            e.Graphics.DrawLine(GreenPen, p(14), LineVert(27), p(15), LineVert(29))
            e.Graphics.DrawLine(GreenPen, p(15), LineVert(29), p(16), LineVert(31))
            e.Graphics.DrawLine(GreenPen, p(16), LineVert(31), p(17), LineVert(33))
            e.Graphics.DrawLine(GreenPen, p(17), LineVert(33), p(18), LineVert(35))
            e.Graphics.DrawLine(GreenPen, p(18), LineVert(35), p(19), LineVert(37))
            e.Graphics.DrawLine(GreenPen, p(19), LineVert(37), p(20), LineVert(39))
            ' The last segment ends at p(21) and reads LineVert(41), the highest index used
            ' anywhere in this handler.
            e.Graphics.DrawLine(GreenPen, p(20), LineVert(39), p(21), LineVert(41))
        Else
            ' Same chain with one fewer segment: 20 points and LineVert entries 1 to 39, matching
            ' the 19-step spacing worked out above.
            e.Graphics.DrawLine(GreenPen, p(1), LineVert(1), p(2), LineVert(3))
            e.Graphics.DrawLine(GreenPen, p(2), LineVert(3), p(3), LineVert(5))
            e.Graphics.DrawLine(GreenPen, p(3), LineVert(5), p(4), LineVert(7))
            e.Graphics.DrawLine(GreenPen, p(4), LineVert(7), p(5), LineVert(9))
            e.Graphics.DrawLine(GreenPen, p(5), LineVert(9), p(6), LineVert(11))
            e.Graphics.DrawLine(GreenPen, p(6), LineVert(11), p(7), LineVert(13))
            e.Graphics.DrawLine(GreenPen, p(7), LineVert(13), p(8), LineVert(15))
            e.Graphics.DrawLine(GreenPen, p(8), LineVert(15), p(9), LineVert(17))
            e.Graphics.DrawLine(GreenPen, p(9), LineVert(17), p(10), LineVert(19))
            e.Graphics.DrawLine(GreenPen, p(10), LineVert(19), p(11), LineVert(21))
            e.Graphics.DrawLine(GreenPen, p(11), LineVert(21), p(12), LineVert(23))
            e.Graphics.DrawLine(GreenPen, p(12), LineVert(23), p(13), LineVert(25))
            e.Graphics.DrawLine(GreenPen, p(13), LineVert(25), p(14), LineVert(27))
            e.Graphics.DrawLine(GreenPen, p(14), LineVert(27), p(15), LineVert(29))
            e.Graphics.DrawLine(GreenPen, p(15), LineVert(29), p(16), LineVert(31))
            e.Graphics.DrawLine(GreenPen, p(16), LineVert(31), p(17), LineVert(33))
            e.Graphics.DrawLine(GreenPen, p(17), LineVert(33), p(18), LineVert(35))
            e.Graphics.DrawLine(GreenPen, p(18), LineVert(35), p(19), LineVert(37))
            e.Graphics.DrawLine(GreenPen, p(19), LineVert(37), p(20), LineVert(39))
        End If
        ' Pens hold GDI handles, so they are released here once either branch has finished
        ' drawing.
        GreenPen.Dispose()
        LightGrayPen.Dispose()
    End Sub
    ''' <summary>
    ''' Converts a gain in dB to a pixel row where larger gains sit higher in the box. 12 dB maps to
    ''' step1 * 1, and each half-decibel lower moves the row down by step1 pixels.
    ''' </summary>
    Private Function dBtoPlot(ByVal ltmpValue As Double) As Integer
        Dim step1 As Integer
        ' One unit of vertical travel, rounded to an Integer as in the Paint handler. For a
        ' 122-pixel-high box step1 = 2, so 0 dB comes out at row 50 and 12 dB at row 2.
        step1 = pbox_EQ.Height / 61
        ' Anything below -50 is clamped here, so every deeper cut lands on the bottom multiplier,
        ' 126.
        If ltmpValue < -50 Then ltmpValue = -50
        ' Each test uses exact Double equality, and half-dB values are exactly representable. So
        ' only values on the 0.5 grid between -50 and 12 match. Any other input, such as a gain
        ' above 12 or a value like 3.2, matches no line, and the function returns 0, the Integer
        ' default.
        If ltmpValue = -50 Then dBtoPlot = step1 * 126
        If ltmpValue = -49.5 Then dBtoPlot = step1 * 125
        If ltmpValue = -49 Then dBtoPlot = step1 * 124
        If ltmpValue = -48.5 Then dBtoPlot = step1 * 123
        If ltmpValue = -48 Then dBtoPlot = step1 * 122
        If ltmpValue = -47.5 Then dBtoPlot = step1 * 121
        If ltmpValue = -47 Then dBtoPlot = step1 * 120
        If ltmpValue = -46.5 Then dBtoPlot = step1 * 119
        If ltmpValue = -46 Then dBtoPlot = step1 * 118
        If ltmpValue = -45.5 Then dBtoPlot = step1 * 117
        If ltmpValue = -45 Then dBtoPlot = step1 * 116
        If ltmpValue = -44.5 Then dBtoPlot = step1 * 115
        If ltmpValue = -44 Then dBtoPlot = step1 * 114
        If ltmpValue = -43.5 Then dBtoPlot = step1 * 113
        If ltmpValue = -43 Then dBtoPlot = step1 * 112
        If ltmpValue = -42.5 Then dBtoPlot = step1 * 111
        If ltmpValue = -42 Then dBtoPlot = step1 * 110
        If ltmpValue = -41.5 Then dBtoPlot = step1 * 109
        If ltmpValue = -41 Then dBtoPlot = step1 * 108
        If ltmpValue = -40.5 Then dBtoPlot = step1 * 107
        If ltmpValue = -40 Then dBtoPlot = step1 * 106
        If ltmpValue = -39.5 Then dBtoPlot = step1 * 105
        If ltmpValue = -39 Then dBtoPlot = step1 * 104
        If ltmpValue = -38.5 Then dBtoPlot = step1 * 103
        If ltmpValue = -38 Then dBtoPlot = step1 * 102
        If ltmpValue = -37.5 Then dBtoPlot = step1 * 101
        If ltmpValue = -37 Then dBtoPlot = step1 * 100
        If ltmpValue = -36.5 Then dBtoPlot = step1 * 99
        If ltmpValue = -36 Then dBtoPlot = step1 * 98
        If ltmpValue = -35.5 Then dBtoPlot = step1 * 97
        If ltmpValue = -35 Then dBtoPlot = step1 * 96
        If ltmpValue = -34.5 Then dBtoPlot = step1 * 95
        If ltmpValue = -34 Then dBtoPlot = step1 * 94
        If ltmpValue = -33.5 Then dBtoPlot = step1 * 93
        If ltmpValue = -33 Then dBtoPlot = step1 * 92
        If ltmpValue = -32.5 Then dBtoPlot = step1 * 91
        If ltmpValue = -32 Then dBtoPlot = step1 * 90
        If ltmpValue = -31.5 Then dBtoPlot = step1 * 89
        If ltmpValue = -31 Then dBtoPlot = step1 * 88
        If ltmpValue = -30.5 Then dBtoPlot = step1 * 87
        If ltmpValue = -30 Then dBtoPlot = step1 * 86
        If ltmpValue = -29.5 Then dBtoPlot = step1 * 85
        If ltmpValue = -29 Then dBtoPlot = step1 * 84
        If ltmpValue = -28.5 Then dBtoPlot = step1 * 83
        If ltmpValue = -28 Then dBtoPlot = step1 * 82
        If ltmpValue = -27.5 Then dBtoPlot = step1 * 81
        If ltmpValue = -27 Then dBtoPlot = step1 * 80
        If ltmpValue = -26.5 Then dBtoPlot = step1 * 79
        If ltmpValue = -26 Then dBtoPlot = step1 * 78
        If ltmpValue = -25.5 Then dBtoPlot = step1 * 77
        If ltmpValue = -25 Then dBtoPlot = step1 * 76
        If ltmpValue = -24.5 Then dBtoPlot = step1 * 75
        If ltmpValue = -24 Then dBtoPlot = step1 * 74
        If ltmpValue = -23.5 Then dBtoPlot = step1 * 73
        If ltmpValue = -23 Then dBtoPlot = step1 * 72
        If ltmpValue = -22.5 Then dBtoPlot = step1 * 71
        If ltmpValue = -22 Then dBtoPlot = step1 * 70
        If ltmpValue = -21.5 Then dBtoPlot = step1 * 69
        If ltmpValue = -21 Then dBtoPlot = step1 * 68
        If ltmpValue = -20.5 Then dBtoPlot = step1 * 67
        If ltmpValue = -20 Then dBtoPlot = step1 * 66
        If ltmpValue = -19.5 Then dBtoPlot = step1 * 65
        If ltmpValue = -19 Then dBtoPlot = step1 * 64
        If ltmpValue = -18.5 Then dBtoPlot = step1 * 63
        If ltmpValue = -18 Then dBtoPlot = step1 * 62
        If ltmpValue = -17.5 Then dBtoPlot = step1 * 61
        If ltmpValue = -17 Then dBtoPlot = step1 * 60
        If ltmpValue = -16.5 Then dBtoPlot = step1 * 59
        If ltmpValue = -16 Then dBtoPlot = step1 * 58
        If ltmpValue = -15.5 Then dBtoPlot = step1 * 57
        If ltmpValue = -15 Then dBtoPlot = step1 * 56
        If ltmpValue = -14.5 Then dBtoPlot = step1 * 55
        If ltmpValue = -14 Then dBtoPlot = step1 * 54
        If ltmpValue = -13.5 Then dBtoPlot = step1 * 53
        ' From 12 down to -13 dB the multiplier follows 25 - 2 * value, so -13 gives 51. From
        ' -13.5 dB downward it follows 26 - 2 * value: -13.5 gives 53 and -50 gives 126.
        If ltmpValue = -13 Then dBtoPlot = step1 * 51
        If ltmpValue = -12.5 Then dBtoPlot = step1 * 50
        If ltmpValue = -12 Then dBtoPlot = step1 * 49
        If ltmpValue = -11.5 Then dBtoPlot = step1 * 48
        If ltmpValue = -11 Then dBtoPlot = step1 * 47
        If ltmpValue = -10.5 Then dBtoPlot = step1 * 46
        If ltmpValue = -10 Then dBtoPlot = step1 * 45
        If ltmpValue = -9.5 Then dBtoPlot = step1 * 44
        If ltmpValue = -9 Then dBtoPlot = step1 * 43
        If ltmpValue = -8.5 Then dBtoPlot = step1 * 42
        If ltmpValue = -8 Then dBtoPlot = step1 * 41
        If ltmpValue = -7.5 Then dBtoPlot = step1 * 40
        If ltmpValue = -7 Then dBtoPlot = step1 * 39
        If ltmpValue = -6.5 Then dBtoPlot = step1 * 38
        If ltmpValue = -6 Then dBtoPlot = step1 * 37
        If ltmpValue = -5.5 Then dBtoPlot = step1 * 36
        If ltmpValue = -5 Then dBtoPlot = step1 * 35
        If ltmpValue = -4.5 Then dBtoPlot = step1 * 34
        If ltmpValue = -4 Then dBtoPlot = step1 * 33
        If ltmpValue = -3.5 Then dBtoPlot = step1 * 32
        If ltmpValue = -3 Then dBtoPlot = step1 * 31
        If ltmpValue = -2.5 Then dBtoPlot = step1 * 30
        If ltmpValue = -2 Then dBtoPlot = step1 * 29
        If ltmpValue = -1.5 Then dBtoPlot = step1 * 28
        If ltmpValue = -1 Then dBtoPlot = step1 * 27
        If ltmpValue = -0.5 Then dBtoPlot = step1 * 26
        ' 0 dB sits at multiplier 25. With step1 = 2 it is drawn at y = 50, the same row as the
        ' third gray grid line.
        If ltmpValue = 0 Then dBtoPlot = step1 * 25
        If ltmpValue = 0.5 Then dBtoPlot = step1 * 24
        If ltmpValue = 1 Then dBtoPlot = step1 * 23
        If ltmpValue = 1.5 Then dBtoPlot = step1 * 22
        If ltmpValue = 2 Then dBtoPlot = step1 * 21
        If ltmpValue = 2.5 Then dBtoPlot = step1 * 20
        If ltmpValue = 3 Then dBtoPlot = step1 * 19
        If ltmpValue = 3.5 Then dBtoPlot = step1 * 18
        If ltmpValue = 4 Then dBtoPlot = step1 * 17
        If ltmpValue = 4.5 Then dBtoPlot = step1 * 16
        If ltmpValue = 5 Then dBtoPlot = step1 * 15
        If ltmpValue = 5.5 Then dBtoPlot = step1 * 14
        If ltmpValue = 6 Then dBtoPlot = step1 * 13
        If ltmpValue = 6.5 Then dBtoPlot = step1 * 12
        If ltmpValue = 7 Then dBtoPlot = step1 * 11
        If ltmpValue = 7.5 Then dBtoPlot = step1 * 10
        If ltmpValue = 8 Then dBtoPlot = step1 * 9
        If ltmpValue = 8.5 Then dBtoPlot = step1 * 8
        If ltmpValue = 9 Then dBtoPlot = step1 * 7
        If ltmpValue = 9.5 Then dBtoPlot = step1 * 6
        If ltmpValue = 10 Then dBtoPlot = step1 * 5
        If ltmpValue = 10.5 Then dBtoPlot = step1 * 4
        If ltmpValue = 11 Then dBtoPlot = step1 * 3
        If ltmpValue = 11.5 Then dBtoPlot = step1 * 2
        ' The top of the range. 12 dB lands one step1 below the top of the box rather than at y =
        ' 0.
        If ltmpValue = 12 Then dBtoPlot = step1 * 1
    End Function

    ''' <summary>
    ''' Sets lblLowPass.Text from the current vertical position of RectangleShape22, so the label
    ''' reflects wherever the shape sits when this is called.
    ''' </summary>
    Private Function cnvLPassSlider(ByVal iSliderPos As Integer) As Single
        ' From 27 to 83 the positions run in 2-pixel steps, from 10k at 27 to 400 at 83. A Y value
        ' that matches no branch, such as 28, leaves the label text as it was.
        If RectangleShape22.Location.Y = 27 Then
            lblLowPass.Text = "10k"
        ElseIf RectangleShape22.Location.Y = 29 Then
            lblLowPass.Text = "9k"
        ElseIf RectangleShape22.Location.Y = 31 Then
            lblLowPass.Text = "8k"
        ElseIf RectangleShape22.Location.Y = 33 Then
            lblLowPass.Text = "7100"
        ElseIf RectangleShape22.Location.Y = 35 Then
            lblLowPass.Text = "6300"
        ElseIf RectangleShape22.Location.Y = 37 Then
            lblLowPass.Text = "5600"
        ElseIf RectangleShape22.Location.Y = 39 Then
            lblLowPass.Text = "5k"
        ElseIf RectangleShape22.Location.Y = 41 Then
            lblLowPass.Text = "4500"
        ElseIf RectangleShape22.Location.Y = 43 Then
            lblLowPass.Text = "4k"
        ElseIf RectangleShape22.Location.Y = 45 Then
            lblLowPass.Text = "3500"
        ElseIf RectangleShape22.Location.Y = 47 Then
            lblLowPass.Text = "3150"
        ElseIf RectangleShape22.Location.Y = 49 Then
            lblLowPass.Text = "2800"
        ElseIf RectangleShape22.Location.Y = 51 Then
            lblLowPass.Text = "2500"
        ElseIf RectangleShape22.Location.Y = 53 Then
            lblLowPass.Text = "2240"
        ElseIf RectangleShape22.Location.Y = 55 Then
            lblLowPass.Text = "2k"
        ElseIf RectangleShape22.Location.Y = 57 Then
            lblLowPass.Text = "1800"
        ElseIf RectangleShape22.Location.Y = 59 Then
            lblLowPass.Text = "1600"
        ElseIf RectangleShape22.Location.Y = 61 Then
            lblLowPass.Text = "1400"
        ElseIf RectangleShape22.Location.Y = 63 Then
            lblLowPass.Text = "1250"
        ElseIf RectangleShape22.Location.Y = 65 Then
            lblLowPass.Text = "1120"
        ElseIf RectangleShape22.Location.Y = 67 Then
            lblLowPass.Text = "1k"
        ElseIf RectangleShape22.Location.Y = 69 Then
            lblLowPass.Text = "900"
        ElseIf RectangleShape22.Location.Y = 71 Then
            lblLowPass.Text = "800"
        ElseIf RectangleShape22.Location.Y = 73 Then
            lblLowPass.Text = "710"
        ElseIf RectangleShape22.Location.Y = 75 Then
            lblLowPass.Text = "630"
        ElseIf RectangleShape22.Location.Y = 77 Then
            lblLowPass.Text = "560"
        ElseIf RectangleShape22.Location.Y = 79 Then
            lblLowPass.Text = "500"
        ElseIf RectangleShape22.Location.Y = 81 Then
            lblLowPass.Text = "450"
        ElseIf RectangleShape22.Location.Y = 83 Then
            lblLowPass.Text = "400"
        ElseIf RectangleShape22.Location.Y = 84 Then
            lblLowPass.Text = "355"
        ElseIf RectangleShape22.Location.Y = 85 Then
            lblLowPass.Text = "315"
        ElseIf RectangleShape22.Location.Y = 86 Then
            lblLowPass.Text = "280"
        ElseIf RectangleShape22.Location.Y = 87 Then
            lblLowPass.Text = "250"
        End If
    End Function
    ''' <summary>
    ''' Maps five positions, spaced 15 pixels apart from 27 to 87, to 100, 125, 160, 200 and 250. A
    ''' position between them, for example 30, reaches no Return, and the function gives 0, the
    ''' Single default.
    ''' </summary>
    Private Function cnvHPassSlider(ByVal iSliderPos As Integer) As Single
        If iSliderPos = 27 Then
            Return 100
        ElseIf iSliderPos = 42 Then
            Return 125
        ElseIf iSliderPos = 57 Then
            Return 160
        ElseIf iSliderPos = 72 Then
            Return 200
        ElseIf iSliderPos = 87 Then
            Return 250
        End If
    End Function
    ''' <summary>
    ''' Turns a slider position into gain text using (51 - position) / 2 dB. For example, 27 gives
    ''' "12", 51 gives "0" and 87 gives "-18". The range stops at -18 even though dBtoPlot accepts
    ''' down to -50.
    ''' </summary>
    Private Function cnvEQSlider(ByVal iSliderPos As Single) As String
        ' The parameter is a Single, so a fractional position such as 27.5 equals none of the
        ' whole numbers tested and falls to the Else branch.
        If iSliderPos = 27 Then
            cnvEQSlider = "12"
        ElseIf iSliderPos = 28 Then
            cnvEQSlider = "11.5"
        ElseIf iSliderPos = 29 Then
            cnvEQSlider = "11"
        ElseIf iSliderPos = 30 Then
            cnvEQSlider = "10.5"
        ElseIf iSliderPos = 31 Then
            cnvEQSlider = "10"
        ElseIf iSliderPos = 32 Then
            cnvEQSlider = "9.5"
        ElseIf iSliderPos = 33 Then
            cnvEQSlider = "9"
        ElseIf iSliderPos = 34 Then
            cnvEQSlider = "8.5"
        ElseIf iSliderPos = 35 Then
            cnvEQSlider = "8"
        ElseIf iSliderPos = 36 Then
            cnvEQSlider = "7.5"
        ElseIf iSliderPos = 37 Then
            cnvEQSlider = "7"
        ElseIf iSliderPos = 38 Then
            cnvEQSlider = "6.5"
        ElseIf iSliderPos = 39 Then
            cnvEQSlider = "6"
        ElseIf iSliderPos = 40 Then
            cnvEQSlider = "5.5"
        ElseIf iSliderPos = 41 Then
            cnvEQSlider = "5"
        ElseIf iSliderPos = 42 Then
            cnvEQSlider = "4.5"
        ElseIf iSliderPos = 43 Then
            cnvEQSlider = "4"
        ElseIf iSliderPos = 44 Then
            cnvEQSlider = "3.5"
        ElseIf iSliderPos = 45 Then
            cnvEQSlider = "3"
        ElseIf iSliderPos = 46 Then
            cnvEQSlider = "2.5"
        ElseIf iSliderPos = 47 Then
            cnvEQSlider = "2"
        ElseIf iSliderPos = 48 Then
            cnvEQSlider = "1.5"
        ElseIf iSliderPos = 49 Then
            cnvEQSlider = "1"
        ElseIf iSliderPos = 50 Then
            cnvEQSlider = "0.5"
        ElseIf iSliderPos = 51 Then
            ' Position 51 is the only listed position that yields "0". Unlisted positions also
            ' yield "0" through the Else branch, so a "0" result alone does not show that the
            ' slider is at 51.
            cnvEQSlider = "0"
        ElseIf iSliderPos = 52 Then
            cnvEQSlider = "-0.5"
        ElseIf iSliderPos = 53 Then
            cnvEQSlider = "-1"
        ElseIf iSliderPos = 54 Then
            cnvEQSlider = "-1.5"
        ElseIf iSliderPos = 55 Then
            cnvEQSlider = "-2"
        ElseIf iSliderPos = 56 Then
            cnvEQSlider = "-2.5"
        ElseIf iSliderPos = 57 Then
            cnvEQSlider = "-3"
        ElseIf iSliderPos = 58 Then
            cnvEQSlider = "-3.5"
        ElseIf iSliderPos = 59 Then
            cnvEQSlider = "-4"
        ElseIf iSliderPos = 60 Then
            cnvEQSlider = "-4.5"
        ElseIf iSliderPos = 61 Then
            cnvEQSlider = "-5"
        ElseIf iSliderPos = 62 Then
            cnvEQSlider = "-5.5"
        ElseIf iSliderPos = 63 Then
            cnvEQSlider = "-6"
        ElseIf iSliderPos = 64 Then
            cnvEQSlider = "-6.5"
        ElseIf iSliderPos = 65 Then
            cnvEQSlider = "-7"
        ElseIf iSliderPos = 66 Then
            cnvEQSlider = "-7.5"
        ElseIf iSliderPos = 67 Then
            cnvEQSlider = "-8"
        ElseIf iSliderPos = 68 Then
            cnvEQSlider = "-8.5"
        ElseIf iSliderPos = 69 Then
            cnvEQSlider = "-9"
        ElseIf iSliderPos = 70 Then
            cnvEQSlider = "-9.5"
        ElseIf iSliderPos = 71 Then
            cnvEQSlider = "-10"
        ElseIf iSliderPos = 72 Then
            cnvEQSlider = "-10.5"
        ElseIf iSliderPos = 73 Then
            cnvEQSlider = "-11"
        ElseIf iSliderPos = 74 Then
            cnvEQSlider = "-11.5"
        ElseIf iSliderPos = 75 Then
            cnvEQSlider = "-12"
        ElseIf iSliderPos = 76 Then
            cnvEQSlider = "-12.5"
        ElseIf iSliderPos = 77 Then
            cnvEQSlider = "-13"
        ElseIf iSliderPos = 78 Then
            cnvEQSlider = "-13.5"
        ElseIf iSliderPos = 79 Then
            cnvEQSlider = "-14"
        ElseIf iSliderPos = 80 Then
            cnvEQSlider = "-14.5"
        ElseIf iSliderPos = 81 Then
            cnvEQSlider = "-15"
        ElseIf iSliderPos = 82 Then
            cnvEQSlider = "-15.5"
        ElseIf iSliderPos = 83 Then
            cnvEQSlider = "-16"
        ElseIf iSliderPos = 84 Then
            cnvEQSlider = "-16.5"
        ElseIf iSliderPos = 85 Then
            cnvEQSlider = "-17"
        ElseIf iSliderPos = 86 Then
            cnvEQSlider = "-17.5"
        ElseIf iSliderPos = 87 Then
            cnvEQSlider = "-18"
        Else
            cnvEQSlider = "0"
        End If
        ' Shows the converted gain next to the raw position, for example "-3 57" for position 57,
        ' each time the conversion runs.
        lblButtonTimer.Text = cnvEQSlider & " " & iSliderPos
        ' Refresh repaints the label at once instead of waiting for the next paint cycle, so the
        ' readout keeps up while the caller is still running.
        lblButtonTimer.Refresh()
    End Function
End Class
