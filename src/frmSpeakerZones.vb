''' <summary>
''' Lets the user pick a zone number and letter for the controller group chosen in
''' frmMain.ComboBox1, and keeps the choice in shared Module1 fields. OK sets both fields, closes
''' the form, calls frmMain.AddControlGoupToLoudspeakerZone, then resets the combo and refreshes the
''' network. Cancel empties LSzone2Assign before making the same call.
''' </summary>
Public Class frmSpeakerZones
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Module1.LSzone2Assign = ""
        Me.Close()
        frmMain.AddControlGoupToLoudspeakerZone()
    End Sub


    Private Sub frmSpeakerZones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the combo text from character 15 on, dropping its first 14 characters.
        lblControlGroup.Text = Mid(frmMain.ComboBox1.Text, 15)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' One pair, e.g. 05 and B give 05B.
        Module1.LSzone2Assign = cbVZ1.Text + cbVZ1_A.Text
        ' Eight copies of number plus letter, e.g. 05 and B give 05B05B05B05B05B05B05B05B, 24
        ' characters.
        Module1.LSzone2AssignString = cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text + cbVZ1.Text + cbVZ1_A.Text
        Me.Close()
        frmMain.AddControlGoupToLoudspeakerZone()
        ' Reset only after the assignment call has run with the combo's group.
        frmMain.ComboBox1.Text = "All Controllers"
        ' Calls the refresh handler directly, passing on this click's sender and arguments.
        frmMain.btnRefreshNetwork_Click(sender, e)
        frmMain.btnRefreshNetwork_Click(sender, e)

    End Sub
End Class
