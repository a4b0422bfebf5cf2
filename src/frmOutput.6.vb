' Reads the live levels of one output channel from a networked device over SNMP and mirrors them
' onto the frmOutput form's sliders and text boxes. The channel picked in cmbOutCh selects a fixed
' set of thirteen object identifiers, which are sent in a single Get request to the address in
' strIP through the shared Manager1 component. The reply values are copied, in order, into a local
' array and then turned into slider positions and dB readouts by the form's converter functions.
' After the read, success or not, the emitter status is refreshed.
Imports System.IO
Imports Dart.Snmp

Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the 8 net, 4 mask and 1 analog output level for the selected channel in one SNMP round
    ''' trip. Nothing is written to the device; only on-screen controls change. The slider and text
    ''' box names it touches, plus ValToPos, Pos2dB, OutPutValToPos, PosTodB and GetEmitterStatus,
    ''' must exist elsewhere in the form.
    ''' </summary>
    Private Sub GetOutputs8000v3()
        'Retrieves each outputs's current settings. Call after an Output Config file is loaded


        If booDemoMode = True Then Exit Sub

        ' Fourteen slots, indexes 0 to 13. Index 0 is never filled, so the slot number equals the
        ' position of the value in the reply: slots 1 to 8 are nets, 9 to 12 are masks A to D, and
        ' 13 is the analog output.
        Dim arLocal(13) As Integer

        'Set the output ports
        Dim manSlave As ManagerSlave
        Dim getMessage As GetMessage
        ' Holds the device's reply. It is read only when GetResponse returns without throwing.
        Dim responseMessage As ResponseMessage

        ' Any exception from building, sending or reading the request ends up in the single Catch
        ' below. In that case no slider after the failing point is moved.
        Try 'Gets all of the available Output settings
            ' Wraps the form-level Manager1 instead of creating a new session, so each read shares
            ' that component's configuration.
            manSlave = New ManagerSlave(Manager1)   'Use this object to generate Messages that can be send and accepted to Generic Devices.  This supports both SNMP v1 and 2c.

            ' A fresh message on every call keeps variables from an earlier channel from piling up
            ' in the request.
            getMessage = New GetMessage
            ' The combo text must match one of the eight labels exactly. For any other text
            ' nothing is added, so the request goes out with no variables. If a reply still comes
            ' back, every arLocal slot stays 0 and every slider is placed for the value 0.
            Select Case cmbOutCh.Text 'Set the In/Output ports to get
                Case "Speaker 1"
                    ' The order of these Add calls sets the meaning of each reply value, because
                    ' the loop below maps replies to slots purely by position. Reordering lines
                    ' here would move values onto the wrong sliders.
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897")) 'Slider Net 8
                    ' The mask identifiers continue the same run of twelve consecutive final
                    ' numbers as the nets, 890 to 901 for Speaker 1.
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901")) 'Slider Mask D
                    ' The analog output identifier sits outside that run, in a separate block of
                    ' eight. It goes up by one per channel, not by twelve.
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988")) 'Slider Analog Output
                ' Each later channel shifts its twelve-number block by 12. Worked example: Speaker
                ' n uses 890 + 12*(n-1) through that value plus 11, then 987 + n for the analog
                ' output. For n = 2 that gives 902 to 913 and 989.
                Case "Speaker 2"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989")) 'Slider Analog Output
                Case "Speaker 3"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990")) 'Slider Analog Output
                ' Same formula with n = 4: 890 + 36 = 926 through 937, and 987 + 4 = 991.
                Case "Speaker 4"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991")) 'Slider Analog Output
                Case "Speaker 5"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992")) 'Slider Analog Output
                Case "Speaker 6"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993")) 'Slider Analog Output
                Case "Speaker 7"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994")) 'Slider Analog Output
                ' The last channel, n = 8: 890 + 84 = 974 through 985, and 987 + 8 = 995, which
                ' closes both blocks.
                Case "Speaker 8"
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974")) 'Slider Net 1
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975")) 'Slider Net 2
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976")) 'Slider Net 3
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977")) 'Slider Net 4
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978")) 'Slider Net 5
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979")) 'Slider Net 6
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980")) 'Slider Net 7
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981")) 'Slider Net 8
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982")) 'Slider Mask A
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983")) 'Slider Mask B
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984")) 'Slider Mask C
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985")) 'Slider Mask D
                    getMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995")) 'Slider Analog Output
            End Select
            ' This is a synchronous call: the form waits here until the reply arrives or an
            ' exception is raised, which the Catch handles.
            responseMessage = manSlave.GetResponse(getMessage, strIP)

            ' For any status other than NoError, no slider or text box is updated. The user sees
            ' only the status name.
            If responseMessage.ErrorStatus = ErrorStatus.NoError Then
                'Good response
                Dim i2 As Integer = 0
                ' The loop assumes the reply lists variables in request order. A reply with more
                ' than 13 variables would index past slot 13 and fall to the Catch.
                For Each v As Variable In responseMessage.Variables
                    Dim strResp As String = v.Value.ToString
                    ' Val reads the leading number in the text and gives 0 if there is none. Its
                    ' Double result is rounded to the nearest Integer when stored. For example,
                    ' "12.5" is stored as 12 under VB's round-half-to-even rule.
                    arLocal(i2 + 1) = Val(v.Value.ToString)
                    i2 += 1
                Next
                ' Only the vertical coordinate changes; X is reused so each slider stays in its
                ' column. ValToPos turns the device value into a Y pixel position.
                SliderNet1.Location = New Point(SliderNet1.Location.X, ValToPos(arLocal(1)))
                ' The readout is computed from the slider's resulting Y position, not from the raw
                ' value. The text therefore always matches where the slider actually sits,
                ' including any limiting or rounding ValToPos applies.
                txt1.Text = Pos2dB(SliderNet1.Location.Y)
                SliderNet2.Location = New Point(SliderNet2.Location.X, ValToPos(arLocal(2)))
                txt2.Text = Pos2dB(SliderNet2.Location.Y)
                SliderNet3.Location = New Point(SliderNet3.Location.X, ValToPos(arLocal(3)))
                txt3.Text = Pos2dB(SliderNet3.Location.Y)
                SliderNet4.Location = New Point(SliderNet4.Location.X, ValToPos(arLocal(4)))
                txt4.Text = Pos2dB(SliderNet4.Location.Y)
                SliderNet5.Location = New Point(SliderNet5.Location.X, ValToPos(arLocal(5)))
                txt5.Text = Pos2dB(SliderNet5.Location.Y)
                SliderNet6.Location = New Point(SliderNet6.Location.X, ValToPos(arLocal(6)))
                txt6.Text = Pos2dB(SliderNet6.Location.Y)
                SliderNet7.Location = New Point(SliderNet7.Location.X, ValToPos(arLocal(7)))
                txt7.Text = Pos2dB(SliderNet7.Location.Y)
                SliderNet8.Location = New Point(SliderNet8.Location.X, ValToPos(arLocal(8)))
                txt8.Text = Pos2dB(SliderNet8.Location.Y)

                ' The mask sliders use the same ValToPos and Pos2dB pair as the nets, reading
                ' slots 9 to 12.
                SliderMaskA.Location = New Point(SliderMaskA.Location.X, ValToPos(arLocal(9)))
                txtm1.Text = Pos2dB(SliderMaskA.Location.Y)
                SliderMaskB.Location = New Point(SliderMaskB.Location.X, ValToPos(arLocal(10)))
                txtm2.Text = Pos2dB(SliderMaskB.Location.Y)
                SliderMaskC.Location = New Point(SliderMaskC.Location.X, ValToPos(arLocal(11)))
                txtm3.Text = Pos2dB(SliderMaskC.Location.Y)
                SliderMaskD.Location = New Point(SliderMaskD.Location.X, ValToPos(arLocal(12)))
                txtm4.Text = Pos2dB(SliderMaskD.Location.Y)

                ' The raw integer of slot 13 is shown as is, converted implicitly to text,
                ' alongside the slider, unlike the net and mask readouts.
                txtOutLevel.Text = arLocal(13)
                ' The analog output uses its own converter, OutPutValToPos, so its scale can
                ' differ from the net and mask sliders.
                SliderAnalOut.Location = New Point(SliderAnalOut.Location.X, OutPutValToPos(arLocal(13)))
                ' The label likewise comes from the analog slider's final Y position, through
                ' PosTodB rather than Pos2dB.
                lblAnLevel.Text = PosTodB(SliderAnalOut.Location.Y)

            Else
                ' The status name is added to the message so a protocol-level error can be told
                ' apart from an exception.
                MsgBox("There was an error in GetOutputs8000v3: " & responseMessage.ErrorStatus.ToString)
            End If

        Catch ex As Exception
            ' The exception detail is discarded, so this message looks the same for a send
            ' failure, a conversion failure and an index overflow.
            MsgBox("There was an error in Catch GetOutputs8000v3")
        End Try

        ' Called after the Try block, so it runs after a good read, an error status or a caught
        ' exception alike. It is skipped only in demo mode.
        GetEmitterStatus()



    End Sub

End Class
