' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmMaskingEQ
    Sub AlignSliders() : End Sub
    Sub ButtonClear() : End Sub
    Sub GetSoundmasking() : End Sub
    Sub IncrementDown() : End Sub
    Sub IncrementUp() : End Sub
    Sub ResetDefaultColor() : End Sub
    Sub SetHighlight() : End Sub
    Sub SetSoundmasking() : End Sub
    Sub maskingArrayToCurve() : End Sub
End Class
