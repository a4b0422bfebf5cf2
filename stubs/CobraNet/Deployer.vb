' Stand-in for the CobraNet device tool (CobraNet.PACNFirm), which can't be had here. The real tool
' makes a device store its settings in its own memory; this one reports a save that completes.
Namespace CobraNet.PACNFirm

    ''' <summary>A save in progress: percent done, and done = 1 saved, 2 save error, 3 cancelled.</summary>
    Public Class Job
        Public percent As Integer
        Public done As Integer
    End Class

    Public Class Deployer
        ''' <summary>Starts saving the running settings of the device at ip into its memory.</summary>
        Public Function save_dsp_args(ByVal ip As String) As Job
            Dim job As New Job()
            Dim worker As New System.Threading.Thread(
                Sub()
                    For step_ As Integer = 1 To 10
                        System.Threading.Thread.Sleep(20)
                        job.percent = step_ * 10
                    Next
                    job.done = 1
                End Sub)
            worker.IsBackground = True
            worker.Start()
            Return job
        End Function
    End Class

End Namespace
