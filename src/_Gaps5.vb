' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmMain
    Public Sub MaskingArrayToValues(a, b) : End Sub
    Public Sub MuteMasking() : End Sub
    Public Sub MuteSoundMaskingToolStripMenuItem1_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub ReleaseMute() : End Sub
    Public Sub ReleaseMuteCommandToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub SetBundles(a) : End Sub
    Public Sub SetClean(a) : End Sub
    Public Sub SetCurveByZone(sender, e, a, b) : End Sub
    Public Sub SetDirty(a) : End Sub
    Public Sub SetGenLink(a, b) : End Sub
    Public Sub SetInputFiltersPerZone(sender, e, a, b) : End Sub
    Public Sub SetOutputMixerForActiveEmitters(sender, e, a, b) : End Sub
    Public Sub SetPoeLimitersPerZone(sender, e, a, b) : End Sub
    Public Sub btnDone_Click(sender As Object, e As EventArgs) : End Sub
End Class
