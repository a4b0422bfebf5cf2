' Stand-in for mciSendString of winmm.dll (the Windows multimedia command string interface), which
' can't be had here. frmOutput's demo mode opens, plays, restarts and sets the volume of its sound
' clips through it; this one plays nothing and answers every command with 0, MCI's "no error".
Public Module Winmm

    Public Function mciSendString(ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer
        Return 0
    End Function

End Module
