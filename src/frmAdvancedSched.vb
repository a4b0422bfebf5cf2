''' <summary>
''' Advanced masking schedules: seven schedules of seven weekdays each, two rows a day, kept in
''' UserMaskingSchedules.dat as lines of "schedule,name,weekday,stop,start,level,duration,flag"
''' (the format of frmNetSetup.RebuildAdvancedMaskingSchedules).
''' </summary>
Public Class frmAdvancedSched
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgvSchedules As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Private ReadOnly strFile As String = Application.StartupPath & "\UserMaskingSchedules.dat"

    Public Sub New()
        dgvSchedules = New System.Windows.Forms.DataGridView()
        btnSave = New System.Windows.Forms.Button()
        btnClose = New System.Windows.Forms.Button()
        dgvSchedules.Location = New Point(8, 8)
        dgvSchedules.Size = New Size(620, 400)
        dgvSchedules.AllowUserToAddRows = False
        dgvSchedules.AllowUserToDeleteRows = False
        For Each strColumn As String In New String() {"Schedule", "Name", "Weekday", "Stop", "Start", "Level", "Duration", "Flag"}
            dgvSchedules.Columns.Add(strColumn, strColumn)
        Next
        For Each column As Integer In New Integer() {0, 1, 2, 7}
            dgvSchedules.Columns(column).ReadOnly = True
        Next
        btnSave.Text = "Save"
        btnSave.Location = New Point(472, 416)
        btnClose.Text = "Close"
        btnClose.Location = New Point(552, 416)
        Controls.AddRange(New Control() {dgvSchedules, btnSave, btnClose})
        ClientSize = New Size(636, 448)
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Text = "Advanced Masking Schedules"
    End Sub

    ''' <summary>Each time the form is shown it loads the file again.</summary>
    Private Sub frmAdvancedSched_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If Not My.Computer.FileSystem.FileExists(strFile) Then frmNetSetup.RebuildAdvancedMaskingSchedules()
        dgvSchedules.Rows.Clear()
        For Each strLine As String In IO.File.ReadAllLines(strFile)
            dgvSchedules.Rows.Add(strLine.Split(","c))
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Deleting first makes the append-mode writer start an empty file, as the other schedule
        ' files are written.
        Kill(strFile)
        Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strFile, True)
        For Each row As DataGridViewRow In dgvSchedules.Rows
            objWriter.WriteLine(String.Join(",", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value))))
        Next
        objWriter.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub frmAdvancedSched_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' Closing only hides the form, keeping the instance that frmNetSetup shows again.
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
