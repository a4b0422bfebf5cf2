' Loads saved preset profiles onto the networked controllers, either from the preset buttons or
' from a schedule timer. Each of eight preset files holds one block per device: a header line
' containing the device's address and model, then its bundle and level values, one per line. A
' load walks the configured address range (and optionally a second range), reopens the file for
' every device, finds that device's block and hands the values to the form's array-to-device
' helpers. The shared flag booAutoLoadProfile tells the loader whether a schedule or a button
' started it, so the schedule timer sets it just before each call and clears it after. Clicking
' the picture box shows the control and preset buttons, and the one-shot TimerDisplay hides them
' again; a load disables and then re-enables that timer.
#Region "Imports"
Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Security.Cryptography
Imports System.ComponentModel.Design
Imports System.Reflection
Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Interaction
Imports System.Media.SystemSounds
#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Profile Managment"
    ''' <summary>
    ''' Runs the same per-device load over the second address range, from strStartingIP2 to
    ''' strEndingIP2, skipping addresses flagged by booIsExceptedIP2. It then does all the finishing
    ''' work: button highlights, restarting the display timer, the profile info text, the timer-lock
    ''' firmware save and resuming the schedule timer. LoadProfileFromButton calls it only after the
    ''' first range loaded without error, and leaves these finishing steps to it.
    ''' </summary>
    Private Sub LoadProfileRange2(ByVal ibutton As Integer)
        ' purpose: load settings into EVRALIX controllers
        ' called ->   timer_tick event
        ' button_click
        TimerDisplay.Enabled = False                   ' change the timer to display the button and set the timer away for 15 seconds
        If ibutton = 0 Then                            ' choice of zero indicates that the system started with all presets at home
            txtScheduleBar.Text = "no profile active at start-up"
            Exit Sub
        End If

        Dim temp As String = ""
        Dim strModel2 As String = ""
        Dim i As Integer = 0
        Dim strDevice2 As String = ""
        Dim filenumber As Integer
        Dim iPos As Integer
        Dim baseIP As String
        Dim IP As Integer
        Dim iNode2 As Integer
        Dim Index2 As Integer
        Dim strFilePath As String = ""

        ' Only 1 to 8 map to a file, named presetN.evralix in the application folder; any other
        ' value leaves strFilePath empty.
        Select Case ibutton
            Case 1
                strFilePath = Application.StartupPath & "\preset1.evralix"
            Case 2
                strFilePath = Application.StartupPath & "\preset2.evralix"
            Case 3
                strFilePath = Application.StartupPath & "\preset3.evralix"
            Case 4
                strFilePath = Application.StartupPath & "\preset4.evralix"
            Case 5
                strFilePath = Application.StartupPath & "\preset5.evralix"
            Case 6
                strFilePath = Application.StartupPath & "\preset6.evralix"
            Case 7
                strFilePath = Application.StartupPath & "\preset7.evralix"
            Case 8
                strFilePath = Application.StartupPath & "\preset8.evralix"
        End Select

        filenumber = FreeFile()
        iPos = InStrRev(strStartingIP2, ".", -1, CompareMethod.Text)
        iNode2 = Mid(strStartingIP2, iPos + 1)
        iPos = InStrRev(strStartingIP2, ".", -1, CompareMethod.Text)
        Index2 = Mid(strEndingIP2, iPos + 1)

        ' baseIP keeps the trailing dot ("192.168.1.") so that each octet can simply be appended
        ' to it.
        baseIP = Mid(strStartingIP2, 1, iPos)
        Dim TextLine As String
        Try
            ' Every last octet in the inclusive range is a candidate device; if Index2 is below
            ' iNode2 the loop does nothing and the load still counts as done.
            For IP = iNode2 To Index2
                ' Excepted addresses are only written to debug output; no file is opened for them.
                If booIsExceptedIP2(IP) Then
                    Debug.WriteLine(IP)                          ' exclude that device
                Else
                    ' Str puts a leading space before a positive number, which Trim removes before
                    ' the octet is joined to baseIP.
                    temp = baseIP & Trim(Str(IP))
                    ' The model text is part of the match key, so a device whose reported model
                    ' differs from the one saved in the file is not found.
                    strModel2 = GetDeviceType(temp)
                    txtStatusBar.ForeColor = Color.Red
                    txtStatusBar.Text = "device: " & temp & " " & strModel2
                    txtStatusBar.Refresh()
                    ' The file is reopened for every device, so each search starts at the top and
                    ' a device's block may sit anywhere in the file.
                    FileOpen(filenumber, strFilePath, OpenMode.Input, OpenAccess.Read) ' open the file to read all EQ values 
                    Do
                        TextLine = LineInput(filenumber)         ' Read line into variable.
                        ' A header matches when it contains both the address and the model text,
                        ' compared case-insensitively. The lines after it are read in a fixed
                        ' order, so the counts read here must match the layout of that device's
                        ' block.
                        If (InStr(TextLine, temp, CompareMethod.Text) > 0) And (InStr(TextLine, strModel2, CompareMethod.Text) > 0) Then
                            ' Val returns 0 for non-numeric text rather than failing, so a
                            ' misaligned block gives zero bundles instead of an error.
                            iNewBundleOUT = Val(LineInput(filenumber))
                            iNewBundleIN = Val(LineInput(filenumber))
                            ' For a "DS8000 v4" the block is 2 bundle lines plus 216 EQ lines, 218
                            ' in all. Any other model reads 2 + 120 + 112 + 112 = 346 lines. The
                            ' arrays are filled from index 1.
                            If strModel2 = "DS8000 v4" Then
                                For index = 1 To 216
                                    newEqValues(index) = (LineInput(filenumber))
                                Next                    ' 216 is number of values for an 8530
                            Else
                                For index = 1 To 120
                                    newEqValues(index) = (LineInput(filenumber))
                                Next
                                For index = 1 To 112
                                    newInputValues(index) = LineInput(filenumber)
                                Next
                                For index = 1 To 112
                                    newOutPutValues(index) = (LineInput(filenumber))
                                Next
                            End If
                            ' SetBundles and the three ArrayToValues calls read the shared arrays
                            ' just filled, so they must run before the next device's block
                            ' overwrites them.
                            SetBundles(temp)

                            MaskingArrayToValues(temp, strModel2)
                            InputArrayToValues(temp, strModel2)
                            OutputArrayToValues(temp, strModel2)
                            ' Column 3 of the schedule row is the timer-lock flag, converted from
                            ' its text to a Boolean here. When it is set, each loaded device is
                            ' marked with SetDirty, and the same flag later triggers SaveFirmware.
                            If ProfileSchedules(ibutton, 3) Then SetDirty(temp)
                            FileClose(filenumber)
                            i = i + 1
                            Exit Do
                        ElseIf EOF(filenumber) Then            ' done reading, not found
                            FileClose(filenumber)
                            Exit Do
                        End If
                    Loop
                End If
            Next
            ' The status bar keeps the text for the last device processed; only its colour returns
            ' to grey.
            txtStatusBar.ForeColor = Color.DimGray
            txtStatusBar.Refresh()
        Catch ex As Exception
            ' Any failure (missing file, short block, failing device call) stops the whole range
            ' at that device. Devices handled earlier keep the values already sent.
            FileClose(filenumber)
            ' Only a button load gets a dialog; a scheduled load reports the error in the status
            ' bar.
            If Not booAutoLoadProfile Then
                MessageBox.Show("This is not a valid configuration.")
            Else
                txtStatusBar.Text = "invalid configuration file error"
            End If
            Me.Cursor = Cursors.Default
            ' The error path skips the highlights and the display timer. It resumes the schedule
            ' timer only in timer mode and when not muted; otherwise the timer stays off as the
            ' caller left it.
            If booTimerMode And Not booMuted Then        ' restart the timers
                TimerSchedules.Enabled = True
                txtTime.ForeColor = Color.Green
                txtTime.Text = " Timers Active"
            End If
            Exit Sub
        End Try

        ' setup button highlights to show current profile
        btnProfile1.ForeColor = Color.Blue
        btnProfile2.ForeColor = Color.Blue
        btnProfile3.ForeColor = Color.Blue
        btnProfile4.ForeColor = Color.Blue
        btnProfile5.ForeColor = Color.Blue
        btnProfile6.ForeColor = Color.Blue
        btnProfile7.ForeColor = Color.Blue
        btnProfile8.ForeColor = Color.Blue
        ' All eight buttons are reset to blue first, so only the loaded profile ends up red; a
        ' value outside 1 to 8 leaves all of them blue.
        If ibutton = 1 Then
            btnProfile1.ForeColor = Color.Red
        ElseIf ibutton = 2 Then
            btnProfile2.ForeColor = Color.Red
        ElseIf ibutton = 3 Then
            btnProfile3.ForeColor = Color.Red
        ElseIf ibutton = 4 Then
            btnProfile4.ForeColor = Color.Red
        ElseIf ibutton = 5 Then
            btnProfile5.ForeColor = Color.Red
        ElseIf ibutton = 6 Then
            btnProfile6.ForeColor = Color.Red
        ElseIf ibutton = 7 Then
            btnProfile7.ForeColor = Color.Red
        ElseIf ibutton = 8 Then
            btnProfile8.ForeColor = Color.Red
        End If

        ' Disabling at the start and enabling here restarts the countdown, so TimerDisplay_Tick
        ' hides the buttons one full interval after the load finishes.
        TimerDisplay.Enabled = True                                ' reset the timer interval to 15 seconds, buttons will vanish in 15 seconds

        ' The flag set by TimerSystem_Tick chooses "loaded" for a scheduled load and "selected"
        ' for a button press; Format "t" appends the short time.
        If booAutoLoadProfile Then               ' schedule trigger
            txtProfileInfo.ForeColor = Color.DimGray
            txtProfileInfo.Text = "Profile " & ibutton & " loaded " & Format(Now, "t")
        Else                                    ' button press
            txtProfileInfo.ForeColor = Color.DimGray
            txtProfileInfo.Text = "Profile " & ibutton & " selected " & Format(Now, "t")
        End If
        ' Here the timer-lock flag is compared as text. The schedule timer is paused around
        ' SaveFirmware, and txtTime shows the pause.
        If ProfileSchedules(ibutton, 3) = "True" Then         ' timer-lock feature
            If booTimerMode Then                    ' stop the timers
                TimerSchedules.Enabled = False
                txtTime.Text = "Timers PAUSED"         ' change the timer to indicate the pause
                txtTime.ForeColor = Color.Red
            End If
            SaveFirmware()
            If booTimerMode And Not booMuted Then                    ' start the timers if active & not muted
                TimerSchedules.Enabled = True
                txtTime.ForeColor = Color.Green
                txtTime.Text = " Timers Active"
            End If
        End If
        ' The schedule timer comes back only in timer mode while not muted. When muted, the lock
        ' step or the caller's pause leaves it off.
        If booTimerMode And Not booMuted Then        ' restart the timers
            TimerSchedules.Enabled = True
            txtTime.ForeColor = Color.Green
            txtTime.Text = " Timers Active"
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The entry point for both button and scheduled loads of profile 1 to 8. It asks for
    ''' confirmation on a button load and pauses the schedule timer. It then loads the first address
    ''' range and either hands the rest to LoadProfileRange2 or finishes the load itself, and
    ''' finally records iCurrentProfile.
    ''' </summary>
    Private Sub LoadProfileFromButton(ByVal ibutton As Integer)
        ' purpose: load settings into EVRALIX controllers
        ' called ->   timer_tick event
        ' button_click
        If booDemoMode Then
            ' In demo mode only this explanation appears; no file or device is touched and
            ' iCurrentProfile does not change.
            MsgBox("System-wide configurations may be stored for easy recall, or even configured to load on a pre-determined schedule." & vbCr & vbCr & "There is no effect in demo-mode.", vbInformation, "Profile")
        Else
            TimerDisplay.Enabled = False                   ' change the timer to display the button and set the timer away for 15 seconds
            If ibutton = 0 Then                            ' choice of zero indicates that the system started with all presets at home
                txtStatusBar.Text = "no profile active at start-up"
                Exit Sub
            End If
            Dim iresponse As Integer
            ' A button load names the profile with column 2 of its schedule row. Cancel returns
            ' before any device changes and with the display timer still off. The schedule timer
            ' is paused only in timer mode.
            If Not booAutoLoadProfile Then
                iresponse = MsgBox("Replace the current system settings with those saved in " & ProfileSchedules(ibutton, 2) & "?" & vbCr & "Press OK to continue or cancel to keep the current settings.", vbOKCancel, "Profile")
                If iresponse <> vbOK Then
                    Exit Sub                               ' no action if 'No'
                End If
                If booTimerMode Then                          ' stop the timers
                    TimerSchedules.Enabled = False
                    txtTime.Text = "Timers PAUSED"         ' change the timer to indicate the pause
                    txtTime.ForeColor = Color.Red
                    txtTime.Refresh()
                End If
            Else                                    ' timer mode
                ' A scheduled load comes from the schedule timer's own tick, so that timer is
                ' paused unconditionally for the length of the load.
                TimerSchedules.Enabled = False
                txtTime.Text = "Timers PAUSED"         ' change the timer to indicate the pause
                txtTime.ForeColor = Color.Red
                txtTime.Refresh()
            End If
            Dim temp As String = ""
            Dim strModel2 As String = ""
            Dim i As Integer = 0
            Dim strDevice2 As String = ""
            Dim filenumber As Integer
            Dim iPos As Integer
            Dim baseIP As String
            Dim IP As Integer
            Dim iNode2 As Integer
            Dim Index2 As Integer
            Dim strFilePath As String = ""

            Select Case ibutton
                Case 1
                    strFilePath = Application.StartupPath & "\preset1.evralix"
                Case 2
                    strFilePath = Application.StartupPath & "\preset2.evralix"
                Case 3
                    strFilePath = Application.StartupPath & "\preset3.evralix"
                Case 4
                    strFilePath = Application.StartupPath & "\preset4.evralix"
                Case 5
                    strFilePath = Application.StartupPath & "\preset5.evralix"
                Case 6
                    strFilePath = Application.StartupPath & "\preset6.evralix"
                Case 7
                    strFilePath = Application.StartupPath & "\preset7.evralix"
                Case 8
                    strFilePath = Application.StartupPath & "\preset8.evralix"
            End Select

            filenumber = FreeFile()
            ' The same last-octet parsing as in LoadProfileRange2, but over strStartingIP and
            ' strEndingIP, which must share a prefix length.
            iPos = InStrRev(strStartingIP, ".", -1, CompareMethod.Text)
            iNode2 = Mid(strStartingIP, iPos + 1)
            iPos = InStrRev(strStartingIP, ".", -1, CompareMethod.Text)
            Index2 = Mid(strEndingIP, iPos + 1)

            baseIP = Mid(strStartingIP, 1, iPos)
            Dim TextLine As String
            Try
                For IP = iNode2 To Index2
                    ' Addresses flagged by booIsExceptedIP are skipped without any output; every
                    ' other address goes through the same header search and block layout as the
                    ' second range.
                    If booIsExceptedIP(IP) Then
                    Else
                        temp = baseIP & Trim(Str(IP))
                        strModel2 = GetDeviceType(temp)
                        txtStatusBar.ForeColor = Color.Red
                        txtStatusBar.Text = "device: " & temp & " " & strModel2
                        txtStatusBar.Refresh()
                        FileOpen(filenumber, strFilePath, OpenMode.Input, OpenAccess.Read)
                        Do
                            TextLine = LineInput(filenumber)         ' Read line into variable.
                            If (InStr(TextLine, temp, CompareMethod.Text) > 0) And (InStr(TextLine, strModel2, CompareMethod.Text) > 0) Then
                                iNewBundleOUT = Val(LineInput(filenumber))
                                iNewBundleIN = Val(LineInput(filenumber))
                                If strModel2 = "DS8000 v4" Then
                                    For index = 1 To 216
                                        newEqValues(index) = (LineInput(filenumber))
                                    Next                    ' 216 is number of values for an 8530
                                Else
                                    For index = 1 To 120
                                        newEqValues(index) = (LineInput(filenumber))
                                    Next                    ' 120 is number of values for an 8
                                    For index = 1 To 112
                                        newInputValues(index) = (LineInput(filenumber))
                                    Next                    ' 112 is number of input gain values for an 8
                                    For index = 1 To 112
                                        newOutPutValues(index) = (LineInput(filenumber))
                                    Next
                                End If

                                SetBundles(temp)

                                MaskingArrayToValues(temp, strModel2)
                                InputArrayToValues(temp, strModel2)
                                OutputArrayToValues(temp, strModel2)

                                If ProfileSchedules(ibutton, 3) Then SetDirty(temp)
                                FileClose(filenumber)
                                i = i + 1
                                Exit Do
                            ElseIf EOF(filenumber) Then            ' done reading, not found
                                FileClose(filenumber)
                                Exit Do
                            End If
                        Loop
                    End If
                Next
            Catch ex As Exception
                ' A failure here returns before the second range is tried, and iCurrentProfile
                ' keeps its previous value.
                FileClose(filenumber)
                If Not booAutoLoadProfile Then
                    MessageBox.Show("This is not a valid configuration.")
                Else
                    txtStatusBar.Text = "invalid configuration file error"
                End If
                Me.Cursor = Cursors.Default
                If booTimerMode And Not booMuted Then        ' restart the timers
                    TimerSchedules.Enabled = True
                    txtTime.ForeColor = Color.Green
                    txtTime.Text = " Timers Active"
                End If
                Exit Sub
            End Try
            ' With a second range, LoadProfileRange2 loads it and then does the highlights, timer
            ' and lock work. Its error path returns normally, so execution still continues to
            ' record iCurrentProfile.
            If booUseSecondIPRange Then
                LoadProfileRange2(ibutton)
            Else
                txtStatusBar.ForeColor = Color.DimGray
                txtStatusBar.Refresh()
                ' setup button highlights to show current profile
                btnProfile1.ForeColor = Color.Blue
                btnProfile2.ForeColor = Color.Blue
                btnProfile3.ForeColor = Color.Blue
                btnProfile4.ForeColor = Color.Blue
                btnProfile5.ForeColor = Color.Blue
                btnProfile6.ForeColor = Color.Blue
                btnProfile7.ForeColor = Color.Blue
                btnProfile8.ForeColor = Color.Blue
                If ibutton = 1 Then
                    btnProfile1.ForeColor = Color.Red
                ElseIf ibutton = 2 Then
                    btnProfile2.ForeColor = Color.Red
                ElseIf ibutton = 3 Then
                    btnProfile3.ForeColor = Color.Red
                ElseIf ibutton = 4 Then
                    btnProfile4.ForeColor = Color.Red
                ElseIf ibutton = 5 Then
                    btnProfile5.ForeColor = Color.Red
                ElseIf ibutton = 6 Then
                    btnProfile6.ForeColor = Color.Red
                ElseIf ibutton = 7 Then
                    btnProfile7.ForeColor = Color.Red
                ElseIf ibutton = 8 Then
                    btnProfile8.ForeColor = Color.Red
                End If
                TimerDisplay.Enabled = True                                ' reset the timer interval to 15 seconds, buttons will vanish in 15 seconds
                ' Unlike LoadProfileRange2, this path leaves txtProfileInfo unchanged for both
                ' kinds of load.
                If booAutoLoadProfile Then               ' schedule trigger
                Else                                    ' button press
                End If
                If ProfileSchedules(ibutton, 3) = "True" Then         ' timer-lock feature
                    If booTimerMode Then                    ' stop the timers
                        TimerSchedules.Enabled = False
                        txtTime.Text = "Timers PAUSED"         ' change the timer to indicate the pause
                        txtTime.ForeColor = Color.Red
                    End If
                    SaveFirmware()
                    If booTimerMode And Not booMuted Then                    ' start the timers if active & not muted
                        TimerSchedules.Enabled = True
                        txtTime.ForeColor = Color.Green
                        txtTime.Text = " Timers Active"
                    End If
                End If
                If booTimerMode And Not booMuted Then        ' restart the timers
                    TimerSchedules.Enabled = True
                    txtTime.ForeColor = Color.Green
                    txtTime.Text = " Timers Active"
                End If
            End If
            ' Set after either path once the first range succeeded, including when the second
            ' range stopped on its error path.
            iCurrentProfile = ibutton
        End If
        ' The cursor is reset on every path that reaches here, including demo mode; cancel and the
        ' error path return earlier.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Buttons 1 to 3 each load and then run btnRefreshNetwork_Click with the same arguments; the
    ''' refresh happens even after a cancel or in demo mode.
    ''' </summary>
    Private Sub btnSelectProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile1.Click
        LoadProfileFromButton(1)
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub btnPreset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile2.Click
        LoadProfileFromButton(2)
        btnRefreshNetwork_Click(sender, e)
    End Sub

    Private Sub btnPreset3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile3.Click
        LoadProfileFromButton(3)
        btnRefreshNetwork_Click(sender, e)
    End Sub
#End Region

    ''' <summary>
    ''' And binds tighter than Or, so the test reads ((address set And mode known) Or demo) AndAlso
    ''' security at least 1; for example, demo mode with security 0 shows nothing. Zone and speaker
    ''' buttons also need boo8000sFound, and the loudspeaker-zone button also needs booVirtualZones.
    ''' Enabling TimerDisplay at the end schedules TimerDisplay_Tick to hide them again.
    ''' </summary>
    Private Sub PboxAtlanta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PboxAtlanta.Click
        If ((Trim(strIP) <> "") And (DeviceMode <> "unknown") Or (booDemoMode = True)) AndAlso (iSecurityLevel >= 1) Then
            If booshowMuteButton Then
                btnMute.Visible = True
            Else
                btnMute.Visible = False
            End If
            If booShowButtons Then
                btnAdjustAllMasking.Visible = True
                If boo8000sFound Then
                    btnAdjustZone.Visible = True
                    btnAdjustSpeaker.Visible = True
                    If booVirtualZones Then btnAdjustLoudspeakerZone.Visible = True
                End If
            End If
            If booShowPresets Then
                btnProfile1.Visible = True
                btnProfile2.Visible = True
                btnProfile3.Visible = True
                btnProfile4.Visible = True
                btnProfile5.Visible = True
                btnProfile6.Visible = True
                btnProfile7.Visible = True
                btnProfile8.Visible = True
            End If
            ' booButtonsAsleep is cleared here and set by TimerDisplay_Tick, so it tracks whether
            ' the buttons are currently shown.
            booButtonsAsleep = False
            TimerDisplay.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Hides every button the picture-box click can show, whatever flags were used to show it, and
    ''' then turns itself off so it fires once per showing.
    ''' </summary>
    Private Sub TimerDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDisplay.Tick
        btnAdjustAllMasking.Visible = False
        btnAdjustZone.Visible = False
        btnAdjustSpeaker.Visible = False
        btnAdjustLoudspeakerZone.Visible = False
        btnMute.Visible = False
        btnProfile1.Visible = False
        btnProfile2.Visible = False
        btnProfile3.Visible = False
        btnProfile4.Visible = False
        btnProfile5.Visible = False
        btnProfile6.Visible = False
        btnProfile7.Visible = False
        btnProfile8.Visible = False
        booButtonsAsleep = True
        Me.Focus()  'get the focus back from the preset buttons so dragging does not change them
        TimerDisplay.Enabled = False    ' stop the timer after the first tick
    End Sub

    ''' <summary>
    ''' Button 4 only loads, with no network refresh afterward.
    ''' </summary>
    Private Sub btnPreset4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile4.Click
        LoadProfileFromButton(4)
    End Sub

    ''' <summary>
    ''' Runs the time-of-day picture, the level reset and the eight schedule rows at most once per
    ''' clock minute, loading every row whose time and day rule match now.
    ''' </summary>
    Private Sub TimerSystem_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSchedules.Tick
        ' purpose: determine if it is time to set a new environment
        Dim i As Integer
        Dim TimeDiff As Long
        Dim StartTime As Date
        Dim ProfileTime As Date
        If booDemoMode Then                               ' not effective in demo-mode
            Exit Sub
        End If
        ' nowMin holds short time text; comparing it with processedMin limits the work to once per
        ' minute however often the timer ticks.
        nowMin = Format(Now, "t")
        Dim currentDay As Integer = Now.DayOfWeek

        ' time (daily intervals)
        If processedMin <> nowMin Then        ' only check once per minute
            ' Both values are time-only, so DateDiff counts the hour boundaries since midnight.
            ' For example, 13:59 gives 13 (morning), 14:00 gives 14 (afternoon), 19:59 gives 19
            ' (afternoon) and 20:00 gives 20 (evening).
            StartTime = ("12:00 AM")
            TimeDiff = DateDiff("h", StartTime, Format(Now, "t"))     ' number of hours since midnight
            If TimeDiff <= 13 Then
                PboxAtlanta.Image = My.Resources.atlanta_morning
            ElseIf (TimeDiff >= 14) And (TimeDiff <= 19) Then
                PboxAtlanta.Image = My.Resources.atlanta_afternoon
            ElseIf TimeDiff > 19 Then
                PboxAtlanta.Image = My.Resources.atlanta_evening
            End If
            ' Runs every minute before any scheduled load, so a profile loaded in this minute is
            ' applied after the reset.
            ResetALClevels()                       ' set all atl clevels to normal 
            ' Each row uses column 4 for the time, column 5 for the day rule and column 6 for the
            ' enable checkbox. Rows run in order 1 to 8, so if two are due in the same minute both
            ' load and the higher row's values stay on the devices.
            For i = 1 To 8      ' loop thru all profile schedules
                booAutoLoadProfile = False
                ProfileTime = ProfileSchedules(i, 4)
                ' Formatting to short time and converting back drops the date and the seconds, so
                ' a DateDiff of 0 minutes against nowMin means the same clock minute.
                ProfileTime = Format(ProfileTime, "t")
                If (DateDiff(DateInterval.Minute, ProfileTime, nowMin) = 0) Then
                    If (ProfileSchedules(i, 6)) Then        ' checkbox 1 checked
                        If ProfileSchedules(i, 5) = "Daily" Then    ' code to control daily schedule
                            ' Setting the flag just before the call makes LoadProfileFromButton
                            ' skip the confirmation, pause the schedule timer unconditionally and
                            ' report errors in the status bar. It is cleared again after the rule
                            ' is checked and at the start of each row.
                            booAutoLoadProfile = True
                            LoadProfileFromButton(i)
                        ElseIf ProfileSchedules(i, 5) = "Mon-Fri" Then
                            ' DayOfWeek counts Sunday as 0 and Saturday as 6, so Mon-Fri excludes
                            ' 0 and 6 and Mon-Sat excludes 0. A day rule text not listed here
                            ' never loads.
                            If (currentDay <> 6) And (currentDay <> 0) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Mon-Sat" Then
                            If (currentDay <> 0) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Monday" Then
                            If (currentDay = 1) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Tuesday" Then
                            If (currentDay = 2) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Wednesday" Then
                            If (currentDay = 3) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Thursday" Then
                            If (currentDay = 4) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Friday" Then
                            If (currentDay = 5) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Saturday" Then
                            If (currentDay = 6) Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        ElseIf ProfileSchedules(i, 5) = "Sunday" Then
                            If currentDay = 0 Then
                                booAutoLoadProfile = True
                                LoadProfileFromButton(i)
                            End If
                        End If
                        booAutoLoadProfile = False
                    End If
                End If
            Next
            ' The minute is marked done only after all eight rows have been checked.
            processedMin = nowMin
        End If
        Me.Show()                                             ' keeps the display from flickering
    End Sub

    ''' <summary>
    ''' Stores code 2 in the shared iButtonPointer before enabling TimerButtonRepeat, so the pointer
    ''' is already set when that timer first ticks.
    ''' </summary>
    Private Sub btn8000down_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn8000down.MouseDown
        iButtonPointer = 2        ' pointer to pass parms to repeat button, 2 for 8000 down, 3 for zone,4 for speaker,5 for loud-spkr zone
        TimerButtonRepeat.Enabled = True       ' start the timer after holding down the button for more than 1 sec used to flip thru settings devices
    End Sub
End Class
