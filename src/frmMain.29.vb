' Drives the main form's reaction to three user actions: picking an entry in the device list,
' changing the display font size, and linking a zone. The list handler works in two modes. In demo
' mode it reads a fixed device address from the status bar and fills the meters, captions and the
' device-configuration form with canned values. Otherwise it turns menu items and buttons on or
' off from the DeviceMode string that other code sets. The link handler shares the booLinked and
' booMirrored flags with the rest of the form, writes a notice into whichever editor forms are
' open, and locks navigation while a zone is linked. In live mode it also makes one SNMP query to
' the connected device.
Imports System.Threading
Imports Dart.Snmp
Imports Dart.Net
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every selection change. In demo mode the status bar text picks a canned device. In
    ''' live mode only the existing DeviceMode value picks the UI layout, and no device is queried
    ''' here.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged


        ' Demo path: every value below is a literal, so the chosen device depends only on what the
        ' status bar currently says.
        If booDemoMode = True Then
            txtStatusBar.ForeColor = Color.DimGray
            ' booIs8000 starts True for every demo selection, and only the first device branch
            ' clears it. An address that matches no branch therefore counts as an 8000-type
            ' device.
            booIs8000 = True
            ' Masks C and D are zero-width for every demo device, so these two lines apply even
            ' when no address branch matches.
            VUMskC.Width = 0
            VUMskD.Width = 0

            ' Trim drops leading and trailing spaces, but the rest of the text must match exactly.
            ' Any other status text runs none of the branches and leaves meters, labels and
            ' DeviceMode as the last selection set them.
            If Trim(txtStatusBar.Text) = "device: 192.168.100.5" Then
                booIs8000 = False
                ' demoCurrentDevice numbers the canned devices 1 to 8 in the order of these
                ' branches.
                demoCurrentDevice = 1
                ' A width of zero is how this handler hides a meter or mask. The other branches
                ' bring these controls back by setting nonzero widths.
                VUMskA.Width = 0
                VUMskB.Width = 0
                VUout7.Width = 0
                VUout8.Width = 0
                ' Input meters 7 and 8 take VUin6's width so they line up with the other inputs.
                ' Every other device branch sets them to zero.
                VUin7.Width = VUin6.Width
                VUin8.Width = VUin6.Width
                VUMskC.Width = 0
                VUMskD.Width = 0
                ' Outputs 1, 2, 7 and 8 are hidden. Outputs 3 to 6 are not touched here, so they
                ' keep the width of 15 that another branch gave them.
                vuOut1.Width = 0
                VUout2.Width = 0
                GroupBoxOut.Text = "Output Monitor"
                GroupBoxIn.Text = "Input Monitor"
                RadioButton1.Visible = True
                RadioButton2.Visible = True
                ' Fills the configuration form's labels but does not show the form. It only
                ' becomes visible when other code shows it.
                myfrmConfigDevice.lblIP.Text = "192.168.100.5"
                myfrmConfigDevice.Text = "DS3008"
                myfrmConfigDevice.lblLocation.Text = "n/a"
                myfrmConfigDevice.lblName.Text = "n/a"
                myfrmConfigDevice.lblBundleIN.Text = "0"
                myfrmConfigDevice.lblBundleOUT.Text = "2"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                myfrmConfigDevice.pbox3008.Visible = True
                myfrmConfigDevice.pbox8000.Visible = False
                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = "analog"
                lblIn2.Text = "analog"
                lblIn3.Text = "analog"
                lblIn4.Text = "analog"
                lblIn5.Text = "analog"
                lblIn6.Text = "analog"
                lblIn7.Text = "analog"
                lblIn8.Text = "analog"
                ' DeviceMode is set here, but the live-mode block below does not run in the same
                ' event. Code that reads DeviceMode later sees this value.
                DeviceMode = "DS3008 v2"

            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.6" Then
                ' Branches 2 to 8 differ only in demoCurrentDevice, the address, the location code
                ' and the zone name. The meter and label setup is the same in each.
                demoCurrentDevice = 2
                ' Masks A and B go back to 40 and all eight outputs to 15. This undoes the hiding
                ' done by the first branch, and input meters 7 and 8 are hidden instead.
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.6"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "1.1"
                myfrmConfigDevice.lblName.Text = "Zone 1"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"


                ' The two radio buttons are shown only for the first demo device and hidden for
                ' the others.
                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False


                If ComboBox1.Text = "All Controllers" Then
                    myfrmConfigDevice.pbox8000.Visible = True
                Else
                    myfrmConfigDevice.pbox8000.Visible = True
                End If

                myfrmConfigDevice.lblContact.Text = "notes"

                ' Input captions are blanked here. The first branch fills them instead.
                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"



            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.7" Then
                ' Same layout as device 2. Only the location code and address differ.
                demoCurrentDevice = 3
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.7"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "1.2"
                myfrmConfigDevice.lblName.Text = "Zone 1"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False
                If ComboBox1.Text = "All Controllers" Then
                    myfrmConfigDevice.pbox8000.Visible = True

                Else
                    myfrmConfigDevice.pbox8000.Visible = True
                End If

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"

            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.8" Then
                ' Same layout again. In this branch and the ones after it, pbox8000 is set visible
                ' directly, with no ComboBox1 test.
                demoCurrentDevice = 4
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.8"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "1.3"
                myfrmConfigDevice.pbox8000.Visible = True
                myfrmConfigDevice.lblName.Text = "Zone 1"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"

            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.9" Then
                ' Device 5 reuses zone name "Zone 1" with location "1.4".
                demoCurrentDevice = 5
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.9"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "1.4"
                myfrmConfigDevice.pbox8000.Visible = True
                myfrmConfigDevice.lblName.Text = "Zone 1"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"


            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.10" Then
                ' Devices 6 to 8 use zone name "Zone 2". Their location codes move from "2.1" to
                ' "3.1" by device 8.
                demoCurrentDevice = 6
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.10"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "2.1"
                myfrmConfigDevice.pbox8000.Visible = True
                myfrmConfigDevice.lblName.Text = "Zone 2"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"


            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.11" Then
                demoCurrentDevice = 7
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.11"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "2.2"
                myfrmConfigDevice.pbox8000.Visible = True
                myfrmConfigDevice.lblName.Text = "Zone 2"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"


            ElseIf Trim(txtStatusBar.Text) = "device: 192.168.100.12" Then
                ' Last canned device. Nothing after this branch runs when the address matches none
                ' of the eight.
                demoCurrentDevice = 8
                VUMskA.Width = 40
                VUMskB.Width = 40
                VUin7.Width = 0
                VUin8.Width = 0
                vuOut1.Width = 15
                VUout2.Width = 15
                VUout3.Width = 15
                VUout4.Width = 15
                VUout5.Width = 15
                VUout6.Width = 15
                VUout7.Width = 15
                VUout8.Width = 15
                GroupBoxOut.Text = "Speaker Monitor"
                GroupBoxIn.Text = "Network Input Monitor"

                myfrmConfigDevice.lblIP.Text = "192.168.100.12"
                myfrmConfigDevice.Text = "DS8000"
                myfrmConfigDevice.lblLocation.Text = "3.1"
                myfrmConfigDevice.pbox8000.Visible = True
                myfrmConfigDevice.lblName.Text = "Zone 2"
                myfrmConfigDevice.lblBundleIN.Text = "2"
                myfrmConfigDevice.lblBundleOUT.Text = "0"
                myfrmConfigDevice.lblScheduleID.Text = "0"
                myfrmConfigDevice.lblMoveInSchedule.Text = "0"

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                myfrmConfigDevice.pbox3008.Visible = False

                myfrmConfigDevice.lblContact.Text = "notes"

                lblIn1.Text = ""
                lblIn2.Text = ""
                lblIn3.Text = ""
                lblIn4.Text = ""
                lblIn5.Text = ""
                lblIn6.Text = ""
                lblIn7.Text = ""
                lblIn8.Text = ""
                DeviceMode = "DS8000 v3"

            End If

        Else

            ' Live path, keyed on the exact DeviceMode string. A value other than the five listed
            ' leaves every control as it was.
            If DeviceMode = "DS8000 v4" Then
                ' For v4, the masking and EQ menu entries, the input manager entry, and the input
                ' and masking buttons are all turned off.
                SoundmaskingToolStripMenuItem.Enabled = False
                btnInput.Visible = False
                btnMaskingGen.Visible = False
                ' With the two buttons hidden, the input group box moves left to 8 and widens to
                ' 389 to fill the space. The v3 branch puts back 171 and 228.
                GroupBoxIn.Left = 8
                GroupBoxIn.Width = 389

                NewEQToolStripMenuItem.Enabled = False

                InputManagerToolStripMenuItem1.Enabled = False

                If booShowMeters Then
                    ' Channel data is fetched only while meters are shown. The call goes through
                    ' the My.Forms default instance of frmConfigDevice, not the myfrmConfigDevice
                    ' field the demo path fills.
                    My.Forms.frmConfigDevice.Getv4Channel()
                End If
            ElseIf DeviceMode = "DS8000 v1" Then

                ' v1 enables masking, EQ and the input manager, and hides the limiter, filter and
                ' PoE limiter entries whatever booShowLimiterControls says.
                SoundmaskingToolStripMenuItem.Enabled = True
                NewEQToolStripMenuItem.Enabled = True
                InputManagerToolStripMenuItem1.Enabled = True
                InputManagerToolStripMenuItem1.Visible = True
                InputLimitersToolStripMenuItem1.Visible = False
                InputLimitersToolStripMenuItem1.Enabled = False
                InputFiltersToolStripMenuItem1.Visible = False
                InputFiltersToolStripMenuItem1.Enabled = False
                PoeLimitersToolStripMenuItem.Visible = False
                PoeLimitersToolStripMenuItem.Enabled = False

            ElseIf DeviceMode = "DS8000 v2" Then

                SoundmaskingToolStripMenuItem.Enabled = True

                InputManagerToolStripMenuItem1.Enabled = True
                InputManagerToolStripMenuItem1.Enabled = True

                InputManagerToolStripMenuItem1.Visible = True


                ' For v2, limiter and PoE entries are shown only when the flag is set. When the
                ' flag is clear they are not hidden here, so they keep their earlier state.
                If booShowLimiterControls = True Then
                    InputLimitersToolStripMenuItem1.Visible = True
                    InputLimitersToolStripMenuItem1.Enabled = True

                    PoeLimitersToolStripMenuItem.Visible = True
                    PoeLimitersToolStripMenuItem.Enabled = True
                End If

                ' Input filters are always hidden for v2.
                InputFiltersToolStripMenuItem1.Visible = False
                InputFiltersToolStripMenuItem1.Enabled = False


            ElseIf DeviceMode = "DS8000 v3" Then

                SoundmaskingToolStripMenuItem.Enabled = True

                InputManagerToolStripMenuItem1.Enabled = True

                btnInput.Visible = True
                btnMaskingGen.Visible = True
                NewEQToolStripMenuItem.Enabled = True
                InputManagerToolStripMenuItem1.Visible = True
                InputManagerToolStripMenuItem1.Enabled = True
                ' For v3, input limiters are hidden whether or not the flag is set. The flag
                ' decides only the filter and PoE limiter entries.
                InputLimitersToolStripMenuItem1.Visible = False
                InputLimitersToolStripMenuItem1.Enabled = False

                If booShowLimiterControls = True Then
                    InputLimitersToolStripMenuItem1.Visible = False
                    InputLimitersToolStripMenuItem1.Enabled = False

                    InputFiltersToolStripMenuItem1.Visible = True
                    InputFiltersToolStripMenuItem1.Enabled = True

                    PoeLimitersToolStripMenuItem.Visible = True
                    PoeLimitersToolStripMenuItem.Enabled = True
                Else
                    ' With the flag clear, v3 hides filters and PoE limiters explicitly, unlike
                    ' the v2 branch.
                    InputFiltersToolStripMenuItem1.Visible = False
                    InputFiltersToolStripMenuItem1.Enabled = False

                    PoeLimitersToolStripMenuItem.Visible = False
                    PoeLimitersToolStripMenuItem.Enabled = False
                End If

                ' Restores the input group box position and width that the v4 branch changes. It
                ' also shows Label2 to Label8.
                GroupBoxIn.Left = 171
                GroupBoxIn.Width = 228
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True

            ElseIf DeviceMode = "DS3002 v2" Or DeviceMode = "DS3008 v2" Then

                ' The two DS3000 modes share one branch. It shows the buttons, hides filters and
                ' PoE limiters, and leaves the input limiter entry as it was.
                btnInput.Visible = True
                btnMaskingGen.Visible = True
                SoundmaskingToolStripMenuItem.Enabled = True
                NewEQToolStripMenuItem.Enabled = True
                InputManagerToolStripMenuItem1.Visible = True
                InputManagerToolStripMenuItem1.Enabled = True
                InputFiltersToolStripMenuItem1.Visible = False
                InputFiltersToolStripMenuItem1.Enabled = False
                PoeLimitersToolStripMenuItem.Visible = False
                PoeLimitersToolStripMenuItem.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Any change to the dB label's text enables Submit, but only in demo mode. In live mode this
    ''' handler does nothing.
    ''' </summary>
    Private Sub lbldBChange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbldBChange.TextChanged
        If booDemoMode = True Then
            btnSubmit.Enabled = True
        End If

    End Sub




    ''' <summary>
    ''' Switches the list to 12 point and the three adjust buttons to 10 point. Each button is
    ''' widened by 20 percent of its current width.
    ''' </summary>
    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        With ListView1
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 12, FontStyle.Regular)
        End With

        With btnAdjustAllMasking
            ' The widening compounds on each click: 165 becomes 198 and then CInt(237.6) = 238.
            ' Only the Small item's fixed width undoes it.
            .Width = CInt(btnAdjustAllMasking.Width * 1.2)
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 10, FontStyle.Regular)
        End With


        With btnAdjustZone
            .Width = CInt(btnAdjustZone.Width * 1.2)
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 10, FontStyle.Regular)
        End With

        With btnAdjustSpeaker
            .Width = CInt(btnAdjustSpeaker.Width * 1.2)
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 10, FontStyle.Regular)
        End With


        ' Records the large-font choice before the columns are resized by BigColumns.
        booBigFont = True
        BigColumns()

    End Sub

    ''' <summary>
    ''' Returns the list to 8 point and the buttons to 8 point, then resizes columns through
    ''' LittleColumns.
    ''' </summary>
    Private Sub SmallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallToolStripMenuItem.Click
        With ListView1
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 8, FontStyle.Regular)
        End With
        With btnAdjustAllMasking
            ' A fixed width of 165, not a division by 1.2, so any number of Large clicks is fully
            ' reset.
            .Width = 165
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 8, FontStyle.Regular)
        End With

        With btnAdjustZone
            .Width = 165
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 8, FontStyle.Regular)
        End With

        With btnAdjustSpeaker
            .Width = 165
            .Font = New Font(New FontFamily("Microsoft Sans Serif"), 8, FontStyle.Regular)
        End With
        booBigFont = False
        LittleColumns()
    End Sub



    ''' <summary>
    ''' Handles the zone-link checkbox and reads Checked as the state the user just chose. Linking
    ''' and mirroring are kept exclusive: every path here sets booMirrored to False.
    ''' </summary>
    Private Sub chkLinkZone_Click(sender As Object, e As EventArgs) Handles chkLinkZone.Click


        ' Demo mode only flips the flags and the navigation lock. It sends no network traffic and
        ' writes no notices.
        If booDemoMode = True Then
            If chkLinkZone.Checked = True Then
                booLinked = True
                booMirrored = False

                LockNavigation()

            Else
                booLinked = False
                booMirrored = False

                UnLockNavigation()
            End If


        Else


            ' Live linking first asks the connected device one question. It then sets link state,
            ' writes notices and locks the UI.
            If chkLinkZone.Checked = True Then

                ' Hides the configuration form before the query and the link setup.
                myfrmConfigDevice.Hide()

                'ok now check each of the 5 populated zones for 100v .. if any are 100v lock out the ability
                'to link

                Dim lvslave As New Dart.Snmp.ManagerSlave(Manager1)

                ' Builds a GET for a single variable and sends it to strIP through a ManagerSlave
                ' that wraps Manager1. GetResponse hands back the reply message that is checked
                ' below.
                Dim getMsgLV As New Dart.Snmp.GetMessage()
                getMsgLV.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))   'does this device live in a zone with any 100V output speakers
                Dim responseMessageLV As Dart.Snmp.ResponseMessage = lvslave.GetResponse(getMsgLV, strIP)
                ' If the reply carries any error status, the loop is skipped. The two
                ' frequency-range items then keep whatever Enabled state they already had.
                If responseMessageLV.ErrorStatus = Dart.Snmp.ErrorStatus.NoError Then
                    For Each variable1 As Variable In responseMessageLV.Variables
                        Dim e1 As String

                        e1 = (variable1.Value).ToString
                        ' Mid with start 2 drops the first character of the value's text. For
                        ' example "A1" becomes "1".
                        e1 = Mid(e1, 2) 'returns just the value

                        ' InStr matches a "1" anywhere in the remaining text. Continuing the
                        ' example, "1" gives position 1, which is greater than 0, so both range
                        ' items are disabled. A remainder with no "1" enables them.
                        If InStr(e1, "1", CompareMethod.Text) > 0 Then
                            ToolStrip125to10k.Enabled = False
                            ToolStrip100to8k.Enabled = False

                        Else
                            ToolStrip125to10k.Enabled = True
                            ToolStrip100to8k.Enabled = True
                        End If

                    Next
                End If

                'if v4device then make sure disabled
                If DeviceMode = "DS8000 v4" Then
                    ' For v4 devices both range items end up disabled whatever the device
                    ' answered, because this check runs after the query.
                    ToolStrip125to10k.Enabled = False
                    ToolStrip100to8k.Enabled = False

                End If


                ' Unticks the mirror box so the two modes are never both shown as active.
                chkMirror.Checked = False

                booMirrored = False

                booLinked = True
                'if both adjusters are active the set the warning prompt
                If booGenActive Then
                    ' A notice goes only to editor forms whose active flag is set. Each starts
                    ' with the ComboBox1 text, so it names the selected zone or controller.
                    myformMasking.txtGenDemo.BackColor = Color.White
                    myformMasking.txtGenDemo.ForeColor = Color.Blue
                    myformMasking.txtGenDemo.Text = ComboBox1.Text & " IS LINKED: CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
                End If

                If booInputActive Then
                    myformInputMgr.txtInputDemo.BackColor = Color.White
                    myformInputMgr.txtInputDemo.ForeColor = Color.Blue

                    myformInputMgr.txtInputDemo.Text = ComboBox1.Text & " IS LINKED: CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
                End If

                If booOutActive Then
                    myformOutputMgr.txtOutputDemo.BackColor = Color.White
                    myformOutputMgr.txtOutputDemo.ForeColor = Color.Blue

                    myformOutputMgr.txtOutputDemo.Text = ComboBox1.Text & " IS LINKED: CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"
                End If

                ' The PoE limiter form gets the linked notice only when the device is DS8000 v3.
                If booPoELimiterActive And DeviceMode = "DS8000 v3" Then
                    myformPoElimiter.lblSyncInfo.BackColor = Color.White
                    myformPoElimiter.lblSyncInfo.ForeColor = Color.Blue
                    myformPoElimiter.lblSyncInfo.Text = ComboBox1.Text & " IS LINKED: CHANGING A SLIDER CONTROL WILL SET MATCHING SLIDERS TO THE SAME LEVEL FOR THE ENTIRE ZONE!"

                End If


                ' Connect and network refresh stay disabled while linked. The unlink path gives
                ' them back.
                btnConnect.Enabled = False
                booLinked = True

                btnRefreshNetwork.Enabled = False

                ' Calls the show-meters handler directly with this event's sender and arguments,
                ' then locks navigation so the selection cannot move while linked.
                btnShowVU_Click(sender, e)
                LockNavigation()

            ElseIf booDemoMode = True Then

                btnConnect.Enabled = True
                booLinked = False
                myformOutputMgr.txtOutputDemo.Visible = True
                myformOutputMgr.txtOutputDemo.BackColor = Color.LightCyan
                myformOutputMgr.txtOutputDemo.ForeColor = Color.Black
                myformOutputMgr.txtOutputDemo.Text = "DS8000: Every individual speaker has a 12 channel mixer offering 8 network audio channels and 4 masking generator channels and a single gain control for the mixed speaker output."

                If booInputActive = False And booOutActive = False And booGenActive = False Then
                    btnRefreshNetwork.Enabled = True
                    btnHideMeters_Click(sender, e)
                    UnLockNavigation()
                End If

            Else

                ' Unlinking disables both frequency-range items whatever the device reported when
                ' the zone was linked.
                ToolStrip125to10k.Enabled = False
                ToolStrip100to8k.Enabled = False


                If booGenActive Then
                    myformMasking.txtGenDemo.BackColor = Color.LightCyan
                    myformMasking.txtGenDemo.ForeColor = Color.Black

                    ' Puts back the normal status line for each open editor, built from strIP,
                    ' DeviceMode and strLocCode.
                    myformMasking.txtGenDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

                End If


                If booInputActive Then

                    myformInputMgr.txtInputDemo.BackColor = Color.LightCyan
                    myformInputMgr.txtInputDemo.ForeColor = Color.Black

                    myformInputMgr.txtInputDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode
                End If

                If booOutActive Then
                    myformOutputMgr.txtOutputDemo.BackColor = Color.LightCyan
                    myformOutputMgr.txtOutputDemo.ForeColor = Color.Black

                    myformOutputMgr.txtOutputDemo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode
                End If

                ' Unlike the linked notice, the PoE limiter's status line is restored for any
                ' device mode.
                If booPoELimiterActive Then
                    myformPoElimiter.lblSyncInfo.BackColor = Color.LightCyan
                    myformPoElimiter.lblSyncInfo.ForeColor = Color.Black

                    myformPoElimiter.lblSyncInfo.Text = "connected to: " & strIP & ".     device type: " & DeviceMode & "     Location: " & strLocCode

                End If

                ' Connect is re-enabled at once. Refresh, meter hiding and unlocking wait for the
                ' check below.
                btnConnect.Enabled = True
                booLinked = False

                ' Navigation unlocks and meters hide only when all four editor forms are inactive.
                ' With any editor still open, navigation stays locked after unlinking.
                If booInputActive = False And booOutActive = False And booGenActive = False And booPoELimiterActive = False Then
                    btnRefreshNetwork.Enabled = True
                    btnHideMeters_Click(sender, e)
                    UnLockNavigation()
                End If
            End If
        End If
    End Sub


End Class
