' Animates a set of demo level meters on each timer tick. It randomises six input bars on frmMain,
' derives each output bar from those inputs and from the three-index table demo8000Vals, then
' copies one chosen output bar onto this form's VuAnalOut. The steps run in a fixed order every
' tick: clipping masks, then input widths, then output widths, then the single bar on this form.
' Because of that order, every output reads input widths set earlier in the same tick. The flags
' booIs8000 and demoCurrentDevice decide which steps run, and the table is only read here, never
' written.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned; every result lands in a control's Width, and those widths are the only
    ''' state carried from one tick to the next. The masks step from their current widths, inputs 3
    ''' to 8 get fresh random widths, and VUin1 and VUin2 are only read. Each device from 2 to 8
    ''' repeats one pattern for each output row 1 to 8: two clamped offsets, a scan for the highest
    ''' active input, and a Select that adds half that input's width. That is 56 copies, so a
    ''' formula change must be made in all of them to keep devices consistent.
    ''' </summary>
    Public Sub TimerMusicMeters_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMusicMeters.Tick
        'This should make it look like a varying voltagenSignal is comming in....
        Dim loopIndex As Integer
        ' Ends each scan holding the highest input column, 1 to 8, whose table value is below 90
        ' for the row being processed, or 0 when no column qualifies. It is set back to 0 before
        ' every scan, so a result from one output row cannot leak into the next.
        Dim currentChannel As Integer
        ' First additive offset for an output bar: 70 minus column 9 of the current row, floored
        ' at 0. A table value of 25 gives 45 pixels; a value of 80 gives -10, which is clamped to
        ' 0.
        Dim muteLevel1 As Integer
        ' Second additive offset, built the same way from column 10. Both offsets are recomputed
        ' for every output row before use, so neither carries a value between rows.
        Dim muteLevel2 As Integer

        'This is ugly, but will work for this purpose !
        'The Units are mapped to the length of VUmskA/B

        If booIs8000 Then
            'If in 8000 mode clipping masks also move with meters
            frmMain.VUMskA.Width = frmMain.VUMskA.Width + 1
            ' The two masks move one pixel per tick in opposite directions. The reset test below
            ' checks only VUMskA, so VUMskB's width is governed entirely by that same test.
            frmMain.VUMskB.Width = frmMain.VUMskB.Width - 1

            'Note that clipping varies slightly between calibartion level and clipping which is why the loop is fast
            If frmMain.VUMskA.Width >= 42 Then
                ' Trace from 40/40: the first tick gives A=41 and B=39, with no reset. The second
                ' tick gives A=42 and B=38, which meets the test and snaps both back to 40, so the
                ' masks alternate between 41/39 and 40/40 on successive ticks. If A starts lower,
                ' for example at 0 after a switch out of 8000 mode, A climbs one pixel per tick
                ' until it reaches 42, and only then are both set to 40.
                frmMain.VUMskA.Width = 40 'clipping level
                ' B is reset together with A, so the pair always restarts from the same 40/40
                ' position however far B had drifted.
                frmMain.VUMskB.Width = 40 'clipping level
            End If
        Else
            ' Outside 8000 mode both masks are set to zero width on every tick, so a mode change
            ' takes effect on the next tick with no separate reset step. Returning to 8000 mode
            ' then grows A upward from 0.
            frmMain.VUMskA.Width = 0
            frmMain.VUMskB.Width = 0

        End If

        ' Scratch value for each random input level; it is overwritten before every use, so its
        ' leftover value never matters.
        Dim stuff As Integer

        'The demo8000Vals range from 0 - 64, 40 = calibration level

        'Randomly modulate some levels so that it looks more interesting,


        stuff = CInt(Int(11 * Rnd())) + 20
        ' Rnd returns a value in [0, 1), so Int(11 * Rnd()) is 0 to 10 and the width is 20 to 30
        ' inclusive. For example, Rnd 0.73 gives Int(8.03) = 8 and a width of 28. VUin1 and VUin2
        ' are not assigned anywhere in this handler; they are read as they stand.
        frmMain.VUin3.Width = stuff
        ' Outside 8000 mode, each output bar from 3 to 8 follows its input one to one. In 8000
        ' mode the output is left to the device branch below, and if no branch writes it, the bar
        ' keeps the width an earlier tick gave it.
        If Not booIs8000 Then frmMain.VUout3.Width = frmMain.VUin3.Width

        ' Int(21 * Rnd()) spans 0 to 20, so inputs 4, 5 and 6 range over 30 to 50, a wider and
        ' higher band than inputs 3 and 7.
        stuff = CInt(Int(21 * Rnd())) + 30
        frmMain.VUin4.Width = stuff
        If Not booIs8000 Then frmMain.VUout4.Width = frmMain.VUin4.Width

        ' Drawn with its own Rnd call, independently of input 4, so the two bars move separately
        ' even though they share the 30 to 50 range.
        stuff = CInt(Int(21 * Rnd())) + 30
        frmMain.VUin5.Width = stuff
        If Not booIs8000 Then frmMain.VUout5.Width = frmMain.VUin5.Width

        stuff = CInt(Int(21 * Rnd())) + 30
        frmMain.VUin6.Width = stuff
        If Not booIs8000 Then frmMain.VUout6.Width = frmMain.VUin6.Width

        ' Input 7 reuses the narrower 20 to 30 band of input 3.
        stuff = CInt(Int(11 * Rnd())) + 20
        frmMain.VUin7.Width = stuff
        If Not booIs8000 Then frmMain.VUout7.Width = frmMain.VUin7.Width


        ' Int(26 * Rnd()) spans 0 to 25, so input 8 ranges from 10 to 35, the lowest floor of the
        ' six randomised inputs. Rnd 0.5 gives Int(13) = 13 and a width of 23.
        stuff = CInt(Int(26 * Rnd())) + 10
        frmMain.VUin8.Width = stuff

        ' Block form of the same mirror used for outputs 3 to 7; in 8000 mode VUout8 is likewise
        ' left to the device branch.
        If Not booIs8000 Then
            frmMain.VUout8.Width = frmMain.VUin8.Width


        End If


        ' Chooses how output bars are driven, according to demoCurrentDevice. Value 1 copies two
        ' inputs straight across, and values 2 to 8 each read their own first index of
        ' demo8000Vals. Any other value matches no branch and leaves every output width as set
        ' above or on an earlier tick. This runs after the mirror assignments, so in non-8000 mode
        ' a device branch 2 to 8 overwrites the mirrored widths of outputs 3 to 8.
        If demoCurrentDevice = 1 Then

            ' Device 1 writes only outputs 1 and 2. With booIs8000 false, outputs 3 to 8 were
            ' already mirrored above; with it true, they keep whatever width an earlier tick left.
            frmMain.vuOut1.Width = frmMain.VUin1.Width
            ' Input 2 goes to output 2 one to one, with no halving and no offsets, unlike the
            ' formula used for devices 2 to 8.
            frmMain.VUout2.Width = frmMain.VUin2.Width

        ElseIf demoCurrentDevice = 2 Then
            'within module, demoCurrentDevice is index
            muteLevel1 = 70 - demo8000Vals(2, 1, 9)
            ' The clamp keeps the offset non-negative: demo8000Vals(2, 1, 9) of 40 gives 30, while
            ' 75 would give -5, which is raised to 0. Only negative results are clamped; there is
            ' no upper limit, so a table value of 0 gives 70 and a value below zero gives more.
            If (muteLevel1 < 0) Then muteLevel1 = 0
            ' Column 10 feeds the second offset for row 1 of device 2, independently of column 9.
            ' Both offsets are summed into the output, so two offsets of 70 alone already produce
            ' a width of 140.
            muteLevel2 = 70 - demo8000Vals(2, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            ' The reset matters because, when no column qualifies, the Select falls to Case 0,
            ' which draws output 1 from the offsets alone.
            currentChannel = 0
            ' The loop does not stop at the first match; every later qualifying column overwrites
            ' currentChannel, so the highest-numbered input below 90 wins. With columns 1 to 8
            ' holding 100, 50, 100, 20, 100, 100, 100, 100, columns 2 and 4 qualify and
            ' currentChannel ends at 4.
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Maps the chosen column number to the VUin bar of the same number, so column k always
            ' reads VUin k whatever output row is being filled. After the scan currentChannel can
            ' only be 0 to 8, and these nine cases cover every result.
            Select Case currentChannel
                ' With no active input the bar shows only the offsets. If both table values are 70
                ' or above, both offsets clamp to 0 and the bar width becomes 0.
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                ' The / operator yields a Double, so the whole sum is a Double and is converted to
                ' the Integer Width on assignment, rounding halves to even. A VUin1 width of 25
                ' gives 12.5; with offsets 30 and 0 that is 42.5, stored as 42. A width of 27
                ' gives 13.5 + 30 = 43.5, stored as 44.
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                ' Input 8 ranges from 10 to 35, so its half contributes only 5 to 17.5 before
                ' rounding, the smallest share among the randomised inputs.
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 2 of device 2 drives output 2. The middle index of demo8000Vals always matches
            ' the output bar being written, and only the first index changes between device
            ' branches.
            muteLevel1 = 70 - demo8000Vals(2, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            ' Each row is scanned on its own, so on one tick different outputs can pick different
            ' inputs from the same eight VUin bars.
            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Output 2 may select the same input as output 1; nothing stops two rows from choosing
            ' one column, and each then shows half that input's width plus its own offsets.
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' For row 3, a value of 10 in column 9 and 64 in column 10 give offsets 60 and 6, a
            ' base of 66 pixels before any input share is added.
            muteLevel1 = 70 - demo8000Vals(2, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Case 3 reads VUin3 here because column 3 was chosen, not because this is row 3. Had
            ' column 6 been the last value below 90, output 3 would take half of VUin6 instead.
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 4 recomputes both offsets from scratch, so the values left in muteLevel1 and
            ' muteLevel2 by row 3 are overwritten before any use.
            muteLevel1 = 70 - demo8000Vals(2, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 5 follows the same pattern; with both columns 9 and 10 at 70, both offsets are 0
            ' and the bar shows only half the chosen input.
            muteLevel1 = 70 - demo8000Vals(2, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(2, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(2, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 2; after its Select the branch ends and control passes straight
            ' to the VuAnalOut update.
            muteLevel1 = 70 - demo8000Vals(2, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(2, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(2, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

        ElseIf demoCurrentDevice = 3 Then
            ' Device 3 repeats device 2 exactly, except that the first index is 3, so its eight
            ' outputs read a separate block of the table under the same formula.
            muteLevel1 = 70 - demo8000Vals(3, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            ' Scan example for device 3, row 1: columns 1 to 8 holding 89, 90, 95, 100, 100, 100,
            ' 100, 100 leave only column 1 below 90. currentChannel becomes 1 and half of VUin1 is
            ' used; VUin1 is not randomised here, so the result follows whatever width VUin1
            ' already has.
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 2 of device 3; a column 9 value of 69 gives an offset of 1, so small differences
            ' near 70 change the bar only by single pixels.
            muteLevel1 = 70 - demo8000Vals(3, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(3, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' When input 4, 5 or 6 is chosen, its 30 to 50 range adds 15 to 25 pixels, the largest
            ' share any randomised input can add.
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(3, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Output 4 of device 3 is written only here in 8000 mode; in non-8000 mode this
            ' replaces the mirrored VUin4 width set earlier in the tick.
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(3, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 6 offsets for device 3; table values of 20 and 30 give 50 and 40, so the bar
            ' sits at 90 before the input share.
            muteLevel1 = 70 - demo8000Vals(3, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(3, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Final row of device 3; every output from 1 to 8 has now been written for this tick,
            ' so nothing from an earlier tick remains on these bars.
            muteLevel1 = 70 - demo8000Vals(3, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(3, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(3, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

        ElseIf demoCurrentDevice = 4 Then
            ' Device 4 uses first index 4. Example for row 1: column 9 at 0 gives 70 and column 10
            ' at 35 gives 35, so with no active input output 1 is 105 pixels wide.
            muteLevel1 = 70 - demo8000Vals(4, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            ' Every one of the eight columns is read, even after a match, because only the last
            ' match counts.
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' If the scan found column 2, output 1 takes half of VUin2, which this handler never
            ' randomises, so it shows a fixed share set from the stored width.
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select


            ' Row 2 of device 4. If all eight of its columns hold 90 or more, currentChannel stays
            ' 0 and output 2 is the offsets alone.
            muteLevel1 = 70 - demo8000Vals(4, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(4, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Output 3 under device 4 draws from any input column, so it can be wider or narrower
            ' than the mirrored VUin3 it replaces.
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(4, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 5 of device 4; a column 10 value of 100 gives -30, which is clamped to 0 and so
            ' adds nothing.
            muteLevel1 = 70 - demo8000Vals(4, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(4, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(4, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 4, feeding output 8 before the branch exits.
            muteLevel1 = 70 - demo8000Vals(4, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(4, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(4, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

        ElseIf demoCurrentDevice = 5 Then
            ' Device 5, row 1. With columns 9 and 10 both at 70, both offsets are 0. If input 5 is
            ' chosen with a width of 41, the sum is 20.5, which rounds to 20 because halves go to
            ' the even integer.
            muteLevel1 = 70 - demo8000Vals(5, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            ' Same last-match scan over device 5's row 1; the first index 5 keeps it apart from
            ' every other device's data.
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select


            ' Row 2 of device 5; the blank line above marks no change in behaviour, and the
            ' pattern is identical to row 1.
            muteLevel1 = 70 - demo8000Vals(5, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(5, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Rounding applies to the whole sum, not to the halved input alone. A VUin3 width of
            ' 23 with offsets 5 and 0 gives 11.5 + 5 = 16.5, stored as 16, whereas rounding the
            ' half first would have given 12 + 5 = 17.
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(5, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(5, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(5, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(5, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 5, writing output 8.
            muteLevel1 = 70 - demo8000Vals(5, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(5, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(5, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select


        ElseIf demoCurrentDevice = 6 Then
            ' Device 6, row 1. A column 9 value of 100 gives 70 - 100 = -30, clamped to 0, so that
            ' offset contributes nothing however large the table value is.
            muteLevel1 = 70 - demo8000Vals(6, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' If no column in row 1 of device 6 is below 90, Case 0 leaves output 1 equal to the
            ' sum of the two clamped offsets.
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(6, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(6, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Scan example for device 6, row 4: columns 1, 3 and 7 at 50 and the rest at 100 make
            ' currentChannel 7. VUin7 is 20 to 30 this tick, so its half adds 10 to 15 pixels.
            muteLevel1 = 70 - demo8000Vals(6, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(6, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(6, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(6, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 6, writing output 8.
            muteLevel1 = 70 - demo8000Vals(6, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(6, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(6, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

        ElseIf demoCurrentDevice = 7 Then
            ' Device 7 repeats the pattern with first index 7; the widest bar the formula can
            ' produce from randomised inputs is 70 + 70 + 25 = 165, reached when input 4, 5 or 6
            ' is at 50 and both table values are 0.
            muteLevel1 = 70 - demo8000Vals(7, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Output 1 of device 7 takes the input found by the scan above, or only the offsets
            ' when none was found.
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(7, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(7, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(7, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(7, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 6 of device 7; offsets recomputed from columns 9 and 10 of that row only.
            muteLevel1 = 70 - demo8000Vals(7, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(7, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 7, writing output 8.
            muteLevel1 = 70 - demo8000Vals(7, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(7, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(7, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

        ElseIf demoCurrentDevice = 8 Then
            ' Device 8 is the last branch handled. Any demoCurrentDevice value outside 1 to 8
            ' skips every branch, leaving output widths as set before this point.
            muteLevel1 = 70 - demo8000Vals(8, 1, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 1, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 1, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Output 1 of device 8; a column 9 value of 30 and a column 10 value of 60 give
            ' offsets 40 and 10, so with input 3 at 28 the width is 14 + 50 = 64.
            Select Case currentChannel
                Case 0 : frmMain.vuOut1.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.vuOut1.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.vuOut1.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.vuOut1.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.vuOut1.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.vuOut1.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.vuOut1.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.vuOut1.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.vuOut1.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(8, 2, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 2, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 2, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout2.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout2.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout2.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout2.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout2.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout2.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout2.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout2.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout2.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(8, 3, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 3, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 3, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout3.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout3.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout3.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout3.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout3.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout3.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout3.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout3.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout3.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(8, 4, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 4, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 4, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout4.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout4.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout4.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout4.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout4.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout4.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout4.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout4.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout4.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(8, 5, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 5, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 5, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout5.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout5.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout5.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout5.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout5.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout5.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout5.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout5.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout5.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Row 6 of device 8, feeding output 6.
            muteLevel1 = 70 - demo8000Vals(8, 6, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 6, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 6, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout6.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout6.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout6.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout6.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout6.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout6.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout6.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout6.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout6.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            muteLevel1 = 70 - demo8000Vals(8, 7, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 7, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 7, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            Select Case currentChannel
                Case 0 : frmMain.VUout7.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout7.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout7.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout7.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout7.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout7.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout7.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout7.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout7.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select

            ' Last row of device 8; its Select writes output 8 and ends all device handling for
            ' this tick.
            muteLevel1 = 70 - demo8000Vals(8, 8, 9)
            If (muteLevel1 < 0) Then muteLevel1 = 0
            muteLevel2 = 70 - demo8000Vals(8, 8, 10)
            If (muteLevel2 < 0) Then muteLevel2 = 0

            currentChannel = 0
            For loopIndex = 1 To 8
                'search for active input...
                If demo8000Vals(8, 8, loopIndex) < 90 Then
                    currentChannel = loopIndex

                End If
            Next
            ' Case 8 here reads VUin8, whose 10 to 35 range gives the smallest input share of the
            ' randomised bars.
            Select Case currentChannel
                Case 0 : frmMain.VUout8.Width = muteLevel1 + muteLevel2
                Case 1 : frmMain.VUout8.Width = (frmMain.VUin1.Width / 2) + muteLevel1 + muteLevel2
                Case 2 : frmMain.VUout8.Width = (frmMain.VUin2.Width / 2) + muteLevel1 + muteLevel2
                Case 3 : frmMain.VUout8.Width = (frmMain.VUin3.Width / 2) + muteLevel1 + muteLevel2
                Case 4 : frmMain.VUout8.Width = (frmMain.VUin4.Width / 2) + muteLevel1 + muteLevel2
                Case 5 : frmMain.VUout8.Width = (frmMain.VUin5.Width / 2) + muteLevel1 + muteLevel2
                Case 6 : frmMain.VUout8.Width = (frmMain.VUin6.Width / 2) + muteLevel1 + muteLevel2
                Case 7 : frmMain.VUout8.Width = (frmMain.VUin7.Width / 2) + muteLevel1 + muteLevel2
                Case 8 : frmMain.VUout8.Width = (frmMain.VUin8.Width / 2) + muteLevel1 + muteLevel2
            End Select


        End If

        ' Runs after all output widths are settled, so VuAnalOut shows this tick's value for the
        ' selected speaker. The text must equal one of the eight strings; any other text matches
        ' no branch and leaves VuAnalOut at its previous width.
        If cmbOutCh.Text = "Speaker 1" Then
            ' Speaker 1 maps to vuOut1, the only output bar written with a lowercase name; it is
            ' the same control that device 1 and every device row 1 assign.
            VuAnalOut.Width = frmMain.vuOut1.Width

        ElseIf cmbOutCh.Text = "Speaker 2" Then
            ' Each speaker number maps to the output bar of the same number, so VuAnalOut takes
            ' whatever width that bar ended the tick with.
            VuAnalOut.Width = frmMain.VUout2.Width

        ElseIf cmbOutCh.Text = "Speaker 3" Then
            VuAnalOut.Width = frmMain.VUout3.Width

        ElseIf cmbOutCh.Text = "Speaker 4" Then
            VuAnalOut.Width = frmMain.VUout4.Width

        ElseIf cmbOutCh.Text = "Speaker 5" Then
            VuAnalOut.Width = frmMain.VUout5.Width

        ElseIf cmbOutCh.Text = "Speaker 6" Then
            VuAnalOut.Width = frmMain.VUout6.Width

        ElseIf cmbOutCh.Text = "Speaker 7" Then
            VuAnalOut.Width = frmMain.VUout7.Width

        ElseIf cmbOutCh.Text = "Speaker 8" Then
            ' Speaker 8 maps to VUout8. In 8000 mode with device 1, that bar was not written this
            ' tick, so VuAnalOut repeats its older width.
            VuAnalOut.Width = frmMain.VUout8.Width
        End If

    End Sub

End Class
