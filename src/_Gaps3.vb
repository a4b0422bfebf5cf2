' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmMain
    Public Function GetCurrentTimedProfile() As String
        Return ""
    End Function
    Public Sub Get_IO_Levels(ip As String) : End Sub
    Public Sub LoadProfileSchedulesToArray() : End Sub
    Public Sub LoadSchedulesToArray() : End Sub
    Public Sub LoadSoftstartToArray() : End Sub
    Public Sub RefreshDisplay() : End Sub
    Public Sub RefreshNetwork() : End Sub
    Public Sub btnRefreshNetwork_Click(sender As Object, e As EventArgs) : End Sub
End Class
