' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmInput
    Sub AlignSliders3008() : End Sub
    Sub Button2S_Click(sender As Object, e As EventArgs) : End Sub
    Sub Button2_Click(sender As Object, e As EventArgs) : End Sub
    Sub IncrementUp() : End Sub
    Sub ResetDefaultColor() : End Sub
    Sub SetInputLevels() : End Sub
    Sub SetInputs8000v1() : End Sub
    Sub SetInputs8000v2() : End Sub
    Sub SetInputs8000v3() : End Sub
    Sub btnClear() : End Sub
    Function cnvEQSlider(y) As String
        Return ""
    End Function
End Class
Partial Public Class frmPoElimiter
    Function SoftKneeVal2Pos(x) As Integer
        Return 0
    End Function
End Class
