' Reads thirteen output levels for the speaker channel picked in cmbOutCh from a device over SNMP
' and moves the form's sliders and text boxes to match. The selected channel decides which
' thirteen OIDs go into one Get request, which is sent through a ManagerSlave built on Manager1 to
' the address in strIP. The answers are copied, in request order, into a level array. Entries 1 to
' 8 then drive the SliderNet controls, entries 9 to 12 drive the mask sliders, and entry 13 drives
' the analog output slider. Any SNMP error status or thrown exception ends in a message box, not
' an exception to the caller.
Imports Dart.Snmp

Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the output page from the device for the channel currently shown in cmbOutCh. Each
    ''' slider's text is computed from the slider's new position, not from the raw value. The text
    ''' therefore shows what the position converter produced.
    ''' </summary>
    Private Sub GetOutputs8000v1()
        ' The array has indices 0 to 13. Responses fill indices 1 to 13 and index 0 is never used,
        ' so the slider code below can use the same 1-based numbers as the controls.
        Dim outputLevels(13) As Integer
        Dim intCounter As Integer

        Try
            ' The slave is built on the form's Manager1 for this one request and is not kept after
            ' the method returns.
            Dim m_agent As New ManagerSlave(Manager1)
            ' The order in which variables are added is the order the loop below reads them back,
            ' so that order ties each OID to a slider.
            Dim GetMsg As New GetMessage

            ' If the text matches none of the eight names, no variables are added and the Get goes
            ' out with an empty list. Any level that comes back missing stays 0 in the array.
            If cmbOutCh.Text = "Speaker 1" Then
                ' Speaker n asks for twelve consecutive OID indices starting at 869 + 13*(n-1),
                ' then one index from a separate run at 974 + n. For example, Speaker 3 starts at
                ' 869 + 26 = 895, runs through 906, and ends with 977. The twelve values land in
                ' entries 1 to 12.
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.869"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.870"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.871"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.872"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.873"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.874"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.875"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.876"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.877"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.878"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.879"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.880"))
                ' The final variable for each speaker lands in outputLevels(13), which feeds the
                ' analog output slider. Every branch must add it last.
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975"))
            ElseIf cmbOutCh.Text = "Speaker 2" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.882"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.883"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.884"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.885"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.886"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.887"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.888"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.889"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.890"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.891"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.892"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.893"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976"))
            ElseIf cmbOutCh.Text = "Speaker 3" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.895"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.896"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.897"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.898"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.899"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.900"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.901"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.902"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.903"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.904"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.905"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.906"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977"))
            ElseIf cmbOutCh.Text = "Speaker 4" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.908"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.909"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.910"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.911"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.912"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.913"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.914"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.915"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.916"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.917"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.918"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.919"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978"))
            ElseIf cmbOutCh.Text = "Speaker 5" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.921"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.922"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.923"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.924"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.925"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.926"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.927"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.928"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.929"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.930"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.931"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.932"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979"))
            ElseIf cmbOutCh.Text = "Speaker 6" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.934"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.935"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.936"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.937"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.938"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.939"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.940"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.941"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.942"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.943"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.944"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.945"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980"))
            ElseIf cmbOutCh.Text = "Speaker 7" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.947"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.948"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.949"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.950"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.951"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.952"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.953"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.954"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.955"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.956"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.957"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.958"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981"))
            ElseIf cmbOutCh.Text = "Speaker 8" Then
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.960"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.961"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.962"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.963"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.964"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.965"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.966"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.967"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.968"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.969"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.970"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.971"))
                GetMsg.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982"))
            End If

            ' strIP is a form-level field, so its value must be set before this runs. A failure
            ' inside GetResponse is handled by the Catch below.
            Dim m_response As ResponseMessage = m_agent.GetResponse(GetMsg, strIP)

            ' Only a NoError response touches the controls. Any other status leaves every slider
            ' and text box as it was.
            If m_response.ErrorStatus = Dart.Snmp.ErrorStatus.NoError Then
                intCounter = 0
                ' Variables are read in the order of the response list. The first one goes to
                ' index 1, so a reply with more than 13 variables would raise an out-of-range
                ' error at index 14. That error goes to the Catch before any control has moved.
                For Each var As Variable In m_response.Variables
                    Dim strTemp As String = var.Value.ToString
                    ' Val reads only the leading numeric part of the text, so text that does not
                    ' start with a number gives 0. The Double is then converted implicitly to
                    ' Integer with banker's rounding. For example, "12.5" stores 12 and "13.5"
                    ' stores 14.
                    outputLevels(intCounter + 1) = Val(var.Value.ToString)
                    intCounter += 1
                Next

                ' The position has to be set before Pos2dB reads Location.Y on the next line.
                ' Reading first would show the old position's dB value.
                SliderNet1.Location = New Point(SliderNet1.Location.X, ValToPos(outputLevels(1)))
                txt1.Text = Pos2dB(SliderNet1.Location.Y)
                SliderNet2.Location = New Point(SliderNet2.Location.X, ValToPos(outputLevels(2)))
                txt2.Text = Pos2dB(SliderNet2.Location.Y)
                SliderNet3.Location = New Point(SliderNet3.Location.X, ValToPos(outputLevels(3)))
                txt3.Text = Pos2dB(SliderNet3.Location.Y)
                SliderNet4.Location = New Point(SliderNet4.Location.X, ValToPos(outputLevels(4)))
                txt4.Text = Pos2dB(SliderNet4.Location.Y)
                SliderNet5.Location = New Point(SliderNet5.Location.X, ValToPos(outputLevels(5)))
                txt5.Text = Pos2dB(SliderNet5.Location.Y)
                SliderNet6.Location = New Point(SliderNet6.Location.X, ValToPos(outputLevels(6)))
                txt6.Text = Pos2dB(SliderNet6.Location.Y)
                SliderNet7.Location = New Point(SliderNet7.Location.X, ValToPos(outputLevels(7)))
                txt7.Text = Pos2dB(SliderNet7.Location.Y)
                SliderNet8.Location = New Point(SliderNet8.Location.X, ValToPos(outputLevels(8)))
                txt8.Text = Pos2dB(SliderNet8.Location.Y)

                ' Entries 9 to 12 come from the ninth to twelfth OIDs of the chosen branch. They
                ' use the same ValToPos and Pos2dB pair as the eight SliderNet controls.
                SliderMaskA.Location = New Point(SliderMaskA.Location.X, ValToPos(outputLevels(9)))
                txtm1.Text = Pos2dB(SliderMaskA.Location.Y)
                SliderMaskB.Location = New Point(SliderMaskB.Location.X, ValToPos(outputLevels(10)))
                txtm2.Text = Pos2dB(SliderMaskB.Location.Y)
                SliderMaskC.Location = New Point(SliderMaskC.Location.X, ValToPos(outputLevels(11)))
                txtm3.Text = Pos2dB(SliderMaskC.Location.Y)
                SliderMaskD.Location = New Point(SliderMaskD.Location.X, ValToPos(outputLevels(12)))
                txtm4.Text = Pos2dB(SliderMaskD.Location.Y)

                ' Unlike the other entries, the thirteenth value is also shown as a raw number,
                ' converted implicitly from Integer to text.
                txtOutLevel.Text = outputLevels(13)
                ' The analog output slider uses its own converter pair, OutPutValToPos and
                ' PosTodB, instead of ValToPos and Pos2dB. Changing the scale of the other sliders
                ' does not affect this one.
                SliderAnalOut.Location = New Point(SliderAnalOut.Location.X, OutPutValToPos(outputLevels(13)))
                lblAnLevel.Text = PosTodB(SliderAnalOut.Location.Y)

            Else
                ' The message names the method and the SNMP error status. The controls keep their
                ' earlier values.
                MsgBox("There was an error in GetOutputs8000v1: " & m_response.ErrorStatus.ToString)
            End If

        Catch ex As Exception
            ' Every exception ends here, whether it comes from the network call, the array index
            ' or a conversion, and the message does not include its details. A failure after the
            ' slider updates start leaves the controls already set at their new positions.
            MsgBox("There was an error in Catch GetOutputs8000v1")
        End Try

    End Sub

End Class
