Imports Dart.Snmp

Partial Public Class frmMain
    Inherits Form


    ''' <summary>
    ''' Writes the prepared newOutPutValues table to the device at tmpIP as a series of SNMP Set
    ''' batches, with addresses and batch layout chosen by tmpDeviceMode. Batches go out in order
    ''' and the first failed batch ends the method, so a failure can leave earlier batches applied
    ''' and later ones unsent. newOutPutValues is read from index 1 upward and index 0 is never
    ''' read. The highest index read depends on the mode: 110 for the DS3008/DS3002 v1 and DS8000 v1
    ''' layouts, 112 for the DS3008/DS3002 v2 layout, 88 for DS8000 v2 and 104 for DS8000 v3.
    ''' </summary>
    Private Sub OutputArrayToValues(ByVal tmpIP As String, ByVal tmpDeviceMode As String)

        '***********************************************
        '* Description: This subroutine will output the 
        '*          array to the setting values
        '*
        '***********************************************
        Dim SNMPreply As ResponseMessage
        ' Most branches reassign this one variable to a new ManagerSlave before each batch, so no
        ' batch sees a manager used by an earlier one. The DS8000 v2 branch declares its own
        ' managers instead.
        Dim ManagerSub As ManagerSlave

        ' DS8000 v4 leaves before the Try: nothing is sent, no message is shown and
        ' booFileLoadError keeps whatever value it had.
        If tmpDeviceMode = "DS8000 v4" Then
            Return
        End If

        ' Any exception raised inside the branches lands in the Catch below. That includes an
        ' index past the end of newOutPutValues and any exception from building or sending a
        ' message. Batches already answered before the exception stay applied.
        Try

            ' Both mode strings share one address table and one layout, because the DS3002 v1 is
            ' driven through the same addresses as a DS3008 v1. A mode string that matches none of
            ' the branches falls through every ElseIf, sends nothing and reports nothing.
            If tmpDeviceMode = "DS3008 v1" Or tmpDeviceMode = "DS3002 v1" Then

                '************************************************************************************
                '*
                '*   Output array to one DS3008v1 or thru one DS3002v1
                '*
                '************************************************************************************

                'Values should be set to the equipment only after the last array 
                'value is changed. This is
                'to avoid toggling the relays on and off repeatedly as 
                'the array values are cycled through.
                'The relays currently respond to the setting values and 
                'not to the shadow arrays.

                'Change the last array into setting values

                'DS3008v1 or DS3002v1

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 1 of 4 for this layout carries newOutPutValues(1) through (26), 26
                ' bindings in one Set message. Across the four batches the layout covers 104
                ' values: 1–26, 29–54, 57–82 and 85–110.
                Dim SetRequest1 As SetMessage = New SetMessage
                ' Each batch is a new SetMessage, so the community has to be set again on every
                ' one of them.
                SetRequest1.Community = "Private"
                ' Within this layout most positions map to a running series of final arcs, 935
                ' through 1030, which gives 96 values. The other 8 values, at positions 9 and 22
                ' of each batch, map to a second series, 1033 through 1040.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.935", New SimpleType.Integer(newOutPutValues(1))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.936", New SimpleType.Integer(newOutPutValues(2))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.937", New SimpleType.Integer(newOutPutValues(3))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.938", New SimpleType.Integer(newOutPutValues(4))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.939", New SimpleType.Integer(newOutPutValues(5))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.940", New SimpleType.Integer(newOutPutValues(6))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.941", New SimpleType.Integer(newOutPutValues(7))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.942", New SimpleType.Integer(newOutPutValues(8))))
                ' Position 9 of the batch goes to the second series (arc 1033). The running series
                ' carries on from 943 on the next line.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1033", New SimpleType.Integer(newOutPutValues(9))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.943", New SimpleType.Integer(newOutPutValues(10))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.944", New SimpleType.Integer(newOutPutValues(11))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.945", New SimpleType.Integer(newOutPutValues(12))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.946", New SimpleType.Integer(newOutPutValues(13))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.947", New SimpleType.Integer(newOutPutValues(14))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.948", New SimpleType.Integer(newOutPutValues(15))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.949", New SimpleType.Integer(newOutPutValues(16))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.950", New SimpleType.Integer(newOutPutValues(17))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.951", New SimpleType.Integer(newOutPutValues(18))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.952", New SimpleType.Integer(newOutPutValues(19))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.953", New SimpleType.Integer(newOutPutValues(20))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.954", New SimpleType.Integer(newOutPutValues(21))))
                ' Position 22 of the batch goes to the second series (arc 1034). The running
                ' series resumes at 955 on the next line.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1034", New SimpleType.Integer(newOutPutValues(22))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.955", New SimpleType.Integer(newOutPutValues(23))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.956", New SimpleType.Integer(newOutPutValues(24))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.957", New SimpleType.Integer(newOutPutValues(25))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.958", New SimpleType.Integer(newOutPutValues(26))))

                ' The whole batch goes to tmpIP as one request. Under SNMP Set semantics the agent
                ' applies every binding in the PDU or none of them, so an error status refers to
                ' this batch as a whole.
                SNMPreply = ManagerSub.GetResponse(SetRequest1, tmpIP)
                ' Any status other than NoError stops the whole output here. Batches 2–4 are not
                ' sent, and whatever an earlier call wrote stays on the device.
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' The number in the text identifies the failing batch. In this layout 1–4 are
                    ' the DS3008/DS3002 v1 batches, so the operator can tell how far the write
                    ' got.
                    MsgBox("Error in output file to values 1" & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    ' booFileLoadError tells the caller that the table did not reach the device.
                    ' It is set only on a returned error status and is not cleared anywhere in
                    ' this method.
                    booFileLoadError = True
                    ' Returning here leaves the device holding batch 1's earlier-sent values from
                    ' any previous successful call. Only this batch and the later ones are
                    ' missing.
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 2 of 4 starts at index 29, so newOutPutValues(27) and (28) are not read in
                ' this layout. The batch covers indices 29–54, 26 bindings.
                Dim SetRequest2 As SetMessage = New SetMessage
                SetRequest2.Community = "Private"
                ' The running series picks up at 959, right after batch 1 ended at 958.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.959", New SimpleType.Integer(newOutPutValues(29))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.960", New SimpleType.Integer(newOutPutValues(30))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.961", New SimpleType.Integer(newOutPutValues(31))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.962", New SimpleType.Integer(newOutPutValues(32))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.963", New SimpleType.Integer(newOutPutValues(33))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.964", New SimpleType.Integer(newOutPutValues(34))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.965", New SimpleType.Integer(newOutPutValues(35))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.966", New SimpleType.Integer(newOutPutValues(36))))
                ' Position 9 of batch 2 (index 37) maps to arc 1035 in the second series.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1035", New SimpleType.Integer(newOutPutValues(37))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.967", New SimpleType.Integer(newOutPutValues(38))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.968", New SimpleType.Integer(newOutPutValues(39))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.969", New SimpleType.Integer(newOutPutValues(40))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.970", New SimpleType.Integer(newOutPutValues(41))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.971", New SimpleType.Integer(newOutPutValues(42))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.972", New SimpleType.Integer(newOutPutValues(43))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.973", New SimpleType.Integer(newOutPutValues(44))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.974", New SimpleType.Integer(newOutPutValues(45))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.975", New SimpleType.Integer(newOutPutValues(46))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.976", New SimpleType.Integer(newOutPutValues(47))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.977", New SimpleType.Integer(newOutPutValues(48))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.978", New SimpleType.Integer(newOutPutValues(49))))
                ' Position 22 of batch 2 (index 50) maps to arc 1036 in the second series.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1036", New SimpleType.Integer(newOutPutValues(50))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.979", New SimpleType.Integer(newOutPutValues(51))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.980", New SimpleType.Integer(newOutPutValues(52))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.981", New SimpleType.Integer(newOutPutValues(53))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.982", New SimpleType.Integer(newOutPutValues(54))))


                ' Sent only after batch 1 came back with NoError.
                SNMPreply = ManagerSub.GetResponse(SetRequest2, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Failure of batch 2 leaves batch 1 applied on the device and batches 3 and 4
                    ' unsent.
                    MsgBox("Error in output file to values 2 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 3 of 4 starts at index 57, so indices 55 and 56 are not read. It covers
                ' 57–82, 26 bindings, with the running series continuing from 983.
                Dim SetRequest3 As SetMessage = New SetMessage
                SetRequest3.Community = "Private"
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.983", New SimpleType.Integer(newOutPutValues(57))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.984", New SimpleType.Integer(newOutPutValues(58))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.985", New SimpleType.Integer(newOutPutValues(59))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.986", New SimpleType.Integer(newOutPutValues(60))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.987", New SimpleType.Integer(newOutPutValues(61))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.988", New SimpleType.Integer(newOutPutValues(62))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.989", New SimpleType.Integer(newOutPutValues(63))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.990", New SimpleType.Integer(newOutPutValues(64))))
                ' Position 9 of batch 3 (index 65) maps to arc 1037.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1037", New SimpleType.Integer(newOutPutValues(65))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.991", New SimpleType.Integer(newOutPutValues(66))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.992", New SimpleType.Integer(newOutPutValues(67))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.993", New SimpleType.Integer(newOutPutValues(68))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.994", New SimpleType.Integer(newOutPutValues(69))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.995", New SimpleType.Integer(newOutPutValues(70))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.996", New SimpleType.Integer(newOutPutValues(71))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.997", New SimpleType.Integer(newOutPutValues(72))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.998", New SimpleType.Integer(newOutPutValues(73))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.999", New SimpleType.Integer(newOutPutValues(74))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1000", New SimpleType.Integer(newOutPutValues(75))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1001", New SimpleType.Integer(newOutPutValues(76))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1002", New SimpleType.Integer(newOutPutValues(77))))
                ' Position 22 of batch 3 (index 78) maps to arc 1038.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1038", New SimpleType.Integer(newOutPutValues(78))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1003", New SimpleType.Integer(newOutPutValues(79))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1004", New SimpleType.Integer(newOutPutValues(80))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1005", New SimpleType.Integer(newOutPutValues(81))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1006", New SimpleType.Integer(newOutPutValues(82))))
                ' Reached only when batches 1 and 2 both returned NoError.
                SNMPreply = ManagerSub.GetResponse(SetRequest3, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Failure here leaves batches 1 and 2 applied.
                    MsgBox("Error in output file to values 3" & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 4 of 4 starts at index 85, so indices 83 and 84 are not read. It covers
                ' 85–110, 26 bindings, with the running series continuing from 1007 and ending at
                ' 1030.
                Dim SetRequest4 As SetMessage = New SetMessage
                SetRequest4.Community = "Private"
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1007", New SimpleType.Integer(newOutPutValues(85))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1008", New SimpleType.Integer(newOutPutValues(86))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1009", New SimpleType.Integer(newOutPutValues(87))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1010", New SimpleType.Integer(newOutPutValues(88))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1011", New SimpleType.Integer(newOutPutValues(89))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1012", New SimpleType.Integer(newOutPutValues(90))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1013", New SimpleType.Integer(newOutPutValues(91))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1014", New SimpleType.Integer(newOutPutValues(92))))
                ' Position 9 of batch 4 (index 93) maps to arc 1039.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1039", New SimpleType.Integer(newOutPutValues(93))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1015", New SimpleType.Integer(newOutPutValues(94))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1016", New SimpleType.Integer(newOutPutValues(95))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1017", New SimpleType.Integer(newOutPutValues(96))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1018", New SimpleType.Integer(newOutPutValues(97))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1019", New SimpleType.Integer(newOutPutValues(98))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1020", New SimpleType.Integer(newOutPutValues(99))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1021", New SimpleType.Integer(newOutPutValues(100))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1022", New SimpleType.Integer(newOutPutValues(101))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1023", New SimpleType.Integer(newOutPutValues(102))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1024", New SimpleType.Integer(newOutPutValues(103))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1025", New SimpleType.Integer(newOutPutValues(104))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1026", New SimpleType.Integer(newOutPutValues(105))))
                ' Position 22 of batch 4 (index 106) maps to arc 1040, the last arc of the second
                ' series.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1040", New SimpleType.Integer(newOutPutValues(106))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1027", New SimpleType.Integer(newOutPutValues(107))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1028", New SimpleType.Integer(newOutPutValues(108))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1029", New SimpleType.Integer(newOutPutValues(109))))
                ' Index 110 is the highest index read by this layout, so newOutPutValues must
                ' reach at least 110. A shorter array throws on the Add that reads past its end,
                ' and that exception is handled in the Catch.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1030", New SimpleType.Integer(newOutPutValues(110))))
                ' The final batch for this layout. Success here completes the write with all 104
                ' values sent.
                SNMPreply = ManagerSub.GetResponse(SetRequest4, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Failure of the last batch leaves batches 1–3 applied.
                    MsgBox("Error in output file to values 4 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

            ElseIf tmpDeviceMode = "DS3008 v2" Or tmpDeviceMode = "DS3002 v2" Then
                '************************************************************************************
                '*
                '*   Output array to one DS3008v2 or thru one DS3002v2
                '*
                '************************************************************************************

                'Values should be set to the equipment only after the last array 
                'value is changed. This is
                'to avoid toggling the relays on and off repeatedly as 
                'the array values are cycled through.
                'The relays currently respond to the setting values and 
                'not to the shadow arrays.

                'Change the last array into setting values

                'DS3008v2 or DS3002v2

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' This layout uses a different address prefix from v1 and has no gaps between
                ' batches. Four batches of 28 cover indices 1–112 contiguously, and batch 1 covers
                ' 1–28.
                Dim SetRequest1 As SetMessage = New SetMessage
                ' Set again because each batch is its own SetMessage.
                SetRequest1.Community = "Private"
                ' The running series for this layout covers final arcs 941 through 1036, which
                ' gives 96 values. Two more series of 8 each take the remaining positions:
                ' 1063–1070 at positions 9 and 23 of each batch, and 1039–1046 at positions 14 and
                ' 28.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.941", New SimpleType.Integer(newOutPutValues(1))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.942", New SimpleType.Integer(newOutPutValues(2))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.943", New SimpleType.Integer(newOutPutValues(3))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.944", New SimpleType.Integer(newOutPutValues(4))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.945", New SimpleType.Integer(newOutPutValues(5))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.946", New SimpleType.Integer(newOutPutValues(6))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.947", New SimpleType.Integer(newOutPutValues(7))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.948", New SimpleType.Integer(newOutPutValues(8))))
                ' Position 9 (index 9) maps to arc 1063. The running series continues at 949 on
                ' the next line.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1063", New SimpleType.Integer(newOutPutValues(9))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.949", New SimpleType.Integer(newOutPutValues(10))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.950", New SimpleType.Integer(newOutPutValues(11))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.951", New SimpleType.Integer(newOutPutValues(12))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.952", New SimpleType.Integer(newOutPutValues(13))))
                ' Position 14 (index 14) maps to arc 1039, the start of the third series.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1039", New SimpleType.Integer(newOutPutValues(14))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.953", New SimpleType.Integer(newOutPutValues(15))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.954", New SimpleType.Integer(newOutPutValues(16))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.955", New SimpleType.Integer(newOutPutValues(17))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.956", New SimpleType.Integer(newOutPutValues(18))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.957", New SimpleType.Integer(newOutPutValues(19))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.958", New SimpleType.Integer(newOutPutValues(20))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.959", New SimpleType.Integer(newOutPutValues(21))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.960", New SimpleType.Integer(newOutPutValues(22))))
                ' Position 23 (index 23) maps to arc 1064.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1064", New SimpleType.Integer(newOutPutValues(23))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.961", New SimpleType.Integer(newOutPutValues(24))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.962", New SimpleType.Integer(newOutPutValues(25))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.963", New SimpleType.Integer(newOutPutValues(26))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.964", New SimpleType.Integer(newOutPutValues(27))))
                ' Position 28, the last of the batch (index 28), maps to arc 1040.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1040", New SimpleType.Integer(newOutPutValues(28))))

                ' Per SNMP Set semantics the 28 bindings are applied together or not at all.
                SNMPreply = ManagerSub.GetResponse(SetRequest1, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Message numbers 5–8 identify the DS3008/DS3002 v2 batches.
                    MsgBox("Error in output file to values 5 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    ' Tells the caller the table was not fully written.
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 2 of 4 covers indices 29–56 with no gap after batch 1. The running series
                ' resumes at 965.
                Dim SetRequest2 As SetMessage = New SetMessage
                SetRequest2.Community = "Private"
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.965", New SimpleType.Integer(newOutPutValues(29))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.966", New SimpleType.Integer(newOutPutValues(30))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.967", New SimpleType.Integer(newOutPutValues(31))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.968", New SimpleType.Integer(newOutPutValues(32))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.969", New SimpleType.Integer(newOutPutValues(33))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.970", New SimpleType.Integer(newOutPutValues(34))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.971", New SimpleType.Integer(newOutPutValues(35))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.972", New SimpleType.Integer(newOutPutValues(36))))
                ' Index 37 maps to arc 1065.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1065", New SimpleType.Integer(newOutPutValues(37))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.973", New SimpleType.Integer(newOutPutValues(38))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.974", New SimpleType.Integer(newOutPutValues(39))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.975", New SimpleType.Integer(newOutPutValues(40))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.976", New SimpleType.Integer(newOutPutValues(41))))
                ' Index 42 maps to arc 1041.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1041", New SimpleType.Integer(newOutPutValues(42))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.977", New SimpleType.Integer(newOutPutValues(43))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.978", New SimpleType.Integer(newOutPutValues(44))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.979", New SimpleType.Integer(newOutPutValues(45))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.980", New SimpleType.Integer(newOutPutValues(46))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.981", New SimpleType.Integer(newOutPutValues(47))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.982", New SimpleType.Integer(newOutPutValues(48))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.983", New SimpleType.Integer(newOutPutValues(49))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.984", New SimpleType.Integer(newOutPutValues(50))))
                ' Index 51 maps to arc 1066.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1066", New SimpleType.Integer(newOutPutValues(51))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.985", New SimpleType.Integer(newOutPutValues(52))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.986", New SimpleType.Integer(newOutPutValues(53))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.987", New SimpleType.Integer(newOutPutValues(54))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.988", New SimpleType.Integer(newOutPutValues(55))))
                ' Index 56 maps to arc 1042.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1042", New SimpleType.Integer(newOutPutValues(56))))

                ' Sent only after batch 1 succeeded. Failure here leaves batch 1 applied.
                SNMPreply = ManagerSub.GetResponse(SetRequest2, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 6" & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 3 of 4 covers indices 57–84. The running series resumes at 989.
                Dim SetRequest3 As SetMessage = New SetMessage
                SetRequest3.Community = "Private"
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.989", New SimpleType.Integer(newOutPutValues(57))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.990", New SimpleType.Integer(newOutPutValues(58))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.991", New SimpleType.Integer(newOutPutValues(59))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.992", New SimpleType.Integer(newOutPutValues(60))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.993", New SimpleType.Integer(newOutPutValues(61))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.994", New SimpleType.Integer(newOutPutValues(62))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.995", New SimpleType.Integer(newOutPutValues(63))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.996", New SimpleType.Integer(newOutPutValues(64))))
                ' Index 65 maps to arc 1067.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1067", New SimpleType.Integer(newOutPutValues(65))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.997", New SimpleType.Integer(newOutPutValues(66))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.998", New SimpleType.Integer(newOutPutValues(67))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.999", New SimpleType.Integer(newOutPutValues(68))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1000", New SimpleType.Integer(newOutPutValues(69))))
                ' Index 70 maps to arc 1043.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1043", New SimpleType.Integer(newOutPutValues(70))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1001", New SimpleType.Integer(newOutPutValues(71))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1002", New SimpleType.Integer(newOutPutValues(72))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1003", New SimpleType.Integer(newOutPutValues(73))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1004", New SimpleType.Integer(newOutPutValues(74))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1005", New SimpleType.Integer(newOutPutValues(75))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1006", New SimpleType.Integer(newOutPutValues(76))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1007", New SimpleType.Integer(newOutPutValues(77))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1008", New SimpleType.Integer(newOutPutValues(78))))
                ' Index 79 maps to arc 1068.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1068", New SimpleType.Integer(newOutPutValues(79))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1009", New SimpleType.Integer(newOutPutValues(80))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1010", New SimpleType.Integer(newOutPutValues(81))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1011", New SimpleType.Integer(newOutPutValues(82))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1012", New SimpleType.Integer(newOutPutValues(83))))
                ' Index 84 maps to arc 1044.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1044", New SimpleType.Integer(newOutPutValues(84))))

                ' Reached only when batches 1 and 2 succeeded. Failure leaves both of them
                ' applied.
                SNMPreply = ManagerSub.GetResponse(SetRequest3, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 7 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 4 of 4 covers indices 85–112. The running series resumes at 1013 and ends
                ' at 1036.
                Dim SetRequest4 As SetMessage = New SetMessage
                SetRequest4.Community = "Private"
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1013", New SimpleType.Integer(newOutPutValues(85))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1014", New SimpleType.Integer(newOutPutValues(86))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1015", New SimpleType.Integer(newOutPutValues(87))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1016", New SimpleType.Integer(newOutPutValues(88))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1017", New SimpleType.Integer(newOutPutValues(89))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1018", New SimpleType.Integer(newOutPutValues(90))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1019", New SimpleType.Integer(newOutPutValues(91))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1020", New SimpleType.Integer(newOutPutValues(92))))
                ' Index 93 maps to arc 1069.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1069", New SimpleType.Integer(newOutPutValues(93))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1021", New SimpleType.Integer(newOutPutValues(94))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1022", New SimpleType.Integer(newOutPutValues(95))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1023", New SimpleType.Integer(newOutPutValues(96))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1024", New SimpleType.Integer(newOutPutValues(97))))
                ' Index 98 maps to arc 1045.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1045", New SimpleType.Integer(newOutPutValues(98))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1025", New SimpleType.Integer(newOutPutValues(99))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1026", New SimpleType.Integer(newOutPutValues(100))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1027", New SimpleType.Integer(newOutPutValues(101))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1028", New SimpleType.Integer(newOutPutValues(102))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1029", New SimpleType.Integer(newOutPutValues(103))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1030", New SimpleType.Integer(newOutPutValues(104))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1031", New SimpleType.Integer(newOutPutValues(105))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1032", New SimpleType.Integer(newOutPutValues(106))))
                ' Index 107 maps to arc 1070, the last arc of its series.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1070", New SimpleType.Integer(newOutPutValues(107))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1033", New SimpleType.Integer(newOutPutValues(108))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1034", New SimpleType.Integer(newOutPutValues(109))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1035", New SimpleType.Integer(newOutPutValues(110))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1036", New SimpleType.Integer(newOutPutValues(111))))
                ' Index 112 is the highest index read in this layout, so newOutPutValues must
                ' reach at least 112.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1046", New SimpleType.Integer(newOutPutValues(112))))

                ' The final batch for this layout. Success means all 112 values were sent.
                SNMPreply = ManagerSub.GetResponse(SetRequest4, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 8 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    ' Returning on the last batch still sets the flag, because the device is left
                    ' with batches 1–3 only.
                    Return
                End If

            ElseIf tmpDeviceMode = "DS8000 v1" Then
                '************************************************************************************
                '*
                '*   Output array to one DS8000 v1
                '*
                '************************************************************************************

                'Values should be set to the equipment only after the last array 
                'value is changed. This is
                'to avoid toggling the relays on and off repeatedly as 
                'the array values are cycled through.
                'The relays currently respond to the setting values and 
                'not to the shadow arrays.

                'Change the last array into setting values

                'DS8000v1

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' DS8000 v1 has the same index layout as DS3008 v1: four batches of 26 covering
                ' 1–26, 29–54, 57–82 and 85–110, so indices 27, 28, 55, 56, 83 and 84 are not
                ' read. Its addresses are different.
                Dim SetRequest1 As SetMessage = New SetMessage
                ' Set again for this new message object.
                SetRequest1.Community = "Private"
                ' Positions 1–12 and 14–25 of each batch map to a running series that starts here
                ' at 869. Positions 13 and 26 map to a second series, 975 through 982.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.869", New SimpleType.Integer(newOutPutValues(1))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.870", New SimpleType.Integer(newOutPutValues(2))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.871", New SimpleType.Integer(newOutPutValues(3))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.872", New SimpleType.Integer(newOutPutValues(4))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.873", New SimpleType.Integer(newOutPutValues(5))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.874", New SimpleType.Integer(newOutPutValues(6))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.875", New SimpleType.Integer(newOutPutValues(7))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.876", New SimpleType.Integer(newOutPutValues(8))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.877", New SimpleType.Integer(newOutPutValues(9))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.878", New SimpleType.Integer(newOutPutValues(10))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.879", New SimpleType.Integer(newOutPutValues(11))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.880", New SimpleType.Integer(newOutPutValues(12))))
                ' Position 13 (index 13) maps to arc 975. Arc 881, which the running series would
                ' reach here, is not written in this layout, and the running series resumes at
                ' 882.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975", New SimpleType.Integer(newOutPutValues(13))))
                ' The running series continues past the arc replaced on the previous line.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.882", New SimpleType.Integer(newOutPutValues(14))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.883", New SimpleType.Integer(newOutPutValues(15))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.884", New SimpleType.Integer(newOutPutValues(16))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.885", New SimpleType.Integer(newOutPutValues(17))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.886", New SimpleType.Integer(newOutPutValues(18))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.887", New SimpleType.Integer(newOutPutValues(19))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.888", New SimpleType.Integer(newOutPutValues(20))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.889", New SimpleType.Integer(newOutPutValues(21))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.890", New SimpleType.Integer(newOutPutValues(22))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.891", New SimpleType.Integer(newOutPutValues(23))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.892", New SimpleType.Integer(newOutPutValues(24))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.893", New SimpleType.Integer(newOutPutValues(25))))
                ' Position 26 (index 26) maps to arc 976. Arc 894 is not written, and batch 2
                ' resumes the running series at 895.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976", New SimpleType.Integer(newOutPutValues(26))))
                ' Under SNMP the 26 bindings are applied together or not at all.
                SNMPreply = ManagerSub.GetResponse(SetRequest1, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Message numbers 9–12 cover the DS8000 v1 batches.
                    MsgBox("Error in output file to values 9 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 2 covers indices 29–54. Indices 27 and 28 are not read.
                Dim SetRequest2 As SetMessage = New SetMessage
                SetRequest2.Community = "Private"
                ' The running series resumes at 895.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.895", New SimpleType.Integer(newOutPutValues(29))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.896", New SimpleType.Integer(newOutPutValues(30))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.897", New SimpleType.Integer(newOutPutValues(31))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.898", New SimpleType.Integer(newOutPutValues(32))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.899", New SimpleType.Integer(newOutPutValues(33))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.900", New SimpleType.Integer(newOutPutValues(34))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.901", New SimpleType.Integer(newOutPutValues(35))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.902", New SimpleType.Integer(newOutPutValues(36))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.903", New SimpleType.Integer(newOutPutValues(37))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.904", New SimpleType.Integer(newOutPutValues(38))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.905", New SimpleType.Integer(newOutPutValues(39))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.906", New SimpleType.Integer(newOutPutValues(40))))
                ' Index 41 maps to arc 977. Arc 907 is not written, and the running series resumes
                ' at 908.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977", New SimpleType.Integer(newOutPutValues(41))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.908", New SimpleType.Integer(newOutPutValues(42))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.909", New SimpleType.Integer(newOutPutValues(43))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.910", New SimpleType.Integer(newOutPutValues(44))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.911", New SimpleType.Integer(newOutPutValues(45))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.912", New SimpleType.Integer(newOutPutValues(46))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.913", New SimpleType.Integer(newOutPutValues(47))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.914", New SimpleType.Integer(newOutPutValues(48))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.915", New SimpleType.Integer(newOutPutValues(49))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.916", New SimpleType.Integer(newOutPutValues(50))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.917", New SimpleType.Integer(newOutPutValues(51))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.918", New SimpleType.Integer(newOutPutValues(52))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.919", New SimpleType.Integer(newOutPutValues(53))))
                ' Index 54 maps to arc 978. Arc 920 is not written.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978", New SimpleType.Integer(newOutPutValues(54))))
                ' Sent only after batch 1 succeeded.
                SNMPreply = ManagerSub.GetResponse(SetRequest2, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 10 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 3 covers indices 57–82. Indices 55 and 56 are not read. The running series
                ' resumes at 921.
                Dim SetRequest3 As SetMessage = New SetMessage
                SetRequest3.Community = "Private"
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.921", New SimpleType.Integer(newOutPutValues(57))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.922", New SimpleType.Integer(newOutPutValues(58))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.923", New SimpleType.Integer(newOutPutValues(59))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.924", New SimpleType.Integer(newOutPutValues(60))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.925", New SimpleType.Integer(newOutPutValues(61))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.926", New SimpleType.Integer(newOutPutValues(62))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.927", New SimpleType.Integer(newOutPutValues(63))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.928", New SimpleType.Integer(newOutPutValues(64))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.929", New SimpleType.Integer(newOutPutValues(65))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.930", New SimpleType.Integer(newOutPutValues(66))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.931", New SimpleType.Integer(newOutPutValues(67))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.932", New SimpleType.Integer(newOutPutValues(68))))
                ' Index 69 maps to arc 979. Arc 933 is not written, and the series resumes at 934.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979", New SimpleType.Integer(newOutPutValues(69))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.934", New SimpleType.Integer(newOutPutValues(70))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.935", New SimpleType.Integer(newOutPutValues(71))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.936", New SimpleType.Integer(newOutPutValues(72))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.937", New SimpleType.Integer(newOutPutValues(73))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.938", New SimpleType.Integer(newOutPutValues(74))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.939", New SimpleType.Integer(newOutPutValues(75))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.940", New SimpleType.Integer(newOutPutValues(76))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.941", New SimpleType.Integer(newOutPutValues(77))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.942", New SimpleType.Integer(newOutPutValues(78))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.943", New SimpleType.Integer(newOutPutValues(79))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.944", New SimpleType.Integer(newOutPutValues(80))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.945", New SimpleType.Integer(newOutPutValues(81))))
                ' Index 82 maps to arc 980. Arc 946 is not written.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980", New SimpleType.Integer(newOutPutValues(82))))
                ' Reached only when batches 1 and 2 succeeded. Failure leaves both of them
                ' applied.
                SNMPreply = ManagerSub.GetResponse(SetRequest3, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 11 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 4 covers indices 85–110. Indices 83 and 84 are not read. The running
                ' series resumes at 947.
                Dim SetRequest4 As SetMessage = New SetMessage
                SetRequest4.Community = "Private"
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.947", New SimpleType.Integer(newOutPutValues(85))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.948", New SimpleType.Integer(newOutPutValues(86))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.949", New SimpleType.Integer(newOutPutValues(87))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.950", New SimpleType.Integer(newOutPutValues(88))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.951", New SimpleType.Integer(newOutPutValues(89))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.952", New SimpleType.Integer(newOutPutValues(90))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.953", New SimpleType.Integer(newOutPutValues(91))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.954", New SimpleType.Integer(newOutPutValues(92))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.955", New SimpleType.Integer(newOutPutValues(93))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.956", New SimpleType.Integer(newOutPutValues(94))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.957", New SimpleType.Integer(newOutPutValues(95))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.958", New SimpleType.Integer(newOutPutValues(96))))
                ' Index 97 maps to arc 981. Arc 959 is not written, and the series resumes at 960.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981", New SimpleType.Integer(newOutPutValues(97))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.960", New SimpleType.Integer(newOutPutValues(98))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.961", New SimpleType.Integer(newOutPutValues(99))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.962", New SimpleType.Integer(newOutPutValues(100))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.963", New SimpleType.Integer(newOutPutValues(101))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.964", New SimpleType.Integer(newOutPutValues(102))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.965", New SimpleType.Integer(newOutPutValues(103))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.966", New SimpleType.Integer(newOutPutValues(104))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.967", New SimpleType.Integer(newOutPutValues(105))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.968", New SimpleType.Integer(newOutPutValues(106))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.969", New SimpleType.Integer(newOutPutValues(107))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.970", New SimpleType.Integer(newOutPutValues(108))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.971", New SimpleType.Integer(newOutPutValues(109))))
                ' Index 110 maps to arc 982. It is the highest index read in this layout, so the
                ' array must reach 110.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982", New SimpleType.Integer(newOutPutValues(110))))
                ' The final batch. Success here means all 104 values were sent.
                SNMPreply = ManagerSub.GetResponse(SetRequest4, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 12 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    ' The flag is set even on the last batch, because batches 1–3 are already on
                    ' the device.
                    Return
                End If

            ElseIf tmpDeviceMode = "DS8000 v2" Then
                '************************************************************************************
                '*
                '*   Output array to one DS8000 v2
                '*
                '************************************************************************************

                'Values should be set to the equipment only after the last array 
                'value is changed. This is
                'to avoid toggling the relays on and off repeatedly as 
                'the array values are cycled through.
                'The relays currently respond to the setting values and 
                'not to the shadow arrays.

                'Change the last array into setting values

                'DS8000 v2

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' DS8000 v2 sends three batches instead of four: 33, 33 and 22 bindings, covering
                ' indices 1–88 with no gaps. Batch 1 covers 1–33.
                Dim SetRequest1 As SetMessage = New SetMessage
                ' Set again for this new message.
                SetRequest1.Community = "Private"
                ' The running series for this layout starts at 775. Positions 11, 22 and 33 of
                ' batch 1 map to a second series that starts at 865.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.775", New SimpleType.Integer(newOutPutValues(1))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.776", New SimpleType.Integer(newOutPutValues(2))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.777", New SimpleType.Integer(newOutPutValues(3))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.778", New SimpleType.Integer(newOutPutValues(4))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.779", New SimpleType.Integer(newOutPutValues(5))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.780", New SimpleType.Integer(newOutPutValues(6))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.781", New SimpleType.Integer(newOutPutValues(7))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.782", New SimpleType.Integer(newOutPutValues(8))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.783", New SimpleType.Integer(newOutPutValues(9))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.784", New SimpleType.Integer(newOutPutValues(10))))
                ' Index 11 maps to arc 865. Arc 785 is not written, and the running series resumes
                ' at 786.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865", New SimpleType.Integer(newOutPutValues(11))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.786", New SimpleType.Integer(newOutPutValues(12))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.787", New SimpleType.Integer(newOutPutValues(13))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.788", New SimpleType.Integer(newOutPutValues(14))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.789", New SimpleType.Integer(newOutPutValues(15))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.790", New SimpleType.Integer(newOutPutValues(16))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.791", New SimpleType.Integer(newOutPutValues(17))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.792", New SimpleType.Integer(newOutPutValues(18))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.793", New SimpleType.Integer(newOutPutValues(19))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.794", New SimpleType.Integer(newOutPutValues(20))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.795", New SimpleType.Integer(newOutPutValues(21))))
                ' Index 22 maps to arc 866. Arc 796 is not written, and the series resumes at 797.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866", New SimpleType.Integer(newOutPutValues(22))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.797", New SimpleType.Integer(newOutPutValues(23))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.798", New SimpleType.Integer(newOutPutValues(24))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.799", New SimpleType.Integer(newOutPutValues(25))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.800", New SimpleType.Integer(newOutPutValues(26))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.801", New SimpleType.Integer(newOutPutValues(27))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.802", New SimpleType.Integer(newOutPutValues(28))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.803", New SimpleType.Integer(newOutPutValues(29))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.804", New SimpleType.Integer(newOutPutValues(30))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.805", New SimpleType.Integer(newOutPutValues(31))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.806", New SimpleType.Integer(newOutPutValues(32))))
                ' Index 33 maps to arc 867, the last binding of a 33-binding batch.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867", New SimpleType.Integer(newOutPutValues(33))))

                ' Under SNMP the 33 bindings are applied together or not at all.
                SNMPreply = ManagerSub.GetResponse(SetRequest1, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Message numbers 13–15 cover the three DS8000 v2 batches.
                    MsgBox("Error in output file to values 13" & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                Dim ManagerSub2 As ManagerSlave = New ManagerSlave(Manager1)
                ' Batch 2 covers indices 34–66 and carries on directly after batch 1. The running
                ' series resumes at 808.
                Dim SetRequest2 As SetMessage = New SetMessage
                SetRequest2.Community = "Private"
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.808", New SimpleType.Integer(newOutPutValues(34))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.809", New SimpleType.Integer(newOutPutValues(35))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.810", New SimpleType.Integer(newOutPutValues(36))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.811", New SimpleType.Integer(newOutPutValues(37))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.812", New SimpleType.Integer(newOutPutValues(38))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.813", New SimpleType.Integer(newOutPutValues(39))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.814", New SimpleType.Integer(newOutPutValues(40))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.815", New SimpleType.Integer(newOutPutValues(41))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.816", New SimpleType.Integer(newOutPutValues(42))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.817", New SimpleType.Integer(newOutPutValues(43))))
                ' Index 44 maps to arc 868.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868", New SimpleType.Integer(newOutPutValues(44))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.819", New SimpleType.Integer(newOutPutValues(45))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.820", New SimpleType.Integer(newOutPutValues(46))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.821", New SimpleType.Integer(newOutPutValues(47))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.822", New SimpleType.Integer(newOutPutValues(48))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.823", New SimpleType.Integer(newOutPutValues(49))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.824", New SimpleType.Integer(newOutPutValues(50))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.825", New SimpleType.Integer(newOutPutValues(51))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.826", New SimpleType.Integer(newOutPutValues(52))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.827", New SimpleType.Integer(newOutPutValues(53))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.828", New SimpleType.Integer(newOutPutValues(54))))
                ' Index 55 maps to arc 869.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869", New SimpleType.Integer(newOutPutValues(55))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.830", New SimpleType.Integer(newOutPutValues(56))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.831", New SimpleType.Integer(newOutPutValues(57))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.832", New SimpleType.Integer(newOutPutValues(58))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.833", New SimpleType.Integer(newOutPutValues(59))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.834", New SimpleType.Integer(newOutPutValues(60))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.835", New SimpleType.Integer(newOutPutValues(61))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.836", New SimpleType.Integer(newOutPutValues(62))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.837", New SimpleType.Integer(newOutPutValues(63))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.838", New SimpleType.Integer(newOutPutValues(64))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.839", New SimpleType.Integer(newOutPutValues(65))))
                ' Index 66 maps to arc 870, the last binding of batch 2.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870", New SimpleType.Integer(newOutPutValues(66))))

                ' Sent only after batch 1 succeeded. Failure leaves batch 1 applied and batch 3
                ' unsent.
                SNMPreply = ManagerSub2.GetResponse(SetRequest2, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 14 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                Dim ManagerSub3 As ManagerSlave = New ManagerSlave(Manager1)
                ' Batch 3 covers indices 67–88, 22 bindings, which makes it the shortest batch in
                ' any layout.
                Dim SetRequest3 As SetMessage = New SetMessage
                SetRequest3.Community = "Private"
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.841", New SimpleType.Integer(newOutPutValues(67))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.842", New SimpleType.Integer(newOutPutValues(68))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.843", New SimpleType.Integer(newOutPutValues(69))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.844", New SimpleType.Integer(newOutPutValues(70))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.845", New SimpleType.Integer(newOutPutValues(71))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.846", New SimpleType.Integer(newOutPutValues(72))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.847", New SimpleType.Integer(newOutPutValues(73))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.848", New SimpleType.Integer(newOutPutValues(74))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.849", New SimpleType.Integer(newOutPutValues(75))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.850", New SimpleType.Integer(newOutPutValues(76))))
                ' Index 77 maps to arc 871.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871", New SimpleType.Integer(newOutPutValues(77))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.852", New SimpleType.Integer(newOutPutValues(78))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.853", New SimpleType.Integer(newOutPutValues(79))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.854", New SimpleType.Integer(newOutPutValues(80))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.855", New SimpleType.Integer(newOutPutValues(81))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.856", New SimpleType.Integer(newOutPutValues(82))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.857", New SimpleType.Integer(newOutPutValues(83))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.858", New SimpleType.Integer(newOutPutValues(84))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.859", New SimpleType.Integer(newOutPutValues(85))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.860", New SimpleType.Integer(newOutPutValues(86))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.861", New SimpleType.Integer(newOutPutValues(87))))
                ' Index 88 maps to arc 872. It is the highest index read in this layout, so the
                ' array must reach 88.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872", New SimpleType.Integer(newOutPutValues(88))))
                SNMPreply = ManagerSub2.GetResponse(SetRequest3, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    ' Failure of the last batch leaves batches 1 and 2 applied.
                    MsgBox("Error in output file to values 15 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

            ElseIf tmpDeviceMode = "DS8000 v3" Then

                '************************************************************************************
                '*
                '*   Output array to one DS8000 v3
                '*
                '************************************************************************************

                'Values should be set to the equipment only after the last array 
                'value is changed. This is
                'to avoid toggling the relays on and off repeatedly as 
                'the array values are cycled through.
                'The relays currently respond to the setting values and 
                'not to the shadow arrays.

                'Change the last array into setting values

                'DS8000v3

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' DS8000 v3 reads indices 1–104 with no gaps, in four batches of 26: 1–26, 27–52,
                ' 53–78 and 79–104.
                Dim SetRequest1 As SetMessage = New SetMessage
                ' Set again for this new message.
                SetRequest1.Community = "Private"
                ' The running series covers arcs 890 through 985 without skipping, 96 values.
                ' Positions 13 and 26 of each batch map to a second series, 988 through 995.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890", New SimpleType.Integer(newOutPutValues(1))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891", New SimpleType.Integer(newOutPutValues(2))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892", New SimpleType.Integer(newOutPutValues(3))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893", New SimpleType.Integer(newOutPutValues(4))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894", New SimpleType.Integer(newOutPutValues(5))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895", New SimpleType.Integer(newOutPutValues(6))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896", New SimpleType.Integer(newOutPutValues(7))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897", New SimpleType.Integer(newOutPutValues(8))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898", New SimpleType.Integer(newOutPutValues(9))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899", New SimpleType.Integer(newOutPutValues(10))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900", New SimpleType.Integer(newOutPutValues(11))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901", New SimpleType.Integer(newOutPutValues(12))))
                ' Index 13 maps to arc 988. Unlike DS8000 v1, the running series does not skip an
                ' arc here, and the next line continues at 902.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.Integer(newOutPutValues(13))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902", New SimpleType.Integer(newOutPutValues(14))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903", New SimpleType.Integer(newOutPutValues(15))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904", New SimpleType.Integer(newOutPutValues(16))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905", New SimpleType.Integer(newOutPutValues(17))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906", New SimpleType.Integer(newOutPutValues(18))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907", New SimpleType.Integer(newOutPutValues(19))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908", New SimpleType.Integer(newOutPutValues(20))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909", New SimpleType.Integer(newOutPutValues(21))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910", New SimpleType.Integer(newOutPutValues(22))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911", New SimpleType.Integer(newOutPutValues(23))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912", New SimpleType.Integer(newOutPutValues(24))))
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913", New SimpleType.Integer(newOutPutValues(25))))
                ' Index 26 maps to arc 989.
                SetRequest1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.Integer(newOutPutValues(26))))

                ' Under SNMP the 26 bindings are applied together or not at all.
                SNMPreply = ManagerSub.GetResponse(SetRequest1, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 9 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 2 starts at index 27, straight after batch 1. The running series resumes
                ' at 914.
                Dim SetRequest2 As SetMessage = New SetMessage
                SetRequest2.Community = "Private"
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914", New SimpleType.Integer(newOutPutValues(27))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915", New SimpleType.Integer(newOutPutValues(28))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916", New SimpleType.Integer(newOutPutValues(29))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917", New SimpleType.Integer(newOutPutValues(30))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918", New SimpleType.Integer(newOutPutValues(31))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919", New SimpleType.Integer(newOutPutValues(32))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920", New SimpleType.Integer(newOutPutValues(33))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921", New SimpleType.Integer(newOutPutValues(34))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922", New SimpleType.Integer(newOutPutValues(35))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923", New SimpleType.Integer(newOutPutValues(36))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924", New SimpleType.Integer(newOutPutValues(37))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925", New SimpleType.Integer(newOutPutValues(38))))
                ' Index 39 maps to arc 990.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.Integer(newOutPutValues(39))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926", New SimpleType.Integer(newOutPutValues(40))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927", New SimpleType.Integer(newOutPutValues(41))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928", New SimpleType.Integer(newOutPutValues(42))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929", New SimpleType.Integer(newOutPutValues(43))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930", New SimpleType.Integer(newOutPutValues(44))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931", New SimpleType.Integer(newOutPutValues(45))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932", New SimpleType.Integer(newOutPutValues(46))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933", New SimpleType.Integer(newOutPutValues(47))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934", New SimpleType.Integer(newOutPutValues(48))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935", New SimpleType.Integer(newOutPutValues(49))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936", New SimpleType.Integer(newOutPutValues(50))))
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937", New SimpleType.Integer(newOutPutValues(51))))
                ' Index 52 maps to arc 991.
                SetRequest2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.Integer(newOutPutValues(52))))

                ' Sent only after batch 1 succeeded.
                SNMPreply = ManagerSub.GetResponse(SetRequest2, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 10 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                Dim SetRequest3 As SetMessage = New SetMessage
                SetRequest3.Community = "Private"
                ' Batch 3 covers indices 53–78. The running series resumes at 938.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938", New SimpleType.Integer(newOutPutValues(53))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939", New SimpleType.Integer(newOutPutValues(54))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940", New SimpleType.Integer(newOutPutValues(55))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941", New SimpleType.Integer(newOutPutValues(56))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942", New SimpleType.Integer(newOutPutValues(57))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943", New SimpleType.Integer(newOutPutValues(58))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944", New SimpleType.Integer(newOutPutValues(59))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945", New SimpleType.Integer(newOutPutValues(60))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946", New SimpleType.Integer(newOutPutValues(61))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947", New SimpleType.Integer(newOutPutValues(62))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948", New SimpleType.Integer(newOutPutValues(63))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949", New SimpleType.Integer(newOutPutValues(64))))
                ' Index 65 maps to arc 992.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.Integer(newOutPutValues(65))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950", New SimpleType.Integer(newOutPutValues(66))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951", New SimpleType.Integer(newOutPutValues(67))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952", New SimpleType.Integer(newOutPutValues(68))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953", New SimpleType.Integer(newOutPutValues(69))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954", New SimpleType.Integer(newOutPutValues(70))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955", New SimpleType.Integer(newOutPutValues(71))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956", New SimpleType.Integer(newOutPutValues(72))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957", New SimpleType.Integer(newOutPutValues(73))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958", New SimpleType.Integer(newOutPutValues(74))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959", New SimpleType.Integer(newOutPutValues(75))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960", New SimpleType.Integer(newOutPutValues(76))))
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961", New SimpleType.Integer(newOutPutValues(77))))
                ' Index 78 maps to arc 993.
                SetRequest3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.Integer(newOutPutValues(78))))

                ' Reached only when batches 1 and 2 succeeded.
                SNMPreply = ManagerSub.GetResponse(SetRequest3, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 11 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    Return
                End If

                ' Try to send a bunch of messages
                ManagerSub = New ManagerSlave(Manager1)
                ' Batch 4 covers indices 79–104. The running series resumes at 962 and ends at
                ' 985.
                Dim SetRequest4 As SetMessage = New SetMessage
                SetRequest4.Community = "Private"
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962", New SimpleType.Integer(newOutPutValues(79))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963", New SimpleType.Integer(newOutPutValues(80))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964", New SimpleType.Integer(newOutPutValues(81))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965", New SimpleType.Integer(newOutPutValues(82))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966", New SimpleType.Integer(newOutPutValues(83))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967", New SimpleType.Integer(newOutPutValues(84))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968", New SimpleType.Integer(newOutPutValues(85))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969", New SimpleType.Integer(newOutPutValues(86))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970", New SimpleType.Integer(newOutPutValues(87))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971", New SimpleType.Integer(newOutPutValues(88))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972", New SimpleType.Integer(newOutPutValues(89))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973", New SimpleType.Integer(newOutPutValues(90))))
                ' Index 91 maps to arc 994.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.Integer(newOutPutValues(91))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974", New SimpleType.Integer(newOutPutValues(92))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975", New SimpleType.Integer(newOutPutValues(93))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976", New SimpleType.Integer(newOutPutValues(94))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977", New SimpleType.Integer(newOutPutValues(95))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978", New SimpleType.Integer(newOutPutValues(96))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979", New SimpleType.Integer(newOutPutValues(97))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980", New SimpleType.Integer(newOutPutValues(98))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981", New SimpleType.Integer(newOutPutValues(99))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982", New SimpleType.Integer(newOutPutValues(100))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983", New SimpleType.Integer(newOutPutValues(101))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984", New SimpleType.Integer(newOutPutValues(102))))
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985", New SimpleType.Integer(newOutPutValues(103))))
                ' Index 104 maps to arc 995. It is the highest index read in this layout.
                SetRequest4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.Integer(newOutPutValues(104))))

                ' The final batch. Success means all 104 values were sent.
                SNMPreply = ManagerSub.GetResponse(SetRequest4, tmpIP)
                If SNMPreply.ErrorStatus <> ErrorStatus.NoError Then
                    MsgBox("Error in output file to values 12 " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "File Error")
                    booFileLoadError = True
                    ' The flag is set even here, because batches 1–3 are already on the device.
                    Return
                End If

            End If

        Catch

            ' Any exception from the branches above ends here. It shows a message and sets
            ' booFileLoadError, and nothing undoes batches that were already answered.
            MsgBox("error in Output file to values " & Err.Description)
            booFileLoadError = True
        End Try

    End Sub

End Class
