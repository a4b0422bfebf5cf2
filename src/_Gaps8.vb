' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmOutput
    Enum DemoDevices
        eDS3002
    End Enum
    Sub SetOutputs() : End Sub
    Sub SetOutputs8000v1() : End Sub
    Sub SetOutputs8000v2() : End Sub
    Sub TimerBlues_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerCappuccino_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerCountry_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerDemoMaskingA_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerDemoMaskingB_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerRock_Tick(sender As Object, e As EventArgs) : End Sub
    Function ValToPos(x) As Integer
        Return 0
    End Function
End Class
