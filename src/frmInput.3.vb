' The form is set up for the connected device and can hide its equalizer and level controls.
' HideEq hides the equalizer band shapes, band labels and EQ text boxes, and the group level
' shapes and labels. It then shows a fixed note in txtNoEq and makes TextBox8 visible. SetupInput
' reads the shared DeviceMode and booDemoMode values and sets the caption, the cmbInputNo choices,
' the channel buttons and which tab control is visible. Its version checks run after the family
' checks, so they override the tab visibility chosen earlier. booInDirty is cleared at both the
' start and the end of SetupInput, so the form opens unmodified.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only visibility and txtNoEq's text change here, so calling it again has the same result.
    ''' </summary>
    Public Sub HideEq()

        LineShape1.Visible = False
        LineShape2.Visible = False
        LineShape3.Visible = False
        LineShape4.Visible = False
        LineShape5.Visible = False
        LineShape6.Visible = False
        LineShape7.Visible = False
        LineShape8.Visible = False

        RectangleShape2.Visible = False
        RectangleShape3.Visible = False
        RectangleShape4.Visible = False
        RectangleShape5.Visible = False
        RectangleShape6.Visible = False
        RectangleShape7.Visible = False
        RectangleShape8.Visible = False

        lbl125.Visible = False
        lbl250.Visible = False
        lbl500.Visible = False
        lbl1k.Visible = False
        lbl2k.Visible = False
        lbl4k.Visible = False
        lbl8k.Visible = False

        txtEQ1S.Visible = False
        txtEQ2S.Visible = False
        txtEQ3S.Visible = False
        txtEQ4S.Visible = False
        txtEQ5S.Visible = False
        txtEQ6S.Visible = False

        txtEQ8S.Visible = False

        txt4EQ1.Visible = False
        txt4EQ2.Visible = False
        txt4EQ3.Visible = False
        txt4EQ4.Visible = False
        txt4EQ5.Visible = False
        txt4EQ6.Visible = False
        txt4EQ7.Visible = False
        txt4EQ8.Visible = False

        ' group level controls
        Button2S.Visible = False
        lblPlus12_2.Visible = False
        lblplus10_2.Visible = False
        lblZero_2.Visible = False
        lblMinus10_2.Visible = False
        lblMinus18_2.Visible = False

        LineShape11.Visible = False
        LineShape12.Visible = False
        LineShape13.Visible = False

        LineShape21.Visible = False
        LineShape22.Visible = False
        LineShape23.Visible = False
        LineShape24.Visible = False
        LineShape25.Visible = False

        Rec1.Visible = False
        Rec2.Visible = False
        Rec3.Visible = False
        Rec4.Visible = False
        Rec5.Visible = False
        Rec6.Visible = False
        Rec7.Visible = False
        Rec8.Visible = False

        Label21.Visible = False
        Label22.Visible = False
        Label23.Visible = False
        Label24.Visible = False
        Label25.Visible = False
        Label26.Visible = False
        Label27.Visible = False
        Label28.Visible = False
        Label29.Visible = False
        Label30.Visible = False
        Label31.Visible = False
        Label32.Visible = False
        Label33.Visible = False

        ' The text is assigned before the box is made visible, so the note appears already filled
        ' in.
        txtNoEq.Text = " Level controls for channels 7 and 8 are linked for A / B soundmasking broadcasts or stereo music broadcasts. Channels 7 and 8 are influenced by timer schedules."

        txtNoEq.Visible = True
        TextBox8.Visible = True

    End Sub

    Public Sub SetupInput()

        If booDemoMode = True Then
            Me.Text = "Inputs -DEMO MODE"
        Else
            Me.Text = "Inputs"
        End If

        ' The list is cleared before any branch runs because the DS8000 branch adds items without
        ' clearing, and repeated calls would otherwise duplicate entries.
        cmbInputNo.Items.Clear()

        ' The network input button starts disabled, and only an exact "DS3002 v2" or "DS3008 v2"
        ' match enables it again.
        btnNetworkIN.Enabled = False

        booInDirty = False

        ' Mid(DeviceMode, 1, 6) takes the first six characters, so "DS3002 v2" falls into the
        ' "DS3002" family. A mode with none of the three prefixes leaves the list empty and
        ' visibility unchanged.
        If Mid(DeviceMode, 1, 6) = "DS3002" Then
            TabControl1.Visible = True
            TabControl2.Visible = False
            TabControl4.Visible = False
            cmbInputNo.Items.Clear()
            cmbInputNo.Items.Add("Input 1")
            cmbInputNo.Items.Add("Input 2")
            cmbInputNo.Text = "Input 1"

            btnNetworkIN.Visible = True
            btnAnalogIN.Visible = True

            ' Only two inputs are listed for this family, so channel buttons 3 to 8 are disabled.
            btn3.Enabled = False
            btn4.Enabled = False
            btn5.Enabled = False
            btn6.Enabled = False
            btn7.Enabled = False
            btn8.Enabled = False

            If DeviceMode = "DS3002 v2" Then btnNetworkIN.Enabled = True

        ElseIf Mid(DeviceMode, 1, 6) = "DS3008" Then

            TabControl1.Visible = True
            TabControl1.Enabled = True
            TabControl2.Visible = False
            TabControl4.Visible = False

            If DeviceMode = "DS3008 v2" Then btnNetworkIN.Enabled = True

            cmbInputNo.Items.Clear()
            cmbInputNo.Items.Add("Input 1")
            cmbInputNo.Items.Add("Input 2")
            cmbInputNo.Items.Add("Input 3")
            cmbInputNo.Items.Add("Input 4")
            cmbInputNo.Items.Add("Input 5")
            cmbInputNo.Items.Add("Input 6")
            cmbInputNo.Items.Add("Input 7")
            cmbInputNo.Items.Add("Input 8")
            cmbInputNo.Text = "Input 1"

            btnNetworkIN.Visible = True
            btnAnalogIN.Visible = True

            btn3.Enabled = True
            btn4.Enabled = True
            btn5.Enabled = True
            btn6.Enabled = True
            btn7.Enabled = True
            btn8.Enabled = True

        ElseIf Mid(DeviceMode, 1, 6) = "DS8000" Then
            ' This branch leaves TabControl2 and TabControl4 untouched, and the version checks
            ' further down set them.
            btnNetworkIN.Visible = False
            btnAnalogIN.Visible = False
            TabControl1.Visible = False

            cmbInputNo.Items.Add("Network 1")
            cmbInputNo.Items.Add("Network 2")
            cmbInputNo.Items.Add("Network 3")
            cmbInputNo.Items.Add("Network 4")
            cmbInputNo.Items.Add("Network 5")
            cmbInputNo.Items.Add("Network 6")

            ' For example, "DS8000 v1" lists Network 1 to 8 plus "Network 7 & 8" (9 items), while
            ' "DS8000 v3" lists Network 1 to 6 plus the combined entry (7 items).
            If DeviceMode = "DS8000 v1" Or DeviceMode = "DS8000 v2" Then
                cmbInputNo.Items.Add("Network 7")
                cmbInputNo.Items.Add("Network 8")
            End If
            cmbInputNo.Items.Add("Network 7 & 8")

            cmbInputNo.Text = "Network 1"

            btn3.Enabled = True
            btn4.Enabled = True
            btn5.Enabled = True
            btn6.Enabled = True
            btn7.Enabled = True
            btn8.Enabled = True

        End If

        ' v1 hides the eighth band's rectangle, line, label and text box, while v2 and v3 show
        ' them. Both cases show TabControl2 instead of TabControl1.
        If DeviceMode = "DS8000 v1" Then
            RectangleShape8.Visible = False
            LineShape7.Visible = False
            lbl8k.Visible = False
            txtEQ8S.Visible = False
            TabControl1.Visible = False
            TabControl2.Visible = True
            TabControl4.Visible = False

        ElseIf DeviceMode = "DS8000 v2" Or DeviceMode = "DS8000 v3" Then
            RectangleShape8.Visible = True
            LineShape7.Visible = True
            lbl8k.Visible = True
            txtEQ8S.Visible = True
            TabControl1.Visible = False
            TabControl2.Visible = True
            TabControl4.Visible = False
        End If

        ' The slider alignment runs only for the DS3002 and DS3008 families.
        If Mid(DeviceMode, 1, 6) = "DS3002" Or Mid(DeviceMode, 1, 6) = "DS3008" Then
            AlignSliders3008()
        End If

        cmbInputNo.Focus()
        ' The flag is cleared again after all the list and text changes above, so setup never
        ' leaves the form marked as modified.
        booInDirty = False

    End Sub

End Class
