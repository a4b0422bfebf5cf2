''' <summary>
''' Lists the virtual zone names in a list view, refilling it each time the form is activated, and
''' hides the form instead of closing it when the user closes it.
''' </summary>
Public Class frmLongZoneNames
	Private Sub frmLongZoneNames_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Dim counter As Integer
		Dim itmX As ListViewItem
		Debug.WriteLine(Module1.VirtualZoneQty)
		' Clearing first keeps repeated activations from adding duplicates.
		ListViewLSZones.Items.Clear()
		' Indexes run from 1, so entry 0 of VirtualZoneNames is never shown.
		For counter = 1 To VirtualZoneQty
			itmX = New ListViewItem(Module1.VirtualZoneNames(counter), 0)
			ListViewLSZones.Items.AddRange(New ListViewItem() {itmX})
		Next
	End Sub

	Private Sub frmLongZoneNames_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' Other close reasons, such as application shutdown, still close the form.
		If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
		e.Cancel = True
		Me.Hide()
	End Sub

	Private Sub frmLongZoneNames_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub
End Class
