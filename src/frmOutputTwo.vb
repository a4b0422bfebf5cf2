' Turns the vertical pixel position of the analog output slider into an output level, a decibel
' label and a demo mix value, then shows the demo value and, outside demo mode, flags the output
' as changed. OutMain_Convert reads SliderAnalOut.Location.Y, which must be a whole number from 32
' to 106, and matches it against a fixed table of branches. Each branch writes a level to
' txtOutLevel, a dB string to lblAnLevel and a number to the shared demoMixLevel. The code after
' the table reads demoMixLevel and booDemoMode and sets TimerOut1 and booOutDirty.
Option Strict Off
Option Explicit On
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

#Region "METERS and SLIDES GAIN CONVERSION"


	'======================================================================================
	'This Area is the Conversion modules for Meters and Slides
	'======================================================================================

	'    Analog Output Module

	Private Sub OutMain_Convert()

		' Matching is on exact pixel rows, so each one-pixel slider step is one table entry; a
		' larger Y means the slider sits lower on the form and gives a quieter level, down to 0 at
		' Y=106.
		If SliderAnalOut.Location.Y = 106 Then
			txtOutLevel.Text = CStr(0)
			lblAnLevel.Text = "-100"
			' Below 0 dB the demo value is the dB figure times 10, so -100 gives -1000 here and
			' -20 at Y=94 gives -200.
			demoMixLevel = -100 * 10
		ElseIf SliderAnalOut.Location.Y = 105 Then
			txtOutLevel.Text = CStr(17179)
			lblAnLevel.Text = "-90"
			demoMixLevel = -90 * 10
		ElseIf SliderAnalOut.Location.Y = 104 Then
			txtOutLevel.Text = CStr(53687)
			lblAnLevel.Text = "-80"
			demoMixLevel = -80 * 10
		ElseIf SliderAnalOut.Location.Y = 103 Then
			txtOutLevel.Text = CStr(169651)
			lblAnLevel.Text = "-70"
			demoMixLevel = -70 * 10
		ElseIf SliderAnalOut.Location.Y = 102 Then
			txtOutLevel.Text = CStr(536870)
			lblAnLevel.Text = "-60"
			demoMixLevel = -60 * 10
		ElseIf SliderAnalOut.Location.Y = 101 Then
			txtOutLevel.Text = CStr(1697585)
			lblAnLevel.Text = "-50"
			demoMixLevel = -50 * 10
		ElseIf SliderAnalOut.Location.Y = 100 Then
			txtOutLevel.Text = CStr(5368709)
			lblAnLevel.Text = "-40"
			demoMixLevel = -40 * 10
		ElseIf SliderAnalOut.Location.Y = 99 Then
			' From Y=106 to Y=99 each pixel moves the label by 10 dB; from Y=98 the steps become 2
			' dB, so the table is not linear in pixels.
			txtOutLevel.Text = CStr(16977468)
			lblAnLevel.Text = "-30"
			demoMixLevel = -30 * 10
		ElseIf SliderAnalOut.Location.Y = 98 Then
			txtOutLevel.Text = CStr(21373367)
			lblAnLevel.Text = "-28"
			demoMixLevel = -28 * 10
		ElseIf SliderAnalOut.Location.Y = 97 Then
			txtOutLevel.Text = CStr(26907433)
			lblAnLevel.Text = "-26"
			demoMixLevel = -26 * 10
		ElseIf SliderAnalOut.Location.Y = 96 Then
			txtOutLevel.Text = CStr(33874407)
			lblAnLevel.Text = "-24"
			demoMixLevel = -24 * 10
		ElseIf SliderAnalOut.Location.Y = 95 Then
			txtOutLevel.Text = CStr(42645267)
			lblAnLevel.Text = "-22"
			demoMixLevel = -22 * 10
		ElseIf SliderAnalOut.Location.Y = 94 Then
			txtOutLevel.Text = CStr(53687091)
			lblAnLevel.Text = "-20"
			demoMixLevel = -20 * 10
		ElseIf SliderAnalOut.Location.Y = 93 Then
			' From Y=93 up to Y=32 each pixel is a 0.5 dB step, and the half steps such as -19.5
			' make demoMixLevel a fractional product, here -195.
			txtOutLevel.Text = CStr(56868051)
			lblAnLevel.Text = "-19.5"
			demoMixLevel = -19.5 * 10
		ElseIf SliderAnalOut.Location.Y = 92 Then
			txtOutLevel.Text = CStr(60237990)
			lblAnLevel.Text = "-19.0"
			demoMixLevel = -19 * 10
		ElseIf SliderAnalOut.Location.Y = 91 Then
			txtOutLevel.Text = CStr(63807107)
			lblAnLevel.Text = "-18.5"
			demoMixLevel = -18.5 * 10
		ElseIf SliderAnalOut.Location.Y = 90 Then
			txtOutLevel.Text = CStr(67588289)
			lblAnLevel.Text = "-18.0"
			demoMixLevel = -18 * 10
		ElseIf SliderAnalOut.Location.Y = 89 Then
			txtOutLevel.Text = CStr(71592809)
			lblAnLevel.Text = "-17.5"
			demoMixLevel = -17.5 * 10
		ElseIf SliderAnalOut.Location.Y = 88 Then
			txtOutLevel.Text = CStr(75835163)
			lblAnLevel.Text = "-17.0"
			demoMixLevel = -17 * 10
		ElseIf SliderAnalOut.Location.Y = 87 Then
			txtOutLevel.Text = CStr(80328773)
			lblAnLevel.Text = "-16.5"
			demoMixLevel = -16.5 * 10
		ElseIf SliderAnalOut.Location.Y = 86 Then
			txtOutLevel.Text = CStr(85088133)
			lblAnLevel.Text = "-16.0"
			demoMixLevel = -16 * 10
		ElseIf SliderAnalOut.Location.Y = 85 Then
			txtOutLevel.Text = CStr(90129888)
			lblAnLevel.Text = "-15.5"
			demoMixLevel = -15.5 * 10
		ElseIf SliderAnalOut.Location.Y = 84 Then
			txtOutLevel.Text = CStr(95470680)
			lblAnLevel.Text = "-15.0"
			demoMixLevel = -15 * 10
		ElseIf SliderAnalOut.Location.Y = 83 Then
			txtOutLevel.Text = CStr(101127689)
			lblAnLevel.Text = "-14.5"
			demoMixLevel = -14.5 * 10
		ElseIf SliderAnalOut.Location.Y = 82 Then
			txtOutLevel.Text = CStr(107119705)
			lblAnLevel.Text = "-14.0"
			demoMixLevel = -14 * 10
		ElseIf SliderAnalOut.Location.Y = 81 Then
			txtOutLevel.Text = CStr(113467130)
			lblAnLevel.Text = "-13.5"
			demoMixLevel = -13.5 * 10
		ElseIf SliderAnalOut.Location.Y = 80 Then
			txtOutLevel.Text = CStr(120190364)
			lblAnLevel.Text = "-13.0"
			demoMixLevel = -13 * 10
		ElseIf SliderAnalOut.Location.Y = 79 Then
			txtOutLevel.Text = CStr(127311957)
			lblAnLevel.Text = "-12.5"
			demoMixLevel = -12.5 * 10
		ElseIf SliderAnalOut.Location.Y = 78 Then
			txtOutLevel.Text = CStr(134856067)
			lblAnLevel.Text = "-12.0"
			demoMixLevel = -12 * 10
		ElseIf SliderAnalOut.Location.Y = 77 Then
			txtOutLevel.Text = CStr(142846854)
			lblAnLevel.Text = "-11.5"
			demoMixLevel = -11.5 * 10
		ElseIf SliderAnalOut.Location.Y = 76 Then
			txtOutLevel.Text = CStr(151310624)
			lblAnLevel.Text = "-11.0"
			demoMixLevel = -11 * 10
		ElseIf SliderAnalOut.Location.Y = 75 Then
			txtOutLevel.Text = CStr(160276368)
			lblAnLevel.Text = "-10.5"
			demoMixLevel = -10.5 * 10
		ElseIf SliderAnalOut.Location.Y = 74 Then
			' Y=75 and Y=74 map to -10.5 and -9.0, so moving from one to the other jumps 1.5 dB in
			' the label, the level and the demo value (-105 to -90).
			txtOutLevel.Text = CStr(190488778)
			lblAnLevel.Text = "-9.0"
			demoMixLevel = -9 * 10
		ElseIf SliderAnalOut.Location.Y = 73 Then
			txtOutLevel.Text = CStr(201775952)
			lblAnLevel.Text = "-8.5"
			demoMixLevel = -8.5 * 10
		ElseIf SliderAnalOut.Location.Y = 72 Then
			txtOutLevel.Text = CStr(213732068)
			lblAnLevel.Text = "-8.0"
			demoMixLevel = -8 * 10
		ElseIf SliderAnalOut.Location.Y = 71 Then
			txtOutLevel.Text = CStr(226396852)
			lblAnLevel.Text = "-7.5"
			demoMixLevel = -7.5 * 10
		ElseIf SliderAnalOut.Location.Y = 70 Then
			txtOutLevel.Text = CStr(239811646)
			lblAnLevel.Text = "-7.0"
			demoMixLevel = -7 * 10
		ElseIf SliderAnalOut.Location.Y = 69 Then
			txtOutLevel.Text = CStr(254021008)
			lblAnLevel.Text = "-6.5"
			demoMixLevel = -6.5 * 10
		ElseIf SliderAnalOut.Location.Y = 68 Then
			txtOutLevel.Text = CStr(269072721)
			lblAnLevel.Text = "-6.0"
			demoMixLevel = -6 * 10
		ElseIf SliderAnalOut.Location.Y = 67 Then
			txtOutLevel.Text = CStr(285016177)
			lblAnLevel.Text = "-5.5"
			demoMixLevel = -5.5 * 10
		ElseIf SliderAnalOut.Location.Y = 66 Then
			txtOutLevel.Text = CStr(301904525)
			lblAnLevel.Text = "-5.0"
			demoMixLevel = -5 * 10
		ElseIf SliderAnalOut.Location.Y = 65 Then
			txtOutLevel.Text = CStr(319793601)
			lblAnLevel.Text = "-4.5"
			demoMixLevel = -4.5 * 10
		ElseIf SliderAnalOut.Location.Y = 64 Then
			txtOutLevel.Text = CStr(338742460)
			lblAnLevel.Text = "-4.0"
			demoMixLevel = -4 * 10
		ElseIf SliderAnalOut.Location.Y = 63 Then
			txtOutLevel.Text = CStr(358814452)
			lblAnLevel.Text = "-3.5"
			demoMixLevel = -3.5 * 10
		ElseIf SliderAnalOut.Location.Y = 62 Then
			txtOutLevel.Text = CStr(380075614)
			lblAnLevel.Text = "-3.0"
			demoMixLevel = -3 * 10
		ElseIf SliderAnalOut.Location.Y = 61 Then
			txtOutLevel.Text = CStr(402596275)
			lblAnLevel.Text = "-2.5"
			demoMixLevel = -2.5 * 10
		ElseIf SliderAnalOut.Location.Y = 60 Then
			txtOutLevel.Text = CStr(426451597)
			lblAnLevel.Text = "-2.0"
			demoMixLevel = -2 * 10
		ElseIf SliderAnalOut.Location.Y = 59 Then
			txtOutLevel.Text = CStr(451720501)
			lblAnLevel.Text = "-1.5"
			demoMixLevel = -1.5 * 10
		ElseIf SliderAnalOut.Location.Y = 58 Then
			txtOutLevel.Text = CStr(478486737)
			lblAnLevel.Text = "-1.0"
			demoMixLevel = -1 * 10
		ElseIf SliderAnalOut.Location.Y = 57 Then
			txtOutLevel.Text = CStr(506838890)
			lblAnLevel.Text = "-0.5"
			demoMixLevel = -0.5 * 10
		ElseIf SliderAnalOut.Location.Y = 56 Then
			' Y=56 is the 0.0 dB row; txtOutLevel values rise steadily from 0 at Y=106 to the
			' largest value at Y=32.
			txtOutLevel.Text = CStr(536870912)
			lblAnLevel.Text = "0.0"
			demoMixLevel = 0 * 10
		ElseIf SliderAnalOut.Location.Y = 55 Then
			txtOutLevel.Text = CStr(568682661)
			lblAnLevel.Text = "+0.5"
			' Above 0 dB the multiplier changes from 10 to 30, so +0.5 gives 15 and +6.0 at Y=44
			' gives 180, a steeper demo scale for boosts than for cuts.
			demoMixLevel = 0.5 * 30
		ElseIf SliderAnalOut.Location.Y = 54 Then
			txtOutLevel.Text = CStr(602378826)
			lblAnLevel.Text = "+1.0"
			demoMixLevel = 1 * 30
		ElseIf SliderAnalOut.Location.Y = 53 Then
			txtOutLevel.Text = CStr(638072152)
			lblAnLevel.Text = "+1.5"
			demoMixLevel = 1.5 * 30
		ElseIf SliderAnalOut.Location.Y = 52 Then
			txtOutLevel.Text = CStr(675880212)
			lblAnLevel.Text = "+2.0"
			demoMixLevel = 2 * 30
		ElseIf SliderAnalOut.Location.Y = 51 Then
			txtOutLevel.Text = CStr(715928635)
			lblAnLevel.Text = "+2.5"
			demoMixLevel = 2.5 * 30
		ElseIf SliderAnalOut.Location.Y = 50 Then
			txtOutLevel.Text = CStr(758350564)
			lblAnLevel.Text = "+3.0"
			demoMixLevel = 3 * 30
		ElseIf SliderAnalOut.Location.Y = 49 Then
			txtOutLevel.Text = CStr(803285585)
			lblAnLevel.Text = "+3.5"
			demoMixLevel = 3.5 * 30
		ElseIf SliderAnalOut.Location.Y = 48 Then
			txtOutLevel.Text = CStr(850882950)
			lblAnLevel.Text = "+4.0"
			demoMixLevel = 4 * 30
		ElseIf SliderAnalOut.Location.Y = 47 Then
			txtOutLevel.Text = CStr(901301034)
			lblAnLevel.Text = "+4.5"
			demoMixLevel = 4.5 * 30
		ElseIf SliderAnalOut.Location.Y = 46 Then
			txtOutLevel.Text = CStr(954706268)
			lblAnLevel.Text = "+5.0"
			demoMixLevel = 5 * 30
		ElseIf SliderAnalOut.Location.Y = 45 Then
			txtOutLevel.Text = CStr(1011276356)
			lblAnLevel.Text = "+5.5"
			demoMixLevel = 5.5 * 30
		ElseIf SliderAnalOut.Location.Y = 44 Then
			txtOutLevel.Text = CStr(1071198129)
			lblAnLevel.Text = "+6.0"
			demoMixLevel = 6 * 30
		ElseIf SliderAnalOut.Location.Y = 43 Then
			txtOutLevel.Text = CStr(1134670766)
			lblAnLevel.Text = "+6.5"
			' From +6.5 upward an extra 10 is added, so 6.5 gives 6.5*30+10 = 205 where Y=44 gave
			' 180.
			demoMixLevel = 6.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 42 Then
			txtOutLevel.Text = CStr(1201904184)
			lblAnLevel.Text = "+7.0"
			demoMixLevel = 7 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 41 Then
			txtOutLevel.Text = CStr(1273121722)
			lblAnLevel.Text = "+7.5"
			demoMixLevel = 7.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 40 Then
			txtOutLevel.Text = CStr(1348558527)
			lblAnLevel.Text = "+8.0"
			demoMixLevel = 8 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 39 Then
			txtOutLevel.Text = CStr(1428465857)
			lblAnLevel.Text = "+8.5"
			demoMixLevel = 8.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 38 Then
			txtOutLevel.Text = CStr(1513107851)
			lblAnLevel.Text = "+9.0"
			demoMixLevel = 9 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 37 Then
			txtOutLevel.Text = CStr(1602765293)
			lblAnLevel.Text = "+9.5"
			demoMixLevel = 9.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 36 Then
			txtOutLevel.Text = CStr(1697735073)
			lblAnLevel.Text = "+10.0"
			demoMixLevel = 10 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 35 Then
			txtOutLevel.Text = CStr(1798331797)
			lblAnLevel.Text = "+10.5"
			demoMixLevel = 10.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 34 Then
			txtOutLevel.Text = CStr(1904889936)
			lblAnLevel.Text = "+11.0"
			demoMixLevel = 11 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 33 Then
			txtOutLevel.Text = CStr(2017761677)
			lblAnLevel.Text = "+11.5"
			demoMixLevel = 11.5 * 30 + 10
		ElseIf SliderAnalOut.Location.Y = 32 Then
			' Y=32 is the top of the table; +12.0 gives a demo value of 12*30+10 = 370, and any
			' position above it falls to the Else branch.
			txtOutLevel.Text = CStr(2137321755)
			lblAnLevel.Text = "+12.0"
			demoMixLevel = 12 * 30 + 10

		Else
			' Any Y with no branch, including positions above 32 or below 106, shows a critical
			' message box that blocks until the user dismisses it.
			MsgBox("Improper Value in Module OutMainScroll", MsgBoxStyle.Critical, "DS3008")

			' Only the level text is reset here; lblAnLevel and demoMixLevel keep their earlier
			' values, so the demo label below shows whatever demoMixLevel held before this call.
			txtOutLevel.Text = CStr(0)

		End If

		' This runs for every branch, the Else case included, so lblDemoMixVol always reflects the
		' current value of demoMixLevel after the table.
		lblDemoMixVol.Text = CStr(demoMixLevel)

		' Refresh repaints the label at once instead of waiting for the message loop, so the
		' number follows the slider while it is still being dragged.
		lblDemoMixVol.Refresh()


		' In demo mode the method stops after updating the labels and leaves TimerOut1 and
		' booOutDirty as they were.
		If booDemoMode = False Then
			' Enabling the timer lets its Tick handler run later, and booOutDirty records that
			' txtOutLevel now holds a level that has changed since it was last handled.
			TimerOut1.Enabled = True
			booOutDirty = True
		End If

	End Sub

#End Region

End Class
