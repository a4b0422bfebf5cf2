''' <summary>
''' Start-up screen shown while the first network search runs; the search writes the address it
''' is trying into txtStartInfo.
''' </summary>
Public Class frmSplash
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtStartInfo As System.Windows.Forms.Label

    Public Sub New()
        txtStartInfo = New System.Windows.Forms.Label()
        txtStartInfo.Dock = DockStyle.Fill
        txtStartInfo.TextAlign = ContentAlignment.MiddleCenter
        txtStartInfo.Text = "Starting..."
        Controls.Add(txtStartInfo)
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 120)
        ShowInTaskbar = False
    End Sub
End Class
