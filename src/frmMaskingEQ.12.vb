' Part of the masking equalizer form. It moves the slider-number and frequency labels between two
' layouts, loads fixed preset curves into the shared maskingCurve array, and exchanges settings
' with the device over SNMP. Every device call builds a ManagerSlave from ManagerSM, sends to
' strIP, and reads values only when ErrorStatus is 0. booDemoMode skips device work in several
' methods. The virtual-zone part splits one fixed-length string into eight zone/direction combo
' pairs. Clicking any of those combos enables the save button, and the save button sets
' booVirtualZonesAdded before calling SetVirtualSpeakerZones.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Dart.Snmp

Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives both label rows one of two layouts, chosen by boo100Hz. The x positions stay roughly
    ''' the same in both layouts. What changes is which label sits in each slot: in the True layout
    ''' the last label of each row moves to the first slot and every other label moves one slot to
    ''' the right.
    ''' </summary>
    Private Sub SliderLocations100Hz()

        'move the text in the table to represent the frequency based on if the table is showing 100Hz to 10KHz of
        'if it is showing 20Hz to 200Hz.

        If boo100Hz = False Then
            ' False layout. The slider numbers run in natural order, lbl1 at x=33 through lbl20 at
            ' x=511, about 25 pixels apart, all on y=9.
            lbl1.Location = New System.Drawing.Point(33, 9)
            lbl2.Location = New System.Drawing.Point(59, 9)
            lbl3.Location = New System.Drawing.Point(85, 9)
            lbl4.Location = New System.Drawing.Point(110, 9)
            lbl5.Location = New System.Drawing.Point(135, 9)
            lbl6.Location = New System.Drawing.Point(160, 9)
            lbl7.Location = New System.Drawing.Point(185, 9)
            lbl8.Location = New System.Drawing.Point(209, 9)
            lbl9.Location = New System.Drawing.Point(235, 9)
            lbl10.Location = New System.Drawing.Point(261, 9)
            lbl11.Location = New System.Drawing.Point(281, 9)
            lbl12.Location = New System.Drawing.Point(307, 9)
            lbl13.Location = New System.Drawing.Point(338, 9)
            lbl14.Location = New System.Drawing.Point(355, 9)
            lbl15.Location = New System.Drawing.Point(386, 9)
            lbl16.Location = New System.Drawing.Point(413, 9)
            lbl17.Location = New System.Drawing.Point(437, 9)
            lbl18.Location = New System.Drawing.Point(458, 9)
            lbl19.Location = New System.Drawing.Point(487, 9)
            lbl20.Location = New System.Drawing.Point(511, 9)

            'hertz
            lbl125.Location = New System.Drawing.Point(30, 111)
            ' The frequency labels alternate between y=111 and y=129 from one slot to the next.
            ' This staggers neighbouring captions so that labels about 25 pixels apart do not
            ' overlap.
            lbl160.Location = New System.Drawing.Point(56, 129)
            lbl200.Location = New System.Drawing.Point(81, 111)
            lbl250.Location = New System.Drawing.Point(105, 129)
            lbl315.Location = New System.Drawing.Point(129, 111)
            lbl400.Location = New System.Drawing.Point(155, 129)
            lbl500.Location = New System.Drawing.Point(180, 111)
            lbl630.Location = New System.Drawing.Point(204, 129)
            lbl800.Location = New System.Drawing.Point(229, 111)
            lbl1k.Location = New System.Drawing.Point(255, 129)
            lbl1250.Location = New System.Drawing.Point(280, 111)
            lbl1600.Location = New System.Drawing.Point(306, 129)
            lbl2k.Location = New System.Drawing.Point(330, 111)
            lbl2500.Location = New System.Drawing.Point(357, 129)
            lbl3150.Location = New System.Drawing.Point(381, 111)
            lbl4k.Location = New System.Drawing.Point(405, 129)
            lbl5k.Location = New System.Drawing.Point(431, 111)
            lbl6300.Location = New System.Drawing.Point(455, 129)
            lbl8k.Location = New System.Drawing.Point(479, 111)
            lbl10k.Location = New System.Drawing.Point(504, 129)

        ElseIf boo100Hz = True Then
            ' True layout. lbl20 takes the first slot and lbl1 to lbl19 each move one slot right,
            ' so lbl19 ends at x=511, where lbl20 sat in the False layout.
            lbl20.Location = New System.Drawing.Point(36, 9)
            lbl1.Location = New System.Drawing.Point(62, 9)
            lbl2.Location = New System.Drawing.Point(85, 9)
            lbl3.Location = New System.Drawing.Point(110, 9)
            lbl4.Location = New System.Drawing.Point(135, 9)
            lbl5.Location = New System.Drawing.Point(160, 9)
            lbl6.Location = New System.Drawing.Point(185, 9)
            lbl7.Location = New System.Drawing.Point(209, 9)
            lbl8.Location = New System.Drawing.Point(235, 9)
            lbl9.Location = New System.Drawing.Point(261, 9)
            lbl10.Location = New System.Drawing.Point(287, 9)
            lbl11.Location = New System.Drawing.Point(307, 9)
            lbl12.Location = New System.Drawing.Point(331, 9)
            lbl13.Location = New System.Drawing.Point(363, 9)
            lbl14.Location = New System.Drawing.Point(382, 9)
            lbl15.Location = New System.Drawing.Point(410, 9)
            lbl16.Location = New System.Drawing.Point(437, 9)
            lbl17.Location = New System.Drawing.Point(463, 9)
            lbl18.Location = New System.Drawing.Point(483, 9)
            lbl19.Location = New System.Drawing.Point(511, 9)

            'hertz
            lbl10k.Location = New System.Drawing.Point(30, 111)
            lbl125.Location = New System.Drawing.Point(56, 129)
            lbl160.Location = New System.Drawing.Point(81, 111)
            lbl200.Location = New System.Drawing.Point(105, 129)
            lbl250.Location = New System.Drawing.Point(129, 111)
            lbl315.Location = New System.Drawing.Point(155, 129)
            lbl400.Location = New System.Drawing.Point(180, 111)
            lbl500.Location = New System.Drawing.Point(204, 129)
            lbl630.Location = New System.Drawing.Point(229, 111)
            lbl800.Location = New System.Drawing.Point(255, 129)
            lbl1k.Location = New System.Drawing.Point(280, 111)
            lbl1250.Location = New System.Drawing.Point(306, 129)
            lbl1600.Location = New System.Drawing.Point(330, 111)
            lbl2k.Location = New System.Drawing.Point(357, 129)
            lbl2500.Location = New System.Drawing.Point(381, 111)
            lbl3150.Location = New System.Drawing.Point(405, 129)
            lbl4k.Location = New System.Drawing.Point(431, 111)
            lbl5k.Location = New System.Drawing.Point(455, 129)
            lbl6300.Location = New System.Drawing.Point(479, 111)
            lbl8k.Location = New System.Drawing.Point(504, 129)

        End If
    End Sub
    ''' <summary>
    ''' Returns False unless a successful read sets it. That happens on a non-zero ErrorStatus, and
    ''' also on an exception, because the Catch swallows every error and the Boolean result keeps
    ''' its default.
    ''' </summary>
    Private Function UsesEmitters() As Boolean
        'same function exists in clsControlZones
        'tests to see if the DSP uses two emitters or a three and a sub set up.  Returns true if two emitters are present.
        'we do not want to try to set up a subwoofer and only for emitters.
        Try
            Dim swResp As ResponseMessage
            Dim swMan1 As New ManagerSlave(ManagerSM)
            Dim swMsg1 As New GetMessage()
            ' Only one variable is requested, so the loop below normally runs once. If it ran more
            ' than once, the last variable would decide the result.
            swMsg1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))
            swResp = swMan1.GetResponse(swMsg1, strIP)

            If swResp.ErrorStatus = 0 Then
                For Each v As Variable In swResp.Variables
                    Dim response1 As String
                    response1 = v.Value.ToString
                    ' Mid from position 2 drops the first character before searching for "1". For
                    ' example, a value of "01" becomes "1", which gives True, while "10" becomes
                    ' "0", which gives False.
                    response1 = Mid(response1, 2)
                    If InStr(response1, "1", vbTextCompare) > 0 Then
                        UsesEmitters = True
                    Else
                        UsesEmitters = False
                    End If
                Next
            End If

        Catch swErr As Exception

        End Try

    End Function
    ''' <summary>
    ''' Loads a fixed preset into entries 1 to 30 of maskingCurve and converts it with
    ''' maskingArrayToCurve. It then calls GetSoundmasking and RefreshGraph so the display reflects
    ''' the new curve. Outside demo mode, it sets booGenDirty and enables TimerGen1. In demo mode it
    ''' returns before either of those steps.
    ''' </summary>
    Public Sub btnAE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAE.Click
        'creates an equalizer curve to the amplifier
        maskingCurve(1) = CLng(5988180)
        maskingCurve(2) = CLng(1428465889)
        maskingCurve(3) = CLng(675880433)
        maskingCurve(4) = CLng(638072274)
        maskingCurve(5) = CLng(568682513)
        maskingCurve(6) = CLng(380075498)
        maskingCurve(7) = CLng(478486703)
        maskingCurve(8) = CLng(536870912)
        maskingCurve(9) = CLng(602379070)
        maskingCurve(10) = CLng(675880433)
        maskingCurve(11) = CLng(675880433)
        maskingCurve(12) = CLng(758350319)
        maskingCurve(13) = CLng(715928867)
        maskingCurve(14) = CLng(638072274)
        maskingCurve(15) = CLng(758350319)
        maskingCurve(16) = CLng(338742644)
        maskingCurve(17) = CLng(151310781)
        maskingCurve(18) = CLng(85088305)
        maskingCurve(19) = CLng(67588043)
        maskingCurve(20) = CLng(67588043)
        maskingCurve(21) = CLng(67588043)
        ' Entries 22 to 30 are identical in this preset and in Button5_Click. Only entries 1 to 21
        ' differ between the two curves, and entry 0 is never written by either.
        maskingCurve(22) = CLng(2108095109)
        maskingCurve(23) = CLng(2108095109)
        maskingCurve(24) = CLng(2147299667)
        maskingCurve(25) = CLng(2147299667)
        maskingCurve(26) = 1
        maskingCurve(27) = CLng(1)
        maskingCurve(28) = CLng(-2011337926)
        maskingCurve(29) = CLng(2142885720)
        maskingCurve(30) = CLng(0)

        maskingArrayToCurve()

        GetSoundmasking()
        RefreshGraph()
        If booDemoMode = True Then Return
        booGenDirty = True
        TimerGen1.Enabled = True
    End Sub
    ''' <summary>
    ''' Writes Glink to the same object that GetGenLinking reads. It does nothing in demo mode. A
    ''' non-zero ErrorStatus adds one to sysErrorCount. Exceptions from the send are not caught here
    ''' and reach the caller.
    ''' </summary>
    Private Sub SetGenLinking(ByVal Glink As Integer)
        If booDemoMode = True Then Return

        Dim responseObj As ResponseMessage
        Dim man1 As New ManagerSlave(ManagerSM)
        Dim msg = New SetMessage()
        ' Only this write sets a community string. The GetMessage reads in this class leave theirs
        ' as constructed.
        msg.Community = "Private"
        ' Glink is wrapped as an SNMP Integer, so the caller must pass the numeric linking value
        ' it wants stored.
        Dim mask As New Variable("1.3.6.1.4.1.2680.1.1.10.1.5.0", New SimpleType.Integer(Glink))
        msg.Variables.Add(mask)
        responseObj = man1.GetResponse(msg, strIP)
        If responseObj.ErrorStatus <> 0 Then sysErrorCount = sysErrorCount + 1
    End Sub
    ''' <summary>
    ''' Reads the linking flag that SetGenLinking writes and normalises it to 1 or 0. In demo mode,
    ''' Return Nothing yields 0 for an Integer. A non-zero ErrorStatus also leaves the result at 0.
    ''' </summary>
    Private Function GetGenLinking() As Integer

        If booDemoMode = True Then Return Nothing
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim response As ResponseMessage
            Dim man2 As New ManagerSlave(ManagerSM)
            Dim msgGet2 As New GetMessage()
            '1.3.6.1.4.1.2680.1.1.10.1.5.0
            msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.5.0"))
            response = man2.GetResponse(msgGet2, strIP)

            If response.ErrorStatus = 0 Then
                For Each v As Variable In response.Variables
                    Dim response1 As String
                    response1 = v.Value.ToString
                    ' CType throws on text that is not numeric. That case is handled by the Catch
                    ' below, which shows a message and counts the error.
                    GetGenLinking = CType(response1, Integer)
                    ' Any value other than exactly 1 collapses to 0. For example, a returned "2"
                    ' gives 0 and "1" gives 1.
                    If GetGenLinking <> 1 Then GetGenLinking = 0
                Next
            End If


        Catch ex As Exception
            MsgBox("Error in GetGenLinking. " & Err.Description)
            sysErrorCount = sysErrorCount + 1
        End Try


    End Function

    ''' <summary>
    ''' Loads a second preset into entries 1 to 30 and converts it with maskingArrayToCurve. Unlike
    ''' btnAE_Click, this handler does not call GetSoundmasking or RefreshGraph and does not touch
    ''' booGenDirty or TimerGen1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'creates an equalizer curve
        maskingCurve(1) = CInt(4239307)
        ' Every constant in this preset, including 2147299667, lies within the 32-bit Integer
        ' range, so these CInt calls do not overflow.
        maskingCurve(2) = CInt(1904889878)
        maskingCurve(3) = CInt(1201904259)
        maskingCurve(4) = CInt(954706488)
        maskingCurve(5) = CInt(638072274)
        maskingCurve(6) = CInt(536870912)
        maskingCurve(7) = CInt(451720577)
        maskingCurve(8) = CInt(402596388)
        maskingCurve(9) = CInt(402596388)
        maskingCurve(10) = CInt(402596388)
        maskingCurve(11) = CInt(358814408)
        maskingCurve(12) = CInt(380075498)
        maskingCurve(13) = CInt(402596388)
        maskingCurve(14) = CInt(402596388)
        maskingCurve(15) = CInt(380075498)
        maskingCurve(16) = CInt(358814408)
        maskingCurve(17) = CInt(338742644)
        maskingCurve(18) = CInt(301904700)
        maskingCurve(19) = CInt(239811427)
        maskingCurve(20) = CInt(201776170)
        maskingCurve(21) = CInt(113467078)
        maskingCurve(22) = CInt(2108095109)
        maskingCurve(23) = CInt(2108095109)
        maskingCurve(24) = CInt(2147299667)
        maskingCurve(25) = CInt(2147299667)
        maskingCurve(26) = 1
        maskingCurve(27) = CInt(1)
        maskingCurve(28) = CInt(-2011337926)
        maskingCurve(29) = CInt(2142885720)
        maskingCurve(30) = CInt(0)

        maskingArrayToCurve()

    End Sub

    Private Sub pbox_EQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbox_EQ.Click

    End Sub
    ''' <summary>
    ''' Fills the eight zone combos and their direction combos from one string value. The string is
    ''' parsed only when it has exactly the expected length. There is no Try here, so a failed
    ''' request reaches the caller.
    ''' </summary>
    Private Sub GetVirtualSpeakerZones()
        'read the zones, if they are not set up clear the combo boxes, else set the values in the combo boxes.
        Dim responseObj As ResponseMessage

        Dim man2 As New ManagerSlave(ManagerSM)
        Dim msgGet2 As New GetMessage()
        '1.3.6.1.2.1.1.6.0
        msgGet2.Variables.Add(New Variable("1.3.6.1.2.1.1.6.0"))
        responseObj = man2.GetResponse(msgGet2, strIP)

        If responseObj.ErrorStatus = 0 Then
            For Each v As Variable In responseObj.Variables
                Dim response1 As String
                response1 = v.Value.ToString
                ' A 34-character value is taken as 10 leading characters that are ignored,
                ' followed by eight 3-character groups. Each group holds a 2-character zone and a
                ' 1-character direction. For example, zone 1 is characters 11-12 with its
                ' direction at 13, and zone 8 is characters 32-33 with its direction at 34.
                If Len(response1) = 34 Then
                    cbVZ1.Text = Mid(response1, 11, 2)
                    cbVZ1_A.Text = Mid(response1, 13, 1)

                    cbVZ2.Text = Mid(response1, 14, 2)
                    cbVZ2_A.Text = Mid(response1, 16, 1)

                    cbVZ3.Text = Mid(response1, 17, 2)
                    cbVZ3_A.Text = Mid(response1, 19, 1)

                    cbVZ4.Text = Mid(response1, 20, 2)
                    cbVZ4_A.Text = Mid(response1, 22, 1)

                    cbVZ5.Text = Mid(response1, 23, 2)
                    cbVZ5_A.Text = Mid(response1, 25, 1)

                    cbVZ6.Text = Mid(response1, 26, 2)
                    cbVZ6_A.Text = Mid(response1, 28, 1)

                    cbVZ7.Text = Mid(response1, 29, 2)
                    cbVZ7_A.Text = Mid(response1, 31, 1)

                    cbVZ8.Text = Mid(response1, 32, 2)
                    cbVZ8_A.Text = Mid(response1, 34, 1)

                Else 'if not set then clear the text boxes
                    ' Any other length blanks every pair. Two spaces stand for a zone and one
                    ' space for a direction, which matches the field widths used when parsing.
                    cbVZ1.Text = "  " : cbVZ1_A.Text = " "
                    cbVZ2.Text = "  " : cbVZ2_A.Text = " "
                    cbVZ3.Text = "  " : cbVZ3_A.Text = " "
                    cbVZ4.Text = "  " : cbVZ4_A.Text = " "
                    cbVZ5.Text = "  " : cbVZ5_A.Text = " "
                    cbVZ6.Text = "  " : cbVZ6_A.Text = " "
                    cbVZ7.Text = "  " : cbVZ7_A.Text = " "
                    cbVZ8.Text = "  " : cbVZ8_A.Text = " "
                End If
            Next v
        End If

    End Sub
    ''' <summary>
    ''' In sync mode only the first zone row stays editable, and its caption reads "1-8". Zones 2 to
    ''' 8, their direction combos and their labels are disabled but keep their current text.
    ''' Unchecking re-enables them and restores the caption "1".
    ''' </summary>
    Private Sub chkVZSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVZSync.Click
        If chkVZSync.Checked = True Then
            lblSpkr1.Text = "1-8"

            cbVZ2.Enabled = False
            cbVZ3.Enabled = False
            cbVZ4.Enabled = False
            cbVZ5.Enabled = False
            cbVZ6.Enabled = False
            cbVZ7.Enabled = False
            cbVZ8.Enabled = False

            cbVZ2_A.Enabled = False
            cbVZ3_A.Enabled = False
            cbVZ4_A.Enabled = False
            cbVZ5_A.Enabled = False
            cbVZ6_A.Enabled = False
            cbVZ7_A.Enabled = False
            cbVZ8_A.Enabled = False

            Label19.Enabled = False
            Label20.Enabled = False
            Label21.Enabled = False
            Label22.Enabled = False
            Label23.Enabled = False
            Label24.Enabled = False
            Label25.Enabled = False

        Else

            lblSpkr1.Text = "1"

            cbVZ2.Enabled = True
            cbVZ3.Enabled = True
            cbVZ4.Enabled = True
            cbVZ5.Enabled = True
            cbVZ6.Enabled = True
            cbVZ7.Enabled = True
            cbVZ8.Enabled = True

            cbVZ2_A.Enabled = True
            cbVZ3_A.Enabled = True
            cbVZ4_A.Enabled = True
            cbVZ5_A.Enabled = True
            cbVZ6_A.Enabled = True
            cbVZ7_A.Enabled = True
            cbVZ8_A.Enabled = True

            Label19.Enabled = True
            Label19.Enabled = True
            Label20.Enabled = True
            Label21.Enabled = True
            Label22.Enabled = True
            Label23.Enabled = True
            Label24.Enabled = True
            Label25.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Clicking any zone or direction combo enables btnSaveVzones. Text changes made in code, such
    ''' as the direction blanking below, do not fire Click, so they do not enable saving by
    ''' themselves.
    ''' </summary>
    Private Sub cbVZ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ1.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ1_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ1_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ2.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Blank or whitespace-only zone text resets the paired direction to a single space, the same
    ''' placeholder GetVirtualSpeakerZones writes for an unset zone.
    ''' </summary>
    Private Sub cbVZ2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ2.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ2.Text)) = 0 Then cbVZ2_A.Text = " "
    End Sub
    Private Sub cbVZ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ3.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 3: an emptied zone clears its direction to one space.
    ''' </summary>
    Private Sub cbVZ3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ3.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ3.Text)) = 0 Then cbVZ3_A.Text = " "
    End Sub
    Private Sub cbVZ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ4.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 4.
    ''' </summary>
    Private Sub cbVZ4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ4.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ4.Text)) = 0 Then cbVZ4_A.Text = " "
    End Sub
    Private Sub cbVZ5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ5.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 5.
    ''' </summary>
    Private Sub cbVZ5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ5.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ5.Text)) = 0 Then cbVZ5_A.Text = " "
    End Sub
    Private Sub cbVZ6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ6.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 6.
    ''' </summary>
    Private Sub cbVZ6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ6.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ6.Text)) = 0 Then cbVZ6_A.Text = " "
    End Sub
    Private Sub cbVZ7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ7.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 7.
    ''' </summary>
    Private Sub cbVZ7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ7.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ7.Text)) = 0 Then cbVZ7_A.Text = " "
    End Sub
    Private Sub cbVZ8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ8.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for zone 8.
    ''' </summary>
    Private Sub cbVZ8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ8.TextChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ8.Text)) = 0 Then cbVZ8_A.Text = " "
    End Sub


    ''' <summary>
    ''' Direction combos enable saving the same way the zone combos do.
    ''' </summary>
    Private Sub cbVZ2_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ2_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ3_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ3_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ4_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ4_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ5_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ5_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ6_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ6_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ7_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ7_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    Private Sub cbVZ8_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ8_A.Click

        btnSaveVzones.Enabled = True
    End Sub
    ''' <summary>
    ''' The flag is set before SetVirtualSpeakerZones runs, so that method already sees
    ''' booVirtualZonesAdded as True. The button is not disabled again here.
    ''' </summary>
    Private Sub btnSaveVzones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveVzones.Click
        booVirtualZonesAdded = True
        SetVirtualSpeakerZones()
    End Sub

End Class
