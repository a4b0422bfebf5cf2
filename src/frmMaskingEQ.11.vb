' Handles the masking EQ window: loading and saving the masking curve as text, stepping a
' highlight across 24 slider positions with optional hold-to-repeat, mirroring level meters from
' the main form, picking one of eight outputs, and converting between slider positions, device
' values and dB labels. Load and save bracket their work with booLoadingCurve and go through
' maskingArrayToCurve or maskingCurveToArray, so the curve and the maskingCurve array agree before
' drawing or writing. The arrow handlers and TimerButtons share iTimerButtonID and iHighlighted:
' MouseDown takes one step and arms the timer, each tick repeats that step, and MouseUp stops it.
' Pos2ValOut and ValToPos are lookup tables that must mirror each other, and Pos2dB labels the
' same positions. GetEQRange reads two values over SNMP and chooses the slider layout from the
' first.
Imports System.Drawing.Drawing2D
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

#Region "  declarations"

#End Region


    ''' <summary>
    ''' Loads a saved masking curve into maskingCurve, one value per line, then rebuilds the
    ''' on-screen curve and graph. The line count depends on DeviceMode: 27 lines for the one mode
    ''' tested, 30 for every other mode.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim openfiledg As New OpenFileDialog()
        Dim intFreeFile As Integer
        Dim intLoop As Integer
        Dim gen As String

        ' Demo mode only shows the message and returns before booLoadingCurve is set, so that flag
        ' is never left raised.
        If booDemoMode Then
            MsgBox("this option is used to load previously saved sound masking EQ settings. In Demo Mode no file is actually loaded.", vbInformation, "SoldevanPRO Demo")
            Exit Sub
        End If
        openfiledg.InitialDirectory = Application.StartupPath & "\files\"
        openfiledg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Index 2 selects the second filter pair, so the dialog opens showing all files rather
        ' than only .txt files.
        openfiledg.FilterIndex = 2
        openfiledg.RestoreDirectory = True
        ' FreeFile returns a file number not in use, and every FileOpen, LineInput and FileClose
        ' below uses that number.
        intFreeFile = FreeFile()
        ' Stays True until the end of the handler, including after a cancelled dialog or a caught
        ' error, and is reset to False only on the last line.
        booLoadingCurve = True
        gen = cmbGenNo.Text

        If (openfiledg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Try
                If Trim(openfiledg.FileName) IsNot "" Then
                    FileOpen(intFreeFile, openfiledg.FileName, OpenMode.Input, OpenAccess.Read)

                    'read the sound masking curve from the text file into an array
                    If DeviceMode = "DS8000 v4" Then
                        ' 27 points in the curve
                        For intLoop = 1 To 27
                            ' If the file holds fewer than 27 lines, LineInput throws at end of
                            ' file and the Catch below runs. The entries read before that point
                            ' stay overwritten in maskingCurve, and the curve is not rebuilt.
                            maskingCurve(intLoop) = LineInput(intFreeFile)
                        Next
                    Else
                        ' Same read for the 30-point layout. Slots 1 to 30 are filled, and slot 0
                        ' is never touched here or in the save routine.
                        For intLoop = 1 To 30
                            maskingCurve(intLoop) = LineInput(intFreeFile)
                        Next intLoop
                    End If


                    'convert to carbon values to engineering units
                    maskingArrayToCurve()
                End If

                ' The file is closed before GetSoundmasking and the redraw run, so a failure in
                ' those calls ends in the Catch, which closes the same file number a second time.
                FileClose(intFreeFile)

                ' Runs after maskingArrayToCurve, so GetSoundmasking and RefreshGraph see the
                ' curve just loaded.
                GetSoundmasking()
                RefreshGraph()
                Me.Refresh()
            Catch ex As Exception
                ' Closing here keeps the file number from staying bound to the open file when
                ' LineInput fails partway through.
                FileClose(intFreeFile)
                MessageBox.Show("Error loading soundmasking curve: " & ex.Message)
            End Try
        End If
        booLoadingCurve = False
    End Sub

    ''' <summary>
    ''' Writes the current masking curve to a text file, one WriteLine per point, using the same
    ''' 27-or-30 split by DeviceMode as the load handler, so a saved file holds exactly as many
    ''' entries as that mode reads back.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim savefiledg As New SaveFileDialog()
        Dim intFreeFile As Integer
        Dim intLoop As Integer


        If booDemoMode Then
            MsgBox("this option is used to write the sound masking EQ settings to a file. In Demo Mode no file is actually written.", vbInformation, "SoldevanPRO Demo")
            Exit Sub
        End If
        savefiledg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        savefiledg.FilterIndex = 2
        savefiledg.InitialDirectory = Application.StartupPath & "\files\"
        savefiledg.RestoreDirectory = True
        ' A new file number is taken for the write, and it is closed inside each branch below once
        ' the last point has been written.
        intFreeFile = FreeFile()
        booLoadingCurve = True
        If (savefiledg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            If Trim(savefiledg.FileName) IsNot "" Then
                FileOpen(intFreeFile, savefiledg.FileName, OpenMode.Output, OpenAccess.Write)

                ' Copies the on-screen curve back into maskingCurve before writing, so the file
                ' holds the current slider positions rather than values left over from the last
                ' load.
                maskingCurveToArray()

                If DeviceMode = "DS8000 v4" Then
                    'Print Sound masking... 
                    For intLoop = 1 To 27
                        ' WriteLine writes each entry as its own line, so entry n sits on line n
                        ' of the file, the same order the load loop reads back.
                        WriteLine(intFreeFile, maskingCurve(intLoop))
                    Next
                    'write the file out
                    FileClose(intFreeFile)

                Else

                    'Print Sound masking... 
                    For intLoop = 1 To 30
                        WriteLine(intFreeFile, maskingCurve(intLoop))
                    Next intLoop
                    'write the file out
                    FileClose(intFreeFile)

                End If


                ' Called after the file is closed. It is reached only when a file name was chosen,
                ' so a cancelled dialog skips it.
                GetSoundmasking()
            End If
        End If
        booLoadingCurve = False
    End Sub

    ''' <summary>
    ''' Copies meter widths from frmMain so the generator meters here match the main metering screen
    ''' on every tick. The mode tested uses one meter, chosen by the speaker text in cmbGenNo. Every
    ''' other mode fills four meters A to D.
    ''' </summary>
    Private Sub TimerGenMeters_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGenMeters.Tick
        If DeviceMode = "DS8000 v4" Then
            'Show level using the same meters as the metering screen
            If cmbGenNo.Text = "Speaker 1" Then
                GenAmeter.Width = frmMain.vuOut1.Width
            ElseIf cmbGenNo.Text = "Speaker 2" Then
                GenAmeter.Width = frmMain.VUout2.Width
            ElseIf cmbGenNo.Text = "Speaker 3" Then
                GenAmeter.Width = frmMain.VUout3.Width
            ElseIf cmbGenNo.Text = "Speaker 4" Then
                GenAmeter.Width = frmMain.VUout4.Width
            ElseIf cmbGenNo.Text = "Speaker 5" Then
                GenAmeter.Width = frmMain.VUout5.Width
            ElseIf cmbGenNo.Text = "Speaker 6" Then
                GenAmeter.Width = frmMain.VUout6.Width
            ElseIf cmbGenNo.Text = "Speaker 7" Then
                GenAmeter.Width = frmMain.VUout7.Width
            ElseIf cmbGenNo.Text = "Speaker 8" Then
                GenAmeter.Width = frmMain.VUout8.Width
            ElseIf cmbGenNo.Text = "Speakers 1-8" Then
                ' The all-speakers choice shows output 1's meter. Text matching none of these
                ' branches leaves GenAmeter at its last width.
                GenAmeter.Width = frmMain.vuOut1.Width
            End If
        Else
            'DS3000
            'Show level using the same meters as the metering screen
            GenAmeter.Width = frmMain.VUMskA.Width
            ' The B, C and D meters are updated only in this branch, so in the other mode they
            ' keep whatever width they last had.
            GenBmeter.Width = frmMain.VUMskB.Width
            GenCmeter.Width = frmMain.VUMskC.Width
            GenDmeter.Width = frmMain.VUMskD.Width
        End If
    End Sub

    ''' <summary>
    ''' Moves the highlight one slider to the left, but only when booEQKeyRepeat is on, and starts
    ''' TimerButtons so that holding the button keeps stepping. When the preference is off, this
    ''' handler does nothing.
    ''' </summary>
    Private Sub btnSelectLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseDown
        'fix for key repeat preference is en for eq and mbr?
        If (booEQKeyRepeat) Then
            booKillClick = True
            ' ID 1 tells TimerButtons_Tick to repeat the left step. MouseUp sets it back to 0.
            iTimerButtonID = 1
            If (booEQKeyRepeat) Then
                ' The outer test already required booEQKeyRepeat, so in this branch the timer is
                ' always enabled and the Else never runs.
                Me.TimerButtons.Enabled = True
            Else
                Me.TimerButtons.Enabled = False
            End If

            ' The old highlight is cleared before iHighlighted changes, because ResetDefaultColor
            ' runs while the previous slider is still the one marked.
            ResetDefaultColor()
            iHighlighted = iHighlighted - 1
            If iHighlighted < 1 Then
                ' Wraps from 1 to 24: stepping left from slider 1 lands on slider 24. Index 25,
                ' used for the input shape, is never reached this way.
                iHighlighted = 24
            End If
            SetHighlight()
        End If
    End Sub

    Private Sub btnSelectLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseUp
        ' Clearing the ID as well as disabling the timer means a tick already queued falls through
        ' every branch of TimerButtons_Tick and does nothing.
        iTimerButtonID = 0
        Me.TimerButtons.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of the left-arrow MouseDown: one step right at once, and ID 2 arms the timer to
    ''' repeat it.
    ''' </summary>
    Private Sub btnSelectRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectRight.MouseDown
        If (booEQKeyRepeat) Then
            booKillClick = True


            iTimerButtonID = 2
            If (booEQKeyRepeat) Then
                Me.TimerButtons.Enabled = True
            Else
                Me.TimerButtons.Enabled = False
            End If

            ResetDefaultColor()
            iHighlighted = iHighlighted + 1
            ' Wraps from 24 to 1: stepping right from slider 24 lands on slider 1.
            If iHighlighted > 24 Then
                iHighlighted = 1
            End If
            SetHighlight()
        End If
    End Sub

    Private Sub btnSelectRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectRight.MouseUp
        iTimerButtonID = 0
        Me.TimerButtons.Enabled = False
    End Sub

    ''' <summary>
    ''' With key repeat on, takes one IncrementDown step at press. Nothing here sets iTimerButtonID
    ''' or enables the timer, so this handler adds no repeat of its own.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown

        'maintain key repeat preference for EQ and MBR
        If (booEQKeyRepeat) Then
            booKillClick = True
            IncrementDown()
        End If
    End Sub

    Private Sub Button1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseUp

        ' Stops the timer but leaves iTimerButtonID unchanged, unlike the arrow MouseUp handlers.
        Me.TimerButtons.Enabled = False
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        'fix for key repeat preference is en for eq and mbr?
        If (booEQKeyRepeat) Then
            booKillClick = True
            ' Same as Button1_MouseDown, but the single step at press is IncrementUp.
            IncrementUp()
        End If
    End Sub


    Private Sub Button2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseUp
        Me.TimerButtons.Enabled = False
    End Sub

    ''' <summary>
    ''' Repeats the action of the button being held, chosen by iTimerButtonID: 1 and 2 move the
    ''' highlight left and right with the same wrap as the MouseDown handlers, 3 and 4 step the
    ''' value down and up. ID 0 does nothing.
    ''' </summary>
    Private Sub TimerButtons_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButtons.Tick


        If (Me.iTimerButtonID = 1) Then
            ' Writes which repeat is running to lblButtonTimer. It has no effect on the slider
            ' logic.
            Me.lblButtonTimer.Text = "button 1 timer activated"
            ResetDefaultColor()
            iHighlighted = iHighlighted - 1
            If iHighlighted < 1 Then
                iHighlighted = 24
            End If
            SetHighlight()
        ElseIf (Me.iTimerButtonID = 2) Then
            Me.lblButtonTimer.Text = "button 2 timer activated"
            ResetDefaultColor()
            ' With iHighlighted at 24, one tick moves it to 25, and the check below wraps it to 1.
            iHighlighted = iHighlighted + 1
            If iHighlighted > 24 Then
                iHighlighted = 1
            End If
            SetHighlight()
        ElseIf (Me.iTimerButtonID = 3) Then
            IncrementDown()
        ElseIf (Me.iTimerButtonID = 4) Then
            IncrementUp()
        End If
    End Sub

    ''' <summary>
    ''' Puts all eight speaker buttons back to the unselected colour, so the btnN_Click handlers can
    ''' then mark just one in green.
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
    ''' Sets up generator state on first show. fillGrad and hlightClr are set before
    ''' ResetDefaultColor runs, and booGenDirty is cleared last so that nothing done during setup
    ''' counts as a user change.
    ''' </summary>
    Private Sub frmMaskingEQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If booDemoMode Then
            ' In demo mode the low-pass and level labels show fixed text, because no device is
            ' read.
            lblLowPass.Text = "10k"
            lblLevel.Text = "-22"
        End If
        booGenActive = True
        fillGrad = Color.LightBlue
        hlightClr = Color.Cyan
        ResetDefaultColor()
        booGenDirty = False
    End Sub


    ''' <summary>
    ''' Starts a drag on slider 1. dragging and iHighlighted both become 1, and the highlight
    ''' colours are applied straight to this shape.
    ''' </summary>
    Private Sub Rectangle100Hz_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rectangle100Hz.MouseDown
        ResetDefaultColor()
        dragging = 1
        iHighlighted = 1
        txtHighLight.Text = iHighlighted
        Rectangle100Hz.FillColor = hlightClr
        Rectangle100Hz.FillGradientColor = fillGrad
        ' The shape's position at press is saved so the drag code can work from where the slider
        ' started.
        oldShapePosition = Rectangle100Hz.Location
        ' e.X is relative to the shape. Adding the shape's location turns the press point into
        ' parent coordinates, so it can be compared with later mouse positions while the shape
        ' moves.
        mouseDownX = e.X + Rectangle100Hz.Location.X
        mouseDownY = e.Y + Rectangle100Hz.Location.Y
    End Sub

    ''' <summary>
    ''' Maps a slider position (38 at the top to 90 at the bottom) to the value sent to the device.
    ''' Demo mode exits before any lookup and returns 0. A position outside 38..90 matches no branch
    ''' and also returns 0, the same value as position 90.
    ''' </summary>
    Private Function Pos2ValOut(ByVal ltmpvalue As Integer) As Long
        If booDemoMode = True Then
            Exit Function
        End If
        If ltmpvalue = 90 Then
            ' Position 90 gives 0, and ValToPos maps 0 back to 90, so the round trip holds at the
            ' bottom end.
            Pos2ValOut = 0
        ElseIf ltmpvalue = 89 Then
            Pos2ValOut = 16977
        ElseIf ltmpvalue = 88 Then
            Pos2ValOut = 53687
        ElseIf ltmpvalue = 87 Then
            Pos2ValOut = 169773
        ElseIf ltmpvalue = 86 Then
            Pos2ValOut = 536870
        ElseIf ltmpvalue = 85 Then
            Pos2ValOut = 1697734
        ElseIf ltmpvalue = 84 Then
            Pos2ValOut = 5368709
        ElseIf ltmpvalue = 83 Then
            Pos2ValOut = 16977348
        ElseIf ltmpvalue = 82 Then
            Pos2ValOut = 21373215
        ElseIf ltmpvalue = 81 Then
            Pos2ValOut = 26907284
        ElseIf ltmpvalue = 80 Then
            Pos2ValOut = 33874264
        ElseIf ltmpvalue = 79 Then
            Pos2ValOut = 42645172
        ElseIf ltmpvalue = 78 Then
            Pos2ValOut = 53687091
        ElseIf ltmpvalue = 77 Then
            Pos2ValOut = 56868251
        ElseIf ltmpvalue = 76 Then
            Pos2ValOut = 60237907
        ElseIf ltmpvalue = 75 Then
            Pos2ValOut = 63807227
        ElseIf ltmpvalue = 74 Then

            Pos2ValOut = 67588043
        ElseIf ltmpvalue = 73 Then

            Pos2ValOut = 71592886
        ElseIf ltmpvalue = 72 Then

            Pos2ValOut = 75835031
        ElseIf ltmpvalue = 71 Then

            Pos2ValOut = 80328540
        ElseIf ltmpvalue = 70 Then

            Pos2ValOut = 85088305
        ElseIf ltmpvalue = 69 Then

            Pos2ValOut = 90130104
        ElseIf ltmpvalue = 68 Then

            Pos2ValOut = 95470648
        ElseIf ltmpvalue = 67 Then

            Pos2ValOut = 101127640
        ElseIf ltmpvalue = 66 Then

            Pos2ValOut = 107119829
        ElseIf ltmpvalue = 65 Then

            Pos2ValOut = 113467078
        ElseIf ltmpvalue = 64 Then

            Pos2ValOut = 120190425
        ElseIf ltmpvalue = 63 Then
            Pos2ValOut = 127312156
        ElseIf ltmpvalue = 62 Then

            Pos2ValOut = 134855875
        ElseIf ltmpvalue = 61 Then

            Pos2ValOut = 142846588
        ElseIf ltmpvalue = 60 Then

            Pos2ValOut = 151310781
        ElseIf ltmpvalue = 59 Then

            Pos2ValOut = 160276508
        ElseIf ltmpvalue = 58 Then

            Pos2ValOut = 169773489
        ElseIf ltmpvalue = 57 Then

            Pos2ValOut = 179833200
        ElseIf ltmpvalue = 56 Then

            Pos2ValOut = 190488987
        ElseIf ltmpvalue = 55 Then

            Pos2ValOut = 201776170
        ElseIf ltmpvalue = 54 Then

            Pos2ValOut = 213732159
        ElseIf ltmpvalue = 53 Then

            Pos2ValOut = 226396586
        ElseIf ltmpvalue = 52 Then

            Pos2ValOut = 239811427
        ElseIf ltmpvalue = 51 Then

            Pos2ValOut = 254021147
        ElseIf ltmpvalue = 50 Then

            Pos2ValOut = 269072847
        ElseIf ltmpvalue = 49 Then

            Pos2ValOut = 285016415
        ElseIf ltmpvalue = 48 Then

            Pos2ValOut = 301904700
        ElseIf ltmpvalue = 47 Then

            Pos2ValOut = 319793678
        ElseIf ltmpvalue = 46 Then

            Pos2ValOut = 338742644
        ElseIf ltmpvalue = 45 Then

            Pos2ValOut = 358814408
        ElseIf ltmpvalue = 44 Then

            Pos2ValOut = 380075498
        ElseIf ltmpvalue = 43 Then

            Pos2ValOut = 402596388
        ElseIf ltmpvalue = 42 Then

            Pos2ValOut = 426451723
        ElseIf ltmpvalue = 41 Then

            Pos2ValOut = 451720577
        ElseIf ltmpvalue = 40 Then

            Pos2ValOut = 478486703
        ElseIf ltmpvalue = 39 Then

            Pos2ValOut = 506838823
        ElseIf ltmpvalue = 38 Then

            ' Position 38 gives the largest value in the table. Pos2dB labels that position "0.0",
            ' so values fall as the position number rises.
            Pos2ValOut = 536870912
        End If

    End Function

    ''' <summary>
    ''' Gives the dB label for a slider position using the same 38..90 scale as Pos2ValOut. From 38
    ''' to 78 each position is 0.5 dB (for example 60 gives "-11.0"), from 78 to 82 each is 2 dB,
    ''' and from 82 to 89 each is 10 dB. Position 90 and any position outside the range give "-100".
    ''' </summary>
    Private Function Pos2dB(ByVal ltmpPos As Integer) As String

        If ltmpPos = 90 Then
            Pos2dB = "-100"
        ElseIf ltmpPos = 89 Then
            Pos2dB = "-90"
        ElseIf ltmpPos = 88 Then
            Pos2dB = "-80"
        ElseIf ltmpPos = 87 Then
            Pos2dB = "-70"
        ElseIf ltmpPos = 86 Then
            Pos2dB = "-60"
        ElseIf ltmpPos = 85 Then
            Pos2dB = "-50"
        ElseIf ltmpPos = 84 Then
            Pos2dB = "-40"
        ElseIf ltmpPos = 83 Then
            Pos2dB = "-30"
        ElseIf ltmpPos = 82 Then
            Pos2dB = "-28"
        ElseIf ltmpPos = 81 Then
            Pos2dB = "-26"
        ElseIf ltmpPos = 80 Then
            Pos2dB = "-24"
        ElseIf ltmpPos = 79 Then
            Pos2dB = "-22"
        ElseIf ltmpPos = 78 Then
            ' From here up to 38 the labels keep one decimal place. Below this point, the coarser
            ' steps are shown as whole numbers.
            Pos2dB = "-20.0"
        ElseIf ltmpPos = 77 Then
            Pos2dB = "-19.5"
        ElseIf ltmpPos = 76 Then
            Pos2dB = "-19.0"
        ElseIf ltmpPos = 75 Then
            Pos2dB = "-18.5"
        ElseIf ltmpPos = 74 Then
            Pos2dB = "-18.0"
        ElseIf ltmpPos = 73 Then
            Pos2dB = "-17.5"
        ElseIf ltmpPos = 72 Then
            Pos2dB = "-17.0"
        ElseIf ltmpPos = 71 Then
            Pos2dB = "-16.5"
        ElseIf ltmpPos = 70 Then
            Pos2dB = "-16.0"
        ElseIf ltmpPos = 69 Then
            Pos2dB = "-15.5"
        ElseIf ltmpPos = 68 Then
            Pos2dB = "-15.0"
        ElseIf ltmpPos = 67 Then
            Pos2dB = "-14.5"
        ElseIf ltmpPos = 66 Then
            Pos2dB = "-14.0"
        ElseIf ltmpPos = 65 Then
            Pos2dB = "-13.5"
        ElseIf ltmpPos = 64 Then
            Pos2dB = "-13.0"
        ElseIf ltmpPos = 63 Then
            Pos2dB = "-12.5"
        ElseIf ltmpPos = 62 Then
            Pos2dB = "-12.0"
        ElseIf ltmpPos = 61 Then
            Pos2dB = "-11.5"
        ElseIf ltmpPos = 60 Then
            Pos2dB = "-11.0"
        ElseIf ltmpPos = 59 Then
            Pos2dB = "-10.5"
        ElseIf ltmpPos = 58 Then
            Pos2dB = "-10.0"
        ElseIf ltmpPos = 57 Then
            Pos2dB = "-9.5"
        ElseIf ltmpPos = 56 Then
            Pos2dB = "-9.0"
        ElseIf ltmpPos = 55 Then
            Pos2dB = "-8.5"
        ElseIf ltmpPos = 54 Then
            Pos2dB = "-8.0"
        ElseIf ltmpPos = 53 Then
            Pos2dB = "-7.5"
        ElseIf ltmpPos = 52 Then
            Pos2dB = "-7.0"
        ElseIf ltmpPos = 51 Then
            Pos2dB = "-6.5"
        ElseIf ltmpPos = 50 Then
            Pos2dB = "-6.0"
        ElseIf ltmpPos = 49 Then
            Pos2dB = "-5.5"
        ElseIf ltmpPos = 48 Then
            Pos2dB = "-5.0"
        ElseIf ltmpPos = 47 Then
            Pos2dB = "-4.5"
        ElseIf ltmpPos = 46 Then
            Pos2dB = "-4.0"
        ElseIf ltmpPos = 45 Then
            Pos2dB = "-3.5"
        ElseIf ltmpPos = 44 Then
            Pos2dB = "-3.0"
        ElseIf ltmpPos = 43 Then
            Pos2dB = "-2.5"
        ElseIf ltmpPos = 42 Then
            Pos2dB = "-2.0"
        ElseIf ltmpPos = 41 Then
            Pos2dB = "-1.5"
        ElseIf ltmpPos = 40 Then
            Pos2dB = "-1.0"
        ElseIf ltmpPos = 39 Then
            Pos2dB = "-0.5"
        ElseIf ltmpPos = 38 Then
            Pos2dB = "0.0"
        Else
            Pos2dB = "-100"
        End If

    End Function

    ''' <summary>
    ''' Inverse of Pos2ValOut and needs an exact match. A device value between table entries returns
    ''' 0, which is not a slider position. Any change to one table must be made in the other.
    ''' </summary>
    Friend Shared Function ValToPos(ByVal ltmpvalue As Long) As Integer


        ' Example round trip: Pos2ValOut(60) gives 151310781, which the branch for 60 below turns
        ' back into 60.
        If ltmpvalue = 536870912 Then

            ValToPos = 38

        ElseIf ltmpvalue = 506838823 Then
            ValToPos = 39
        ElseIf ltmpvalue = 478486703 Then
            ValToPos = 40
        ElseIf ltmpvalue = 451720577 Then
            ValToPos = 41
        ElseIf ltmpvalue = 426451723 Then
            ValToPos = 42
        ElseIf ltmpvalue = 402596388 Then
            ValToPos = 43
        ElseIf ltmpvalue = 380075498 Then
            ValToPos = 44
        ElseIf ltmpvalue = 358814408 Then
            ValToPos = 45
        ElseIf ltmpvalue = 338742644 Then
            ValToPos = 46
        ElseIf ltmpvalue = 319793678 Then
            ValToPos = 47
        ElseIf ltmpvalue = 301904700 Then
            ValToPos = 48
        ElseIf ltmpvalue = 285016415 Then
            ValToPos = 49
        ElseIf ltmpvalue = 269072847 Then
            ValToPos = 50
        ElseIf ltmpvalue = 254021147 Then
            ValToPos = 51
        ElseIf ltmpvalue = 239811427 Then
            ValToPos = 52
        ElseIf ltmpvalue = 226396586 Then

            ValToPos = 53
        ElseIf ltmpvalue = 213732159 Then

            ValToPos = 54
        ElseIf ltmpvalue = 201776170 Then
            ValToPos = 55

        ElseIf ltmpvalue = 190488987 Then
            ValToPos = 56

        ElseIf ltmpvalue = 179833200 Then

            ValToPos = 57

        ElseIf ltmpvalue = 169773489 Then

            ValToPos = 58
        ElseIf ltmpvalue = 160276508 Then

            ValToPos = 59
        ElseIf ltmpvalue = 151310781 Then

            ValToPos = 60
        ElseIf ltmpvalue = 142846588 Then

            ValToPos = 61
        ElseIf ltmpvalue = 134855875 Then

            ValToPos = 62
        ElseIf ltmpvalue = 127312156 Then

            ValToPos = 63
        ElseIf ltmpvalue = 120190425 Then

            ValToPos = 64
        ElseIf ltmpvalue = 113467078 Then

            ValToPos = 65
        ElseIf ltmpvalue = 107119829 Then

            ValToPos = 66
        ElseIf ltmpvalue = 101127640 Then

            ValToPos = 67
        ElseIf ltmpvalue = 95470648 Then

            ValToPos = 68
        ElseIf ltmpvalue = 90130104 Then

            ValToPos = 69
        ElseIf ltmpvalue = 85088305 Then

            ValToPos = 70
        ElseIf ltmpvalue = 80328540 Then

            ValToPos = 71
        ElseIf ltmpvalue = 75835031 Then

            ValToPos = 72
        ElseIf ltmpvalue = 71592886 Then

            ValToPos = 73
        ElseIf ltmpvalue = 67588043 Then

            ValToPos = 74
        ElseIf ltmpvalue = 63807227 Then

            ValToPos = 75
        ElseIf ltmpvalue = 60237907 Then

            ValToPos = 76
        ElseIf ltmpvalue = 56868251 Then

            ValToPos = 77
        ElseIf ltmpvalue = 53687091 Then

            ValToPos = 78
        ElseIf ltmpvalue = 42645172 Then

            ValToPos = 79
        ElseIf ltmpvalue = 33874264 Then

            ValToPos = 80
        ElseIf ltmpvalue = 26907284 Then

            ValToPos = 81
        ElseIf ltmpvalue = 21373215 Then

            ValToPos = 82
        ElseIf ltmpvalue = 16977348 Then
            ValToPos = 83
        ElseIf ltmpvalue = 5368709 Then

            ValToPos = 84
        ElseIf ltmpvalue = 1697734 Then

            ValToPos = 85
        ElseIf ltmpvalue = 536870 Then

            ValToPos = 86
        ElseIf ltmpvalue = 169773 Then

            ValToPos = 87
        ElseIf ltmpvalue = 53687 Then

            ValToPos = 88
        ElseIf ltmpvalue = 16977 Then

            ValToPos = 89
        ElseIf ltmpvalue = 0 Then

            ' A value of 0, which Pos2ValOut returns for position 90, for out-of-range positions
            ' and in demo mode, comes back as 90, the lowest slider position.
            ValToPos = 90
        End If

    End Function

    ''' <summary>
    ''' Starts a drag on the input shape. It is given index 25, one past the 24 sliders that the
    ''' arrow buttons cycle through, so only a direct click selects it.
    ''' </summary>
    Private Sub RecShapeInput_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RecShapeInput.MouseDown
        ResetDefaultColor()
        dragging = 25
        iHighlighted = 25
        txtHighLight.Text = 25
        oldShapePosition = RecShapeInput.Location
        ' Press point in parent coordinates, computed the same way as for the sliders.
        mouseDownX = e.X + RecShapeInput.Location.X
        mouseDownY = e.Y + RecShapeInput.Location.Y
    End Sub

    ''' <summary>
    ''' Selects speaker 1. Setting cmbGenNo.Text here is what makes TimerGenMeters_Tick follow that
    ''' output's meter, and PreviousSpkSelection keeps the same text.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click

        cmbGenNo.Text = "Speaker 1"
        PreviousSpkSelection = "Speaker 1"
        btn1.Focus()
        ' btnClear runs before this button is coloured, so exactly one of the eight buttons ends
        ' up green.
        btnClear()
        btn1.BackColor = Color.LightGreen
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click

        cmbGenNo.Text = "Speaker 2"
        PreviousSpkSelection = "Speaker 2"
        btn2.Focus()
        btnClear()
        btn2.BackColor = Color.LightGreen
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click

        cmbGenNo.Text = "Speaker 3"
        PreviousSpkSelection = "Speaker 3"
        btn3.Focus()
        btnClear()
        btn3.BackColor = Color.LightGreen
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click

        cmbGenNo.Text = "Speaker 4"
        PreviousSpkSelection = "Speaker 4"
        btn4.Focus()
        btnClear()
        btn4.BackColor = Color.LightGreen
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click

        cmbGenNo.Text = "Speaker 5"
        PreviousSpkSelection = "Speaker 5"
        btn5.Focus()
        btnClear()
        btn5.BackColor = Color.LightGreen
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click

        cmbGenNo.Text = "Speaker 6"
        PreviousSpkSelection = "Speaker 6"
        btn6.Focus()
        btnClear()
        btn6.BackColor = Color.LightGreen
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click

        cmbGenNo.Text = "Speaker 7"
        PreviousSpkSelection = "Speaker 7"
        btn7.Focus()
        btnClear()
        btn7.BackColor = Color.LightGreen
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click

        cmbGenNo.Text = "Speaker 8"
        PreviousSpkSelection = "Speaker 8"
        btn8.Focus()
        btnClear()
        btn8.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Reads two values from the device with a single SNMP get and chooses the label and layout
    ''' from the first. Then it lays out and aligns the sliders. Demo mode returns before any
    ''' request is made.
    ''' </summary>
    Private Sub GetEQRange()

        ' Holds up to three values (indexes 0 to 2). Filling starts at index 1, so the two
        ' requested variables land in slots 1 and 2.
        Dim ltmpval(2) As Integer

        If booDemoMode = True Then
            Exit Sub
        End If

        Dim agent1Slave As Dart.Snmp.ManagerSlave

        ' Each call builds a new request helper tied to the form's ManagerSM. GetResponse below
        ' waits for the reply from the address in strIP.
        agent1Slave = New Dart.Snmp.ManagerSlave(Me.ManagerSM)

        Dim message As Dart.Snmp.GetMessage
        message = New Dart.Snmp.GetMessage
        message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544"))
        message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.545"))


        Dim response As Dart.Snmp.ResponseMessage = agent1Slave.GetResponse(message, strIP)
        Dim tmp As String
        Dim VBVariable As Dart.Snmp.Variable
        Dim x As Integer
        ' If the device reports an error, no values are copied and ltmpval(1) stays 0.
        If response.ErrorStatus = 0 Then


            x = 1
            For Each VBVariable In response.Variables

                tmp = VBVariable.Value.ToString
                ' Val parses the text of the value, and the result is stored as an Integer. Slot 2
                ' is filled but not read in this method.
                ltmpval(x) = Val(VBVariable.Value.ToString())
                x = x + 1
            Next

        End If

        ' Only these two exact values change the label and boo100Hz. Any other result, including
        ' the 0 left after an error, keeps the previous label and flag, and the sliders are still
        ' laid out again below.
        If ltmpval(1) = 2141049338 Then
            lbl20.Text = "100"
            boo100Hz = True
        ElseIf ltmpval(1) = 1602741433 Then
            lbl20.Text = "10k"
            boo100Hz = False
        End If

        ' SliderLocations100Hz runs before AlignSliders, after boo100Hz has been set, so both work
        ' from the range just chosen.
        SliderLocations100Hz()
        AlignSliders()

    End Sub


End Class
