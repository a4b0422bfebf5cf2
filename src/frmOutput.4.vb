Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the eleven levels of the speaker chosen in cmbOutCh in one SNMP get. It then moves the
    ''' ten level sliders and the output slider to match and shows each level.
    ''' </summary>
    Private Sub GetOutPuts8000v2()
        Dim intC As Integer
        Dim intTmpVal(13) As Integer
        Dim GotResponse As Dart.Snmp.ResponseMessage
        Try

            Dim snmp As New Dart.Snmp.ManagerSlave(Manager1)
            Dim message As New Dart.Snmp.GetMessage()
            ' The combo text picks the block. If it matches none of these strings, no variable is
            ' added and the request is still sent. If the device then answers with no variables
            ' and no error, every slider is placed at ValToPos(0).
            If Me.cmbOutCh.Text = "Speaker 1" Then
                ' Each speaker block adds eleven variables in the same order. A speaker's ten
                ' input arcs run in sequence, and each block starts 11 after the previous one. The
                ' output arc is 865 plus the speaker number minus one. For Speaker 3 that gives
                ' 775 + 2 * 11 = 797 through 806, and 867.
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.775")) 'input level m1  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.776")) 'input level m2  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.777")) 'input level 1  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.778")) 'input level 2  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.779")) 'input level 3  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.780")) 'input level 4  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.781")) 'input level 5  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.782")) 'input level 6  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.783")) 'input level 7  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.784")) 'input level 8  spkr 1
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865")) 'out level 1  spkr 1
            ElseIf Me.cmbOutCh.Text = "Speaker 2" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.786")) 'input level m1  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.787")) 'input level m2  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.788")) 'input level 1  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.789")) 'input level 2  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.790")) 'input level 3  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.791")) 'input level 4  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.792")) 'input level 5  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.793")) 'input level 6  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.794")) 'input level 7  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.795")) 'input level 8  spkr 2
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866")) 'out level 1  spkr 2
            ElseIf Me.cmbOutCh.Text = "Speaker 3" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.797")) 'input level m1  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.798")) 'input level m2  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.799")) 'input level 1  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.800")) 'input level 2  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.801")) 'input level 3  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.802")) 'input level 4  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.803")) 'input level 5  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.804")) 'input level 6  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.805")) 'input level 7  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.806")) 'input level 8  spkr 3
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867")) 'out level 1  spkr 3
            ElseIf Me.cmbOutCh.Text = "Speaker 4" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.808")) 'input level m1  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.809")) 'input level m2  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.810")) 'input level 1  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.811")) 'input level 2  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.812")) 'input level 3  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.813")) 'input level 4  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.814")) 'input level 5  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.815")) 'input level 6  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.816")) 'input level 7  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.817")) 'input level 8  spkr 4
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868")) 'out level 1  spkr 4
            ElseIf Me.cmbOutCh.Text = "Speaker 5" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.819")) 'input level m1  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.820")) 'input level m2  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.821")) 'input level 1  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.822")) 'input level 2  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.823")) 'input level 3  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.824")) 'input level 4  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.825")) 'input level 5  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.826")) 'input level 6  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.827")) 'input level 7  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.828")) 'input level 8  spkr 5
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869")) 'out level 1  spkr 5
            ElseIf Me.cmbOutCh.Text = "Speaker 6" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.830")) 'input level m1  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.831")) 'input level m2  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.832")) 'input level 1  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.833")) 'input level 2  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.834")) 'input level 3  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.835")) 'input level 4  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.836")) 'input level 5  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.837")) 'input level 6  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.838")) 'input level 7  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.839")) 'input level 8  spkr 6
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870")) 'out level 1  spkr 6
            ElseIf Me.cmbOutCh.Text = "Speaker 7" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.841")) 'input level m1  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.842")) 'input level m2  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.843")) 'input level 1  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.844")) 'input level 2  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.845")) 'input level 3  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.846")) 'input level 4  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.847")) 'input level 5  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.848")) 'input level 6  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.849")) 'input level 7  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.850")) 'input level 8  spkr 7
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871")) 'out level 1  spkr 7
            ElseIf Me.cmbOutCh.Text = "Speaker 8" Then
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.852")) 'input level m1  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.853")) 'input level m2  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.854")) 'input level 1  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.855")) 'input level 2  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.856")) 'input level 3  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.857")) 'input level 4  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.858")) 'input level 5  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.859")) 'input level 6  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.860")) 'input level 7  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.861")) 'input level 8  spkr 8
                message.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872")) 'out level 1  spkr 8
            End If
            ' The code goes on only after GetResponse returns, so the form waits on the device.
            ' The target is the address held in Module1.strIP.
            GotResponse = snmp.GetResponse(message, Module1.strIP)
            ' Not applies after the comparison, so this branch runs only when ErrorStatus equals
            ' noError.
            If Not GotResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.noError Then
                intC = 0
                ' Values are stored in response order starting at index 1, so index 0 is never
                ' filled. The nth variable added above feeds intTmpVal(n), so reordering the Add
                ' lines moves values onto other sliders. A response with more than 13 variables
                ' would run past the array and end in the Catch.
                For Each vb As Dart.Snmp.Variable In GotResponse.Variables
                    Dim vbs As String = vb.Value.ToString
                    ' Val reads only the number at the start of the text and gives 0 when the text
                    ' does not begin with one. The Double is then rounded into the Integer slot,
                    ' with halves going to the even neighbour, so 6.5 becomes 6 and 7.5 becomes 8.
                    intTmpVal(intC + 1) = Val(vb.Value.ToString)
                    intC = intC + 1
                Next
                ' Only Y changes; X is kept, so the slider moves vertically along its track.
                SliderNet1.Location = New Point(SliderNet1.Location.X, ValToPos(intTmpVal(3)))
                ' The dB text is derived from the slider's Y after the move, not from the device
                ' value, so it shows whatever position ValToPos produced. Each Location must be
                ' set before its text line reads it.
                txt1.Text = Pos2dB(SliderNet1.Location.Y)
                SliderNet2.Location = New Point(SliderNet2.Location.X, ValToPos(intTmpVal(4)))
                txt2.Text = Pos2dB(SliderNet2.Location.Y)
                SliderNet3.Location = New Point(SliderNet3.Location.X, ValToPos(intTmpVal(5)))
                txt3.Text = Pos2dB(SliderNet3.Location.Y)
                SliderNet4.Location = New Point(SliderNet4.Location.X, ValToPos(intTmpVal(6)))
                txt4.Text = Pos2dB(SliderNet4.Location.Y)
                SliderNet5.Location = New Point(SliderNet5.Location.X, ValToPos(intTmpVal(7)))
                txt5.Text = Pos2dB(SliderNet5.Location.Y)
                SliderNet6.Location = New Point(SliderNet6.Location.X, ValToPos(intTmpVal(8)))
                txt6.Text = Pos2dB(SliderNet6.Location.Y)
                SliderNet7.Location = New Point(SliderNet7.Location.X, ValToPos(intTmpVal(9)))
                txt7.Text = Pos2dB(SliderNet7.Location.Y)
                SliderNet8.Location = New Point(SliderNet8.Location.X, ValToPos(intTmpVal(10)))
                txt8.Text = Pos2dB(SliderNet8.Location.Y)
                SliderMaskA.Location = New Point(SliderMaskA.Location.X, ValToPos(intTmpVal(1)))
                txtm1.Text = Pos2dB(SliderMaskA.Location.Y)
                SliderMaskB.Location = New Point(SliderMaskB.Location.X, ValToPos(intTmpVal(2)))
                txtm2.Text = Pos2dB(SliderMaskB.Location.Y)
                'analog output
                Me.txtOutLevel.Text = intTmpVal(11)
                Me.SliderAnalOut.Location = New Point(Me.SliderAnalOut.Location.X, OutPutValToPos(intTmpVal(11)))
                ' Reads the Y set on the line above, so these two lines must stay in this order.
                Me.lblAnLevel.Text = PosTodB(SliderAnalOut.Location.Y)
            Else
                ' On an error status nothing on the form is changed and only the status name is
                ' shown.
                MsgBox("There was an error in GetOutputs8000v2: " + GotResponse.ErrorStatus.ToString)
            End If
        Catch ex As Exception
            ' Any exception from building, sending or applying ends here with a fixed text and the
            ' exception detail is dropped. Sliders already moved before the throw keep their new
            ' positions, so the form can show a mix of new and old levels.
            MsgBox("There was an error in Catch GetOutputs8000v2")

        End Try

    End Sub
End Class
