' Tracks user edits to eight rows of paired combo boxes on the output form: a main box cbVZn and
' its partner cbVZn_A. Clicking any box in either column enables btnSaveVzones, so saving is
' offered only after the user has clicked a box. For rows 2 through 8, blanking the main box
' overwrites its partner with a single space. The handlers share no state beyond the controls
' themselves and need no particular call order.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save button is enabled only on Click, not on text change, so typing into a box without
    ''' clicking it does not enable saving through these handlers.
    ''' </summary>
    Private Sub cbVZ1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ1.Click
        btnSaveVzones.Enabled = True
    End Sub

    ''' <summary>
    ''' The partner column follows the same rule, and no handler here ever disables the button
    ''' again.
    ''' </summary>
    Private Sub cbVZ1_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ1_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ2.Click
        btnSaveVzones.Enabled = True
    End Sub

    ''' <summary>
    ''' This also fires when code sets cbVZ2.Text, not just when the user edits it.
    ''' </summary>
    Private Sub cbVZ2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ2.TextChanged
        ' Trim makes whitespace-only text count as empty, e.g. "   " trims to "" of length 0 and
        ' triggers the reset.
        If Len(Trim(cbVZ2.Text)) = 0 Then
            ' The partner gets one space rather than an empty string, which the same Len(Trim())
            ' test would itself treat as empty.
            cbVZ2_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ3.Click
        btnSaveVzones.Enabled = True
    End Sub

    ''' <summary>
    ''' This is the same reset as cbVZ2_TextChanged, repeated for each of rows 3 to 8, so changing
    ''' the rule means editing every copy.
    ''' </summary>
    Private Sub cbVZ3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ3.TextChanged
        If Len(Trim(cbVZ3.Text)) = 0 Then
            cbVZ3_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ4.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ4.TextChanged
        If Len(Trim(cbVZ4.Text)) = 0 Then
            cbVZ4_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ5.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ5.TextChanged
        If Len(Trim(cbVZ5.Text)) = 0 Then
            cbVZ5_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ6.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ6.TextChanged
        If Len(Trim(cbVZ6.Text)) = 0 Then
            cbVZ6_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ7.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ7.TextChanged
        If Len(Trim(cbVZ7.Text)) = 0 Then
            cbVZ7_A.Text = " "
        End If
    End Sub

    Private Sub cbVZ8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ8.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ8.TextChanged
        If Len(Trim(cbVZ8.Text)) = 0 Then
            cbVZ8_A.Text = " "
        End If
    End Sub

    ''' <summary>
    ''' Partner clicks for rows 2 to 8 mirror cbVZ1_A_Click.
    ''' </summary>
    Private Sub cbVZ2_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ2_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ3_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ3_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ4_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ4_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ5_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ5_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ6_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ6_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ7_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ7_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ8_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ8_A.Click
        btnSaveVzones.Enabled = True
    End Sub

    Private Sub cbVZ1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVZ1.SelectedIndexChanged

    End Sub
End Class
