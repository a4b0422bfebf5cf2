' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmMain
    Public Sub BigDeviceListToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub InputManagerToolStripMenuItem1_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub LockNavigation() : End Sub
    Public Function MeterVal(x) As Integer
        Return 0
    End Function
    Public Sub NewEQToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub OutputManagerToolStripMenuItem2_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub SetupMeters() : End Sub
    Public Sub UnLockNavigation() : End Sub
    Public Sub btnConnect_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnDown_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnUp_Click(sender As Object, e As EventArgs) : End Sub
End Class
