Imports Dart.Snmp
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' demoCurrentDevice numbers: no demo device is a DS3002 (1 is the DS3008, 2 to 8 are DS8000
    ''' v3 units), so eDS3002 (0) is none of them and every demo device loads its demo levels in
    ''' cmbOutCh_SelectedIndexChanged.
    ''' </summary>
    Enum DemoDevices
        eDS3002
    End Enum

    ''' <summary>
    ''' Inverse of Pos2ValOut: a device value to a slider position from 38 (0 dB) to 90 (off), from
    ''' the table the masking window holds for its level slider.
    ''' </summary>
    Private Function ValToPos(ByVal ltmpvalue As Long) As Integer
        Return frmMaskingEQ.ValToPos(ltmpvalue)
    End Function

    ''' <summary>
    ''' The slider for a control code: 1-8 SliderNet1-8, 9-12 SliderMaskA-D, 13 SliderAnalOut, 14
    ''' SliderNetOut. iHighlighted and dragging hold these codes.
    ''' </summary>
    Private Function Slider(ByVal iCode As Integer) As RectangleShape
        Select Case iCode
            Case 1 : Return SliderNet1
            Case 2 : Return SliderNet2
            Case 3 : Return SliderNet3
            Case 4 : Return SliderNet4
            Case 5 : Return SliderNet5
            Case 6 : Return SliderNet6
            Case 7 : Return SliderNet7
            Case 8 : Return SliderNet8
            Case 9 : Return SliderMaskA
            Case 10 : Return SliderMaskB
            Case 11 : Return SliderMaskC
            Case 12 : Return SliderMaskD
            Case 13 : Return SliderAnalOut
            Case Else : Return SliderNetOut
        End Select
    End Function

    ''' <summary>
    ''' Writes the levels GetOutputs8000v1 reads: codes 1-12 from 869 + 13 × (speaker − 1), the
    ''' output level (code 13) at 974 + speaker.
    ''' </summary>
    Sub SetOutputs8000v1()
        Dim strOID(14) As String
        Dim n, i As Integer
        For n = 1 To 8
            If cmbOutCh.Text = "Speaker " & n Then
                For i = 1 To 12
                    strOID(i) = "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2." & (869 + 13 * (n - 1) + i - 1)
                Next
                strOID(13) = "1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2." & (974 + n)
            End If
        Next
        SendOutputs(strOID, "SetOutputs8000v1")
    End Sub

    ''' <summary>
    ''' Writes the levels GetOutPuts8000v2 reads from 775 + 11 × (speaker − 1): masks A-B (codes
    ''' 9-10) first, then inputs 1-8 (codes 1-8); the output level (code 13) at 864 + speaker.
    ''' </summary>
    Sub SetOutputs8000v2()
        Dim strOID(14) As String
        Dim n, i As Integer
        For n = 1 To 8
            If cmbOutCh.Text = "Speaker " & n Then
                For i = 1 To 10
                    strOID(i) = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2." & (775 + 11 * (n - 1) + (i + 1) Mod 10)
                Next
                strOID(13) = "1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2." & (864 + n)
            End If
        Next
        SendOutputs(strOID, "SetOutputs8000v2")
    End Sub

    ''' <summary>
    ''' Writes the levels GetOutputs reads on the DS3002/DS3008: codes 1-12 from 935 (v1) or 941
    ''' (v2) + 12 × (output − 1), the output level (code 13) at 1032 (v1) or 1062 (v2) + output,
    ''' and on v2 the network level (code 14) at 1038 + output.
    ''' </summary>
    Sub SetOutputs()
        Dim strOID(14) As String
        Dim n, i As Integer
        For n = 1 To 8
            If cmbOutCh.Text = "Output " & n Then
                If DeviceMode = "DS3008 v1" Or DeviceMode = "DS3002 v1" Then
                    For i = 1 To 12
                        strOID(i) = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2." & (935 + 12 * (n - 1) + i - 1)
                    Next
                    strOID(13) = "1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2." & (1032 + n)
                ElseIf DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                    For i = 1 To 12
                        strOID(i) = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2." & (941 + 12 * (n - 1) + i - 1)
                    Next
                    strOID(13) = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2." & (1062 + n)
                    strOID(14) = "1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2." & (1038 + n)
                End If
            End If
        Next
        SendOutputs(strOID, "SetOutputs")
    End Sub

    ''' <summary>
    ''' Sends the level of each control code that has an OID, as SetOutputs8000v3 does: linked,
    ''' only the highlighted control to every unit in frmMain.ListBox_IP; mirrored, all of them to
    ''' every unit; otherwise all of them to strIP. Each failure adds one to sysErrorCount.
    ''' </summary>
    Private Sub SendOutputs(ByVal strOID() As String, ByVal strOp As String)
        Dim o(14) As Integer
        Dim strUnits() As String
        Dim i As Integer
        Dim m As ManagerSlave
        Dim s As SetMessage
        Dim resp As ResponseMessage

        If booDemoMode Then Exit Sub

        For i = 1 To 12
            If strOID(i) <> "" Then o(i) = CInt(Pos2ValOut(Slider(i).Location.Y))
        Next
        o(13) = CInt(Val(txtOutLevel.Text))
        o(14) = CInt(Val(txtOutNetworkLevel.Text))

        If frmMain.chkLinkZone.Checked Or frmMain.chkMirror.Checked Then
            ReDim strUnits(frmMain.ListBox_IP.Items.Count - 1)
            For i = 0 To frmMain.ListBox_IP.Items.Count - 1
                strUnits(i) = CStr(frmMain.ListBox_IP.Items(i))
            Next
        Else
            strUnits = New String() {strIP}
        End If

        For Each strUnit As String In strUnits
            Try
                m = New ManagerSlave(Manager1)
                s = New SetMessage
                s.Community = "Private"
                For i = 1 To 14
                    If strOID(i) <> "" And (i = iHighlighted Or Not frmMain.chkLinkZone.Checked) Then
                        s.Variables.Add(New Variable(strOID(i), New SimpleType.[Integer](o(i))))
                    End If
                Next
                resp = m.GetResponse(s, strUnit)
                If resp.ErrorStatus = 0 Then
                    frmMain.SetDirty(strUnit)
                Else
                    MsgBox("There was an error with the " & strOp & " operation: " & resp.ErrorStatus.ToString)
                    sysErrorCount += 1
                End If
            Catch ex As Exception
                sysErrorCount += 1
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Starts a drag: the pressed slider becomes dragging and iHighlighted, and the press point is
    ''' kept in container coordinates for ShapeContainer1_MouseMove.
    ''' </summary>
    Private Sub Slider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SliderNet1.MouseDown, SliderNet2.MouseDown, SliderNet3.MouseDown, SliderNet4.MouseDown, SliderNet5.MouseDown, SliderNet6.MouseDown, SliderNet7.MouseDown, SliderNet8.MouseDown, SliderMaskA.MouseDown, SliderMaskB.MouseDown, SliderMaskC.MouseDown, SliderMaskD.MouseDown, SliderAnalOut.MouseDown, SliderNetOut.MouseDown
        Dim i As Integer
        For i = 1 To 14
            If Slider(i) Is sender Then dragging = i
        Next
        HighlightSlider(dragging)
        oldShapePosition = Slider(dragging).Location
        mouseDownX = e.X + oldShapePosition.X
        mouseDownY = e.Y + oldShapePosition.Y
    End Sub

    Private Sub ShapeContainer1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseMove
        If dragging >= 1 And dragging <= 14 Then
            MoveSlider(dragging, oldShapePosition.Y + e.Y - mouseDownY)
        End If
    End Sub

    Private Sub ShapeContainer1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShapeContainer1.MouseUp
        dragging = 0
    End Sub

    ''' <summary>
    ''' Puts a slider at Y, held to its travel (38-90 for the mixer sliders, 32-106 for the output
    ''' levels), shows its level and marks the outputs changed so TimerOut1 sends them.
    ''' </summary>
    Private Sub MoveSlider(ByVal iCode As Integer, ByVal iY As Integer)
        Dim iTop As Integer = 38
        Dim iBottom As Integer = 90
        If iCode >= 13 Then
            iTop = 32
            iBottom = 106
        End If
        If iY < iTop Then iY = iTop
        If iY > iBottom Then iY = iBottom
        Slider(iCode).Location = New Point(Slider(iCode).Location.X, iY)

        Select Case iCode
            Case 1 : txt1.Text = Pos2dB(iY)
            Case 2 : txt2.Text = Pos2dB(iY)
            Case 3 : txt3.Text = Pos2dB(iY)
            Case 4 : txt4.Text = Pos2dB(iY)
            Case 5 : txt5.Text = Pos2dB(iY)
            Case 6 : txt6.Text = Pos2dB(iY)
            Case 7 : txt7.Text = Pos2dB(iY)
            Case 8 : txt8.Text = Pos2dB(iY)
            Case 9 : txtm1.Text = Pos2dB(iY)
            Case 10 : txtm2.Text = Pos2dB(iY)
            Case 11 : txtm3.Text = Pos2dB(iY)
            Case 12 : txtm4.Text = Pos2dB(iY)
            Case 13 : OutMain_Convert()
            Case 14 : OutNetwork_Convert()
        End Select
        ' The two output conversions above mark the change themselves.
        If iCode <= 12 And booDemoMode = False Then
            booOutDirty = True
            TimerOut1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Gives every slider its normal colours and the one for iCode the highlight colours.
    ''' </summary>
    Private Sub HighlightSlider(ByVal iCode As Integer)
        Dim i As Integer
        For i = 1 To 14
            If i <= 8 Then
                Slider(i).FillColor = fillclr
            ElseIf i <= 12 Then
                Slider(i).FillColor = Color.SpringGreen
            Else
                Slider(i).FillColor = Color.DarkGray
            End If
            Slider(i).FillGradientColor = Color.Black
        Next
        iHighlighted = iCode
        If iCode >= 13 Then
            Slider(iCode).FillColor = hlightClrM
            Slider(iCode).FillGradientColor = fillGradM
        ElseIf iCode >= 1 Then
            Slider(iCode).FillColor = hlightClr
            Slider(iCode).FillGradientColor = fillGrad
        End If
    End Sub

    ''' <summary>
    ''' select (left/right) moves the highlight to the previous/next visible slider; lower/raise
    ''' move the highlighted slider one step. The step repeats on TimerButtons while the button is
    ''' held.
    ''' </summary>
    Private Sub Buttons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseDown, btnSelectRight.MouseDown, Button1.MouseDown, Button3.MouseDown
        If sender Is btnSelectLeft Then
            iTimerButtonID = 1
        ElseIf sender Is btnSelectRight Then
            iTimerButtonID = 2
        ElseIf sender Is Button1 Then
            iTimerButtonID = 3
        Else
            iTimerButtonID = 4
        End If
        TimerButtons_Tick(sender, e)
        TimerButtons.Enabled = True
    End Sub

    Private Sub Buttons_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSelectLeft.MouseUp, btnSelectRight.MouseUp, Button1.MouseUp, Button3.MouseUp
        iTimerButtonID = 0
        TimerButtons.Enabled = False
    End Sub

    Private Sub TimerButtons_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButtons.Tick
        Dim i As Integer = iHighlighted
        Dim iTries As Integer
        If iTimerButtonID = 1 Or iTimerButtonID = 2 Then
            ' Steps through 1 to 14 with wrap-around, passing over hidden sliders.
            For iTries = 1 To 14
                If iTimerButtonID = 1 Then i = i - 1 Else i = i + 1
                If i < 1 Then i = 14
                If i > 14 Then i = 1
                If Slider(i).Visible Then Exit For
            Next
            HighlightSlider(i)
        ElseIf iTimerButtonID = 3 And iHighlighted >= 1 And iHighlighted <= 14 Then
            MoveSlider(iHighlighted, Slider(iHighlighted).Location.Y + 1)
        ElseIf iTimerButtonID = 4 And iHighlighted >= 1 And iHighlighted <= 14 Then
            MoveSlider(iHighlighted, Slider(iHighlighted).Location.Y - 1)
        End If
    End Sub

End Class
