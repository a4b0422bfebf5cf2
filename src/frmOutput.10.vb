' Converts between raw output-level values, slider positions and decibel text for an
' output-settings window, and refreshes that window when another output channel is chosen.
' OutPutValToPos turns a raw value into a position, and Pos2dB turns a position into dB text; the
' two tables share only positions 38 to 90. The channel handler highlights the matching button,
' makes every level control visible, calls the loader that fits the demo flag and DeviceMode, and
' then hides controls the model lacks. The visibility reset has to come before the model checks,
' because those checks only ever hide controls.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the position by exact match. The table starts at 0.0 dB at 38 and falls in 0.5 dB
    ''' steps to -20.0 at 78, then in 2 dB steps to -28 at 82, then in 10 dB steps to -100 at 90, so
    ''' a higher position means a lower level. Example: 50 is 12 steps past 38, and 12 × 0.5 = 6,
    ''' which gives "-6.0".
    ''' </summary>
    Private Function Pos2dB(ByVal ltmpPos As Integer) As String
        If ltmpPos = 90 Then
            Return "-100"
        ElseIf ltmpPos = 89 Then
            Return "-90"
        ElseIf ltmpPos = 88 Then
            Return "-80"
        ElseIf ltmpPos = 87 Then
            Return "-70"
        ElseIf ltmpPos = 86 Then
            Return "-60"
        ElseIf ltmpPos = 85 Then
            Return "-50"
        ElseIf ltmpPos = 84 Then
            Return "-40"
        ElseIf ltmpPos = 83 Then
            Return "-30"
        ElseIf ltmpPos = 82 Then
            Return "-28"
        ElseIf ltmpPos = 81 Then
            Return "-26"
        ElseIf ltmpPos = 80 Then
            Return "-24"
        ElseIf ltmpPos = 79 Then
            ' From 79 on the step grows and the text loses its decimal place ("-22", not "-22.0"),
            ' so callers cannot rely on one fixed text format.
            Return "-22"
        ElseIf ltmpPos = 78 Then
            Return "-20.0"
        ElseIf ltmpPos = 77 Then
            Return "-19.5"
        ElseIf ltmpPos = 76 Then
            Return "-19.0"
        ElseIf ltmpPos = 75 Then
            Return "-18.5"
        ElseIf ltmpPos = 74 Then
            Return "-18.0"
        ElseIf ltmpPos = 73 Then
            Return "-17.5"
        ElseIf ltmpPos = 72 Then
            Return "-17.0"
        ElseIf ltmpPos = 71 Then
            Return "-16.5"
        ElseIf ltmpPos = 70 Then
            Return "-16.0"
        ElseIf ltmpPos = 69 Then
            Return "-15.5"
        ElseIf ltmpPos = 68 Then
            Return "-15.0"
        ElseIf ltmpPos = 67 Then
            Return "-14.5"
        ElseIf ltmpPos = 66 Then
            Return "-14.0"
        ElseIf ltmpPos = 65 Then
            Return "-13.5"
        ElseIf ltmpPos = 64 Then
            Return "-13.0"
        ElseIf ltmpPos = 63 Then
            Return "-12.5"
        ElseIf ltmpPos = 62 Then
            Return "-12.0"
        ElseIf ltmpPos = 61 Then
            Return "-11.5"
        ElseIf ltmpPos = 60 Then
            Return "-11.0"
        ElseIf ltmpPos = 59 Then
            Return "-10.5"
        ElseIf ltmpPos = 58 Then
            Return "-10.0"
        ElseIf ltmpPos = 57 Then
            Return "-9.5"
        ElseIf ltmpPos = 56 Then
            Return "-9.0"
        ElseIf ltmpPos = 55 Then
            Return "-8.5"
        ElseIf ltmpPos = 54 Then
            Return "-8.0"
        ElseIf ltmpPos = 53 Then
            Return "-7.5"
        ElseIf ltmpPos = 52 Then
            Return "-7.0"
        ElseIf ltmpPos = 51 Then
            Return "-6.5"
        ElseIf ltmpPos = 50 Then
            Return "-6.0"
        ElseIf ltmpPos = 49 Then
            Return "-5.5"
        ElseIf ltmpPos = 48 Then
            Return "-5.0"
        ElseIf ltmpPos = 47 Then
            Return "-4.5"
        ElseIf ltmpPos = 46 Then
            Return "-4.0"
        ElseIf ltmpPos = 45 Then
            Return "-3.5"
        ElseIf ltmpPos = 44 Then
            Return "-3.0"
        ElseIf ltmpPos = 43 Then
            Return "-2.5"
        ElseIf ltmpPos = 42 Then
            Return "-2.0"
        ElseIf ltmpPos = 41 Then
            Return "-1.5"
        ElseIf ltmpPos = 40 Then
            Return "-1.0"
        ElseIf ltmpPos = 39 Then
            Return "-0.5"
        ElseIf ltmpPos = 38 Then
            Return "0.0"
        Else
            ' Any position outside 38 to 90 gives "-100", the same text as 90. That includes 32 to
            ' 37 and 91 to 106, which OutPutValToPos can return, and its fallback 1.
            Return "-100"
        End If
    End Function

    ''' <summary>
    ''' Compares the raw value exactly against a fixed table and accepts nothing between two
    ''' entries, so a value that is off by one lands in the error branch. Larger values give smaller
    ''' positions, from 32 for the largest entry to 106 for zero. The position therefore grows as
    ''' the level falls, which is the same direction Pos2dB uses.
    ''' </summary>
    Private Function OutPutValToPos(ByVal ltmpvalue As Long) As Integer
        If ltmpvalue = 2137321755 Then
            Return 32
        ElseIf ltmpvalue = 2017761677 Then
            Return 33
        ElseIf ltmpvalue = 1904889936 Then
            Return 34
        ElseIf ltmpvalue = 1798331797 Then
            Return 35
        ElseIf ltmpvalue = 1697735073 Then
            Return 36
        ElseIf ltmpvalue = 1602765293 Then
            Return 37
        ElseIf ltmpvalue = 1513107851 Then
            Return 38
        ElseIf ltmpvalue = 1428465857 Then
            Return 39
        ElseIf ltmpvalue = 1348558527 Then
            Return 40
        ElseIf ltmpvalue = 1273121722 Then
            Return 41
        ElseIf ltmpvalue = 1201904184 Then
            Return 42
        ElseIf ltmpvalue = 1134670766 Then
            Return 43
        ElseIf ltmpvalue = 1071198129 Then
            Return 44
        ElseIf ltmpvalue = 1011276356 Then
            Return 45
        ElseIf ltmpvalue = 954706268 Then
            Return 46
        ElseIf ltmpvalue = 901301034 Then
            Return 47
        ElseIf ltmpvalue = 850882950 Then
            Return 48
        ElseIf ltmpvalue = 803285585 Then
            Return 49
        ElseIf ltmpvalue = 758350564 Then
            Return 50
        ElseIf ltmpvalue = 715928635 Then
            Return 51
        ElseIf ltmpvalue = 675880212 Then
            Return 52
        ElseIf ltmpvalue = 638072152 Then
            Return 53
        ElseIf ltmpvalue = 602378826 Then
            Return 54
        ElseIf ltmpvalue = 568682661 Then
            Return 55
        ElseIf ltmpvalue = 536870912 Then
            Return 56
        ElseIf ltmpvalue = 506838890 Then
            Return 57
        ElseIf ltmpvalue = 478486737 Then
            Return 58
        ElseIf ltmpvalue = 451720501 Then
            Return 59
        ElseIf ltmpvalue = 426451597 Then
            Return 60
        ElseIf ltmpvalue = 402596275 Then
            Return 61
        ElseIf ltmpvalue = 380075614 Then
            Return 62
        ElseIf ltmpvalue = 358814452 Then
            Return 63
        ElseIf ltmpvalue = 338742460 Then
            Return 64
        ElseIf ltmpvalue = 319793601 Then
            Return 65
        ElseIf ltmpvalue = 301904525 Then
            Return 66
        ElseIf ltmpvalue = 285016177 Then
            Return 67
        ElseIf ltmpvalue = 269072721 Then
            Return 68
        ElseIf ltmpvalue = 254021008 Then
            Return 69
        ElseIf ltmpvalue = 239811646 Then
            Return 70
        ElseIf ltmpvalue = 226396852 Then
            Return 71
        ElseIf ltmpvalue = 213732068 Then
            Return 72
        ElseIf ltmpvalue = 201775952 Then
            Return 73
        ElseIf ltmpvalue = 190488778 Then
            Return 74
        ElseIf ltmpvalue = 160276368 Then
            Return 75
        ElseIf ltmpvalue = 151310624 Then
            Return 76
        ElseIf ltmpvalue = 142846854 Then
            Return 77
        ElseIf ltmpvalue = 134856067 Then
            Return 78
        ElseIf ltmpvalue = 127311957 Then
            Return 79
        ElseIf ltmpvalue = 120190364 Then
            Return 80
        ElseIf ltmpvalue = 113467130 Then
            Return 81
        ElseIf ltmpvalue = 107119705 Then
            Return 82
        ElseIf ltmpvalue = 101127689 Then
            Return 83
        ElseIf ltmpvalue = 95470680 Then
            Return 84
        ElseIf ltmpvalue = 90129888 Then
            Return 85
        ElseIf ltmpvalue = 85088133 Then
            Return 86
        ElseIf ltmpvalue = 80328773 Then
            Return 87
        ElseIf ltmpvalue = 75835163 Then
            Return 88
        ElseIf ltmpvalue = 71592809 Then
            Return 89
        ElseIf ltmpvalue = 67588289 Then
            Return 90
        ElseIf ltmpvalue = 63807107 Then
            Return 91
        ElseIf ltmpvalue = 60237990 Then
            Return 92
        ElseIf ltmpvalue = 56868051 Then
            Return 93
        ElseIf ltmpvalue = 53687091 Then
            Return 94
        ElseIf ltmpvalue = 42645267 Then
            Return 95
        ElseIf ltmpvalue = 33874407 Then
            Return 96
        ElseIf ltmpvalue = 26907433 Then
            Return 97
        ElseIf ltmpvalue = 21373367 Then
            Return 98
        ElseIf ltmpvalue = 16977468 Then
            Return 99
        ElseIf ltmpvalue = 5368709 Then
            Return 100
        ElseIf ltmpvalue = 1697585 Then
            Return 101
        ElseIf ltmpvalue = 536870 Then
            Return 102
        ElseIf ltmpvalue = 169651 Then
            Return 103
        ElseIf ltmpvalue = 53687 Then
            Return 104
        ElseIf ltmpvalue = 17179 Then
            Return 105
        ElseIf ltmpvalue = 0 Then
            Return 106
        Else
            Dim lind As String
            ' The value is appended straight after the message text, with no separator.
            lind = "Improper Value in Module OutPutValToPos" & ltmpvalue
            MsgBox(lind, MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Privacy Manager")
            ' After the critical message box, position 1 is returned so the caller still gets an
            ' Integer. That position lies below the table's range, and Pos2dB turns it into
            ' "-100".
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the button highlight and the control visibility on every selection change. The
    ''' result depends only on the current combo text, the demo flag and DeviceMode, not on what the
    ''' previous selection showed.
    ''' </summary>
    Private Sub cmbOutCh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutCh.SelectedIndexChanged

        ' btnClear is called before the chain below, which recolors at most one of btn1 to btn8.
        ' "Output N" and "Speaker N" both select button N. Text that matches neither pattern
        ' leaves every button as btnClear left it.
        btnClear()
        If cmbOutCh.Text = "Output 1" Or cmbOutCh.Text = "Speaker 1" Then
            btn1.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 2" Or cmbOutCh.Text = "Speaker 2" Then
            btn2.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 3" Or cmbOutCh.Text = "Speaker 3" Then
            btn3.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 4" Or cmbOutCh.Text = "Speaker 4" Then
            btn4.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 5" Or cmbOutCh.Text = "Speaker 5" Then
            btn5.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 6" Or cmbOutCh.Text = "Speaker 6" Then
            btn6.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 7" Or cmbOutCh.Text = "Speaker 7" Then
            btn7.BackColor = Color.LightSlateGray
        ElseIf cmbOutCh.Text = "Output 8" Or cmbOutCh.Text = "Speaker 8" Then
            btn8.BackColor = Color.LightSlateGray
        End If
        ' The window is reused: every level control is shown again, then the DS3002/DS3008 branches
        ' below hide those the model lacks.
        For Each c As Object In New Object() {SliderNetOut, LineShape14, lblNetwork, lblLevelNet, SliderAnalOut, LineShapeAnalOut, Label26, lblAnLevel, lblAnalogOut, lblLevelAnal}
            c.Visible = True
        Next
        ' The text is reset to "analog" each time because the DS3002 v1/DS3008 v1 branch may have
        ' changed it to "output" on an earlier selection.
        lblAnalogOut.Text = "analog"
        If booDemoMode = True Then
            ' In demo mode the only loader is GetOutputs8000Demo, and it is skipped when the demo
            ' device is eDS3002, so no values are loaded in that case. None of the model-specific
            ' hiding below runs in demo mode.
            If demoCurrentDevice <> DemoDevices.eDS3002 Then GetOutputs8000Demo()
        ElseIf DeviceMode = "DS8000 v1" Then
            GetOutputs8000v1()
        ElseIf DeviceMode = "DS8000 v2" Then
            GetOutPuts8000v2()
        ElseIf DeviceMode = "DS8000 v3" And booDemoMode = False Then
            GetOutputs8000v3()
        Else
            ' GetOutputs serves every DeviceMode not matched above. The hiding that follows only
            ' runs after this generic loader, never after the DS8000 loaders.
            GetOutputs()
            If DeviceMode = "DS3002 v2" Then
                ' Only the exact texts "Output 1" and "Output 2" keep the analog controls. Any
                ' other selection, including "Speaker 1" or "Speaker 2", hides all six analog
                ' controls.
                If cmbOutCh.Text <> "Output 1" And cmbOutCh.Text <> "Output 2" Then
                    SliderAnalOut.Visible = False
                    LineShapeAnalOut.Visible = False
                    Label26.Visible = False
                    lblAnLevel.Visible = False
                    lblAnalogOut.Visible = False
                    lblLevelAnal.Visible = False
                End If

            ElseIf DeviceMode = "DS3002 v1" Or DeviceMode = "DS3008 v1" Then
                ' These models have no network level controls.
                SliderNetOut.Visible = False
                LineShape14.Visible = False
                lblNetwork.Visible = False
                lblLevelNet.Visible = False
                ' With the network controls hidden, the remaining level label is renamed from
                ' "analog" to "output". The reset near the top of this handler undoes the rename
                ' the next time the channel changes.
                lblAnalogOut.Text = "output"
            End If
        End If
    End Sub

End Class
