' Reads the settings of one numbered input from the unit over SNMP and shows them on the form's
' text boxes, trackbars, shapes and input buttons. GetInputs picks an OID list from DeviceMode
' (the v1 or v2 table) and from the text of cmbInputNo, sends all the OIDs as one GET request to
' strIP through Manager1, and copies each returned value into a 1-based integer array in the order
' the values come back. Each array slot then feeds a fixed control, so which control gets a value
' depends on its position in the request, not on its OID. Nothing is sent in demo mode, and every
' failure is shown in a message box.
Imports Dart.Snmp
Imports VB = Microsoft.VisualBasic
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs DeviceMode, cmbInputNo.Text, strIP and Manager1 set before the call; it reads the unit
    ''' once and overwrites the input controls from that single response.
    ''' </summary>
    Public Sub GetInputs()

        ' Holds slots 0 to 14; slot 0 is never written, so request position 1 lands in slot 1. The
        ' v1 list fills slots 1 to 13 and the v2 list fills slots 1 to 14. Any slot not filled
        ' keeps 0, which still reaches its control below.
        Dim iHoldValue(14) As Integer
        ' Counts the response variables read so far; it turns the zero-based loop position into
        ' the one-based slot number.
        Dim iCount As Integer

        ' In demo mode the method returns before any network work, so every control keeps whatever
        ' it already shows.
        If booDemoMode = True Then Exit Sub


        Try

            ' Wraps the form's Manager1 so that a request can be sent and its reply returned from
            ' one call (GetResponse below).
            Dim myManager As ManagerSlave
            myManager = New ManagerSlave(Manager1)

            ' The GET request; the variables added below go out in this order, and standard SNMP
            ' returns them in the same order, which the slot mapping relies on.
            Dim myMessage As New GetMessage

            Dim varBind As Variable
            Dim strOID As String

            ' v1 units get 13 OIDs per input. If DeviceMode matches neither family, or the combo
            ' text is not exactly "Input 1" to "Input 8", no variable is added and the request
            ' goes out empty.
            If DeviceMode = "DS3008 v1" Or DeviceMode = "DS3002 v1" Then
                ' Each branch compares the whole combo text, so any other wording (for example
                ' "Input 9" or an empty box) adds nothing.
                If cmbInputNo.Text = "Input 1" Then

                    ' v1 order for every input: the five values spaced 6 apart (906, 912, 918,
                    ' 924, 930 here) are slots 1 to 5. Then come six neighbouring values (900,
                    ' 891, 894, 895, 893, 892, 896 span slots 6 to 12), with the separate value
                    ' 573 at slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.906")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.912")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.918")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.924")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.930")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.900")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.891")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.894")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.895")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.893")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.892")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.896")) 'conversion
                    ' The thirteenth v1 OID does not follow the per-input step; it runs 573, 574
                    ' up to 580 for inputs 1 to 8.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.573"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 2" Then

                    ' Input 2 uses input 1's last arcs minus 44 (906 - 44 = 862, 912 - 44 = 868),
                    ' except the thirteenth OID, which goes up by one to 574.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.862")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.868")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.874")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.880")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.886")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.856")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.847")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.850")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.851")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.849")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.848")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.852")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.574"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 3" Then

                    ' Input 3 keeps the same step of 44: 862 - 44 = 818 for slot 1, and 575 for
                    ' slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.818")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.824")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.830")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.836")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.842")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.812")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.803")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.806")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.807")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.805")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.804")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.808")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.575"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 4" Then

                    ' Input 4: 818 - 44 = 774 for slot 1, and 576 for slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.774")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.780")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.786")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.792")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.798")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.768")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.759")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.762")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.763")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.761")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.760")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.764")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.576"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 5" Then

                    ' Input 5: 774 - 44 = 730 for slot 1, and 577 for slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.730")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.736")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.742")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.748")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.754")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.724")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.715")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.718")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.719")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.717")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.716")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.720")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.577"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 6" Then

                    ' Input 6: 730 - 44 = 686 for slot 1, and 578 for slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.686")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.692")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.698")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.704")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.710")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.680")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.671")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.674")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.675")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.673")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.672")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.676")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.578"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 7" Then

                    ' Input 7: 686 - 44 = 642 for slot 1, and 579 for slot 13.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.642")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.648")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.654")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.660")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.666")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.636")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.627")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.630")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.631")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.629")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.628")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.632")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.579"))  'ByPass Comp.limiter

                ElseIf cmbInputNo.Text = "Input 8" Then

                    ' Input 8: 642 - 44 = 598 for slot 1, and 580 for slot 13. The other entries
                    ' shift by the same 44 each time.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.598")) 'ratio
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.604")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.610")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.616")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.622")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.592")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.583")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.586")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.587")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.585")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.584")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.588")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.580"))  'ByPass Comp.limiter

                End If

            ElseIf DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                ' v2 units use a different OID prefix and 14 OIDs per input. The first five are
                ' still spaced 6 apart (912 to 936), but the named order differs from v1. Because
                ' slots are filled by position, slot 1 here gets the OID commented as release,
                ' where v1 sent the one commented as ratio.
                If cmbInputNo.Text = "Input 1" Then
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.912")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.918")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.924")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.930")) 'THresh
                    ' Fifth in the v2 list, so its value goes to slot 5 and then to txtEq6 below.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.936")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.906")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.897")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.900")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.901")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.899")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.898")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.902")) 'conversion
                    ' The thirteenth v2 OID runs 563, 564 up to 570 for inputs 1 to 8, separate
                    ' from the per-input step.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.563"))  'ByPass Comp.limiter
                    ' The fourteenth OID exists only in v2 lists; its value lands in slot 14 and
                    ' drives the analog/network buttons.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.894"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 2" Then

                    ' v2 inputs step down by 46 rather than 44: 912 - 46 = 866 for slot 1 of input
                    ' 2.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.866")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.872")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.878")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.884")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.890")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.860")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.851")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.854")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.855")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.853")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.852")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.856")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.564"))  'ByPass Comp.limiter
                    ' The fourteenth OID steps by 46 as well: 894 for input 1, 848 here, down to
                    ' 572 for input 8.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.848"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 3" Then

                    ' Input 3: 866 - 46 = 820 for slot 1, 565 for slot 13 and 802 for slot 14.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.820")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.826")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.832")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.838")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.844")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.814")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.805")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.808")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.809")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.807")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.806")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.810")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.565"))  'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.802"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 4" Then

                    ' Input 4: 820 - 46 = 774 for slot 1. These last arcs match v1 input 4, but
                    ' the prefix differs.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.774")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.780")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.786")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.792")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.798")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.768")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.759")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.762")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.763")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.761")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.760")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.764")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.566")) 'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.756"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 5" Then

                    ' Input 5: 774 - 46 = 728 for slot 1, 567 for slot 13 and 710 for slot 14.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.728")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.734")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.740")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.746")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.752")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.722")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.713")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.716")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.717")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.715")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.714")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.718")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.567")) 'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.710"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 6" Then

                    ' Input 6: 728 - 46 = 682 for slot 1, 568 for slot 13 and 664 for slot 14.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.682")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.688")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.694")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.700")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.706")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.676")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.667")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.670")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.671")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.669")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.668")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.672")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.568")) 'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.664"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 7" Then

                    ' Input 7: 682 - 46 = 636 for slot 1, 569 for slot 13 and 618 for slot 14.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.636")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.642")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.648")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.654")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.660")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.630")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.621")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.624")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.625")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.623")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.622")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.626")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.569")) 'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.618"))  'Analog/Net

                ElseIf cmbInputNo.Text = "Input 8" Then

                    ' Input 8: 636 - 46 = 590 for slot 1, 570 for slot 13 and 572 for slot 14.
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.590")) 'release
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.596")) 'attack
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.602")) 'Soft Knee
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.608")) 'THresh
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.614")) 'Ratio

                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.584")) 'Audio Path Rt
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.575")) 'Corresp # tag
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.578")) 'Byteplace 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.579")) 'byteplace 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.577")) 'bit 1
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.576")) 'bit 2
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.580")) 'conversion
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.570")) 'ByPass Comp.limiter
                    myMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.572"))  'Analog/Net

                End If

            End If

            Dim myResponseMessage As ResponseMessage
            ' Sends every variable in one GET to the address in strIP and waits for the reply
            ' before the form continues; an exception thrown here skips every control update.
            myResponseMessage = myManager.GetResponse(myMessage, strIP)

            ' Only a NoError reply updates controls; any other status leaves them all as they
            ' were.
            Select Case myResponseMessage.ErrorStatus

                Case ErrorStatus.NoError

                    ' Starts at 0 so the first returned variable goes to slot 1.
                    iCount = 0

                    ' Walks the reply in order. The number of values read equals the number of
                    ' variables returned, so a reply with no variables leaves every slot at 0.
                    For Each varBind In myResponseMessage.Variables
                        strOID = varBind.Value.ToString

                        ' Val reads the leading number of the text and gives 0 for text that is
                        ' not numeric. The Double is then rounded to Integer half-to-even, so
                        ' "3.5" stores 4 and "2.5" stores 2; a number too large for Integer throws
                        ' OverflowException.
                        iHoldValue(iCount + 1) = Val(varBind.Value.ToString)

                        iCount = iCount + 1
                    Next

                    ' The first EQ box takes slot 6, the seventh value requested, not slot 1.
                    txtEQ1.Text = Eq_ValtodB(iHoldValue(6))
                    ' The shape's Y comes from the displayed text rather than the raw value, so
                    ' the marker always matches what txtEQ1 shows; X stays fixed at 21.
                    RectangleShape9.Location = New Point(21, EQconv(txtEQ1.Text))

                    ' Slots 1 to 5 fill the second to sixth boxes. Their markers sit 39 pixels
                    ' apart in X: 60, 99, 138, 177 and 216.
                    txtEq2.Text = Eq_ValtodB(iHoldValue(1))
                    RectangleShape10.Location = New Point(60, EQconv(txtEq2.Text))

                    txtEq3.Text = Eq_ValtodB(iHoldValue(2))
                    RectangleShape11.Location = New Point(99, EQconv(txtEq3.Text))

                    txtEq4.Text = Eq_ValtodB(iHoldValue(3))
                    RectangleShape12.Location = New Point(138, EQconv(txtEq4.Text))

                    txtEq5.Text = Eq_ValtodB(iHoldValue(4))
                    RectangleShape13.Location = New Point(177, EQconv(txtEq5.Text))

                    txtEq6.Text = Eq_ValtodB(iHoldValue(5))
                    RectangleShape14.Location = New Point(216, EQconv(txtEq6.Text))

                    'TrkThreshold.Value= transfer function for threshold value
                    TrkThreshold.Value = ThresholdVal2Pos(CStr(iHoldValue(7)))

                    ' Slot 8 sets the attack trackbar; the label below is computed from the
                    ' trackbar position, not from the raw value.
                    trkAttack.Value = AttckVal2Pos(CStr(iHoldValue(8)))
                    ' Position 1 reads as 1 ms, positions 2 to 99 as 10 ms steps from 10 ms, and
                    ' anything else as 1 second.
                    If trkAttack.Value = 1 Then
                        txtAttack.Text = "1 ms"
                    ElseIf trkAttack.Value > 1 And trkAttack.Value < 100 Then
                        ' Position 2 gives 10 ms, position 5 gives (5 - 1) * 10 = 40 ms, and
                        ' position 99 gives 980 ms.
                        txtAttack.Text = (trkAttack.Value - 1) * 10 & " ms"
                    Else
                        ' Reached for position 0 and for 100 or above.
                        txtAttack.Text = "1 second"
                    End If

                    ' Slot 9 sets the release trackbar through its converter.
                    trkRelease.Value = ReleaseVal2Pos(CStr(iHoldValue(9)))
                    ' Shows the unconverted slot 9 number beside the trackbar.
                    txtReleaseMon.Text = iHoldValue(9)

                    ' Slot 10 sets the ratio trackbar.
                    trkRatio.Value = RatioVal2Pos(CStr(iHoldValue(10)))

                    ' The label uses the trackbar position, so position 4 shows " 4:1" with its
                    ' leading space, while txtRatioMon shows the raw slot 10 value.
                    TxtRatio.Text = " " & trkRatio.Value & ":1"
                    txtRatioMon.Text = iHoldValue(10)

                    ' Slot 11 sets the soft-knee trackbar.
                    trkSoftKnee.Value = SoftKneeVal2Pos(CStr(iHoldValue(11)))
                    ' "/" divides as floating point, so position 3 shows "1.5 dB" and position 4
                    ' shows "2 dB".
                    txtSoftKnee.Text = trkSoftKnee.Value / 2 & " dB"

                    ' Slot 12 drives the bypass box: only 0 clears it, and any other value,
                    ' including a negative one, checks it.
                    If iHoldValue(12) = 0 Then
                        chkByPassCL.Checked = False
                    Else
                        chkByPassCL.Checked = True
                    End If

                    ' Slot 13 is turned into a Y position for the input-level slider; X stays at
                    ' 20.
                    SliderInputLevel.Location = New Point(20, InValToSlider(iHoldValue(13)))

                    ' Both texts are worked back from the slider's new Y, so they describe where
                    ' the slider ended up, not the raw slot 13 value.
                    txtIN.Text = InSliderToVal(SliderInputLevel.Location.Y)
                    lblInLevel.Text = InSliderTodB(SliderInputLevel.Location.Y)

                    ' Only v2 lists request slot 14, so only v2 reads the analog/network choice
                    ' from the unit.
                    If DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                        ' A value of exactly 1 selects analog; 0, 2 or any other value selects
                        ' network.
                        If iHoldValue(14) = 1 Then
                            btnAnalogIN.Checked = True
                            btnNetworkIN.Checked = False
                        Else
                            btnAnalogIN.Checked = False
                            btnNetworkIN.Checked = True
                        End If
                    Else
                        ' v1 units have no slot 14 to read, so analog is always checked here;
                        ' btnNetworkIN is not set in this branch.
                        btnAnalogIN.Checked = True
                    End If
                ' A reply with an error status reaches here, and no control is changed.
                Case Else

                    ' Shows the status name from the reply, such as its enum text.
                    MsgBox("There was an error in GetInputs: " & myResponseMessage.ErrorStatus.ToString)
            End Select

        Catch ex As Exception
            ' Any exception ends here, including a converted value outside a trackbar's Minimum to
            ' Maximum range. Controls set earlier in the list keep their new values, and the
            ' exception text is shown.
            MsgBox("There was an error in GetInputs: " & ex.Message)
        End Try

    End Sub

End Class
