' Reads one input's settings from an audio device over SNMP and loads them into the form's EQ and
' input-level controls. GetInputs8000 builds a single GET request whose variable list depends on
' two pieces of form state. DeviceMode chooses one of three OID families and the text of
' cmbInputNo chooses a group of OIDs within that family. The request goes to the address in strIP
' through a ManagerSlave wrapped around Manager1, and the returned values are copied in order into
' a local buffer. Each value is then passed through conversion helpers and written to text boxes,
' rectangle shapes and the SliderInputLevel8000 slider, so what a result means depends only on its
' position in the request. Nothing happens when booDemoMode is set, and SNMP or runtime failures
' are shown in message boxes rather than raised to the caller.
Imports Dart.Snmp

Partial Public Class frmInput
    Inherits Form


    ''' <summary>
    ''' DeviceMode, strIP and cmbInputNo must hold their intended values before this is called. The
    ''' method only changes form controls and shows message boxes. Reply values are matched to
    ''' controls purely by index, so the OIDs in each branch must keep the order the display code
    ''' expects: EQ values first, input-level value last.
    ''' </summary>
    Sub GetInputs8000()

        ' Buffer for the reply values, used from index 1 so tmp(n) holds the nth variable; index 0
        ' is never written. The bound of 9 leaves indices 1 through 9, enough for the seven or
        ' eight variables any branch requests. It is a String array, so each numeric result from
        ' Val is held in its string form.
        Dim tmp(9) As String
        ' Running position in the reply, reset to 0 before each copy loop.
        Dim i As Integer

        ' Demo mode returns before any SNMP object is created or any request is sent, so every
        ' control keeps its current value.
        If booDemoMode = True Then
            Exit Sub
        End If


        ' Any exception from building the request, the network call or the value conversions lands
        ' in the single Catch at the end. Controls already assigned before the exception keep
        ' their new values, so the form can be left partly updated.
        Try

            ' Filled in by the branches below. It is sent only if DeviceMode matches one of the
            ' three families again in the second If chain.
            Dim message As GetMessage
            'Define the SNMP Manager
            Dim manager As ManagerSlave
            ' GetResponse on this object is used below as a call that returns the reply directly,
            ' so the display code runs only after the device has answered or the call has thrown.
            manager = New ManagerSlave(Manager1)

            ' The message starts empty and each branch appends variables in a fixed order. If
            ' DeviceMode matches a family but the combo text matches none of its cases, the
            ' request is sent with no variables.
            message = New GetMessage

            ' DeviceMode selects the OID prefix. The three families differ in the arcs before the
            ' final one, and the same network label maps to different final arcs in each family,
            ' so the tables cannot be shared between modes.
            If DeviceMode = "DS8000 v1" Then

                ' In the v1 family each network has six EQ OIDs whose final arcs rise in steps of
                ' 6 (Network 1: 686, 692, up to 716), followed by one separate OID for the input
                ' level, giving seven variables.
                If cmbInputNo.Text = "Network 1" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.686"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.692"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.698"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.704"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.710"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.716"))
                    ' The seventh OID's final arc counts up by one per network, from 567 for
                    ' Network 1 to 574 for Network 8. Its value lands in tmp(7), which the v1
                    ' display code uses for the level slider.
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.567"))

                ElseIf cmbInputNo.Text = "Network 2" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.650"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.656"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.662"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.668"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.674"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.680"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.568"))

                ElseIf cmbInputNo.Text = "Network 3" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.834"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.840"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.846"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.852"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.858"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.864"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.569"))

                ElseIf cmbInputNo.Text = "Network 4" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.798"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.804"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.810"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.816"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.822"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.828"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.570"))

                ElseIf cmbInputNo.Text = "Network 5" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.758"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.764"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.770"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.776"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.782"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.788"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.571"))

                ElseIf cmbInputNo.Text = "Network 6" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.722"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.728"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.734"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.740"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.746"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.752"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.572"))

                ElseIf cmbInputNo.Text = "Network 7" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.614"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.620"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.626"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.632"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.638"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.644"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573"))

                ElseIf cmbInputNo.Text = "Network 8" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.578"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.584"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.590"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.596"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.602"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.608"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.574"))

                ElseIf Mid(cmbInputNo.Text, 1, 13) = "Network 7 & 8" Then

                    ' Reached only when the text starts with "Network 7 & 8". Mid(text, 1, 13)
                    ' takes the first 13 characters, exactly the length of that label, so any
                    ' suffix after it still matches while the exact comparisons above fail for
                    ' such text. In v1 this requests the same seven OIDs as Network 7.
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.614"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.620"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.626"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.632"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.638"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.644"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573"))

                End If


            ElseIf DeviceMode = "DS8000 v2" Then

                ' The v2 family requests eight variables per network: seven EQ OIDs stepping by 6,
                ' then one input-level OID whose final arc runs from 293 to 300. Network groups
                ' step down by 59 in their first arc; for example, Network 1 starts at 734 and
                ' Network 2 at 675.
                If cmbInputNo.Text = "Network 1" Then       '8000+ group low of 96k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.734"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.740"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.746"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.752"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.758"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.764"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.770"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.293"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 2" Then   ' high of 96k, low of 192k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.675"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.681"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.687"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.693"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.699"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.705"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.711"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.294"))    '1k mark


                ElseIf cmbInputNo.Text = "Network 3" Then       'High of 192k, Low of 384k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.616"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.622"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.628"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.634"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.640"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.646"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.652"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.295"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 4" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.557"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.563"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.569"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.575"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.581"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.587"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.593"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.296"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 5" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.498"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.504"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.510"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.516"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.522"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.528"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.534"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.297"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 6" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.439"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.445"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.451"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.457"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.463"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.469"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.475"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.298"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 7" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.380"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.386"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.392"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.398"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.404"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.410"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.416"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 8" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.321"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.327"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.333"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.339"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.345"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.351"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.357"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.300"))    '1k mark

                ElseIf Mid(cmbInputNo.Text, 1, 13) = "Network 7 & 8" Then

                    ' As in v1, the combined label reuses the Network 7 OIDs, including its level
                    ' arc 299.
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.380"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.386"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.392"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.398"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.404"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.410"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.416"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299"))    '1k mark

                End If

            ElseIf DeviceMode = "DS8000 v3" Then

                ' The v3 family uses the same eight-variable layout as v2. Its network groups are
                ' 51 apart in their first arc (845, 794, 743, and so on), and its level arcs run
                ' from 570 to 575. This family has no separate cases for "Network 7" or "Network
                ' 8"; only the combined label is listed after Network 6.
                If cmbInputNo.Text = "Network 1" Then       '8000+ group low of 96k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.845"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.851"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.857"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.863"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.869"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.875"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.881"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.570"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 2" Then   ' high of 96k, low of 192k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.794"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.800"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.806"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.812"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.818"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.824"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.830"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.571"))    '1k mark

                ElseIf cmbInputNo.Text = "Network 3" Then       'High of 192k, Low of 384k

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.743"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.749"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.755"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.761"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.767"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.773"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.779"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.572")) '1k mark

                ElseIf cmbInputNo.Text = "Network 4" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.692"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.698"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.704"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.710"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.716"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.722"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.728"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.573")) '1k mark

                ElseIf cmbInputNo.Text = "Network 5" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.641"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.647"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.653"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.659"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.665"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.671"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.677"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.574")) '1k mark


                ElseIf cmbInputNo.Text = "Network 6" Then

                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.590"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.596"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.602"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.608"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.614"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.620"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.626"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.575")) '1k mark

                ElseIf Mid(cmbInputNo.Text, 1, 13) = "Network 7 & 8" Then

                    ' The combined v3 label asks for two consecutive arcs, 576 and 577, and no EQ
                    ' values. The display code below uses only the first reply value, for the
                    ' level slider.
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.576"))
                    message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.577")) '1k mark

                End If

            End If


            ' DeviceMode is tested again here to choose how reply values map to controls. A
            ' DeviceMode outside the three names builds no request and sends nothing, leaving the
            ' controls as they were.
            If DeviceMode = "DS8000 v1" Then

                Dim response As ResponseMessage
                ' strIP is the target address. An SNMP reply lists its variables in the same order
                ' as the request, which is what lets the loop below place them by index.
                response = manager.GetResponse(message, strIP)

                ' Any nonzero ErrorStatus skips all control updates, so the form keeps its
                ' previous values and only the message box reports the status code.
                If response.ErrorStatus = 0 Then

                    'Loop through variables in the response
                    i = 0
                    ' Copies each value into tmp starting at index 1. For a seven-variable v1
                    ' reply, tmp(1) to tmp(7) are filled and tmp(8) and tmp(9) stay Nothing.
                    For Each snmpVariable As Variable In response.Variables
                        Dim vari As String
                        vari = snmpVariable.Value.ToString()
                        ' Val parses the leading numeric part of the value's text and returns 0
                        ' when there is none; for example, "-12" becomes -12 and "abc" becomes 0.
                        ' The Double is then stored back into tmp as a string.
                        tmp(i + 1) = Val(snmpVariable.Value.ToString)
                        i += 1
                    Next


                    ' Each EQ pair first writes the converted value to a text box and then
                    ' positions the matching rectangle from that text, so the shape's vertical
                    ' position follows what the text box shows, not the raw value. The X
                    ' coordinates 17, 50, 84, 117, 150 and 181 are fixed columns, one per EQ
                    ' control.
                    txtEQ1S.Text = Eq_ValtodB(tmp(1))
                    RectangleShape2.Location = New Point(17, EQconv(txtEQ1S.Text))
                    txtEQ2S.Text = Eq_ValtodB(tmp(2))
                    RectangleShape3.Location = New Point(50, EQconv(txtEQ2S.Text))
                    txtEQ3S.Text = Eq_ValtodB(tmp(3))
                    RectangleShape4.Location = New Point(84, EQconv(txtEQ3S.Text))
                    txtEQ4S.Text = Eq_ValtodB(tmp(4))
                    RectangleShape5.Location = New Point(117, EQconv(txtEQ4S.Text))
                    txtEQ5S.Text = Eq_ValtodB(tmp(5))
                    RectangleShape6.Location = New Point(150, EQconv(txtEQ5S.Text))
                    txtEQ6S.Text = Eq_ValtodB(tmp(6))
                    RectangleShape7.Location = New Point(181, EQconv(txtEQ6S.Text))
                    ' In v1 the seventh value drives the level. The slider is moved first, and
                    ' txtIN and Label16 are then computed from the slider's resulting Y, not from
                    ' tmp(7).
                    SliderInputLevel8000.Location = New Point(20, InValToSlider(tmp(7)))
                    ' The value travels from raw number to slider Y to displayed text, so any
                    ' change to how InValToSlider maps values to Y also changes what txtIN and
                    ' Label16 show.
                    txtIN.Text = InSliderToVal(SliderInputLevel8000.Location.Y)
                    Label16.Text = InSliderTodB(SliderInputLevel8000.Location.Y)


                Else
                    ' Shows only the numeric SNMP error status, after which the method ends
                    ' without touching any control.
                    MsgBox("There was an error in GetInputs8000v1: " & response.ErrorStatus.ToString)
                End If

            ElseIf DeviceMode = "DS8000 v2" Then

                ' Same request-and-copy sequence as v1. The eight-value layout adds a seventh EQ
                ' value and moves the level to tmp(8).
                Dim response As ResponseMessage
                response = manager.GetResponse(message, strIP)

                If response.ErrorStatus = 0 Then

                    'Loop through variables in the response
                    i = 0
                    For Each snmpVariable As Variable In response.Variables
                        Dim vari As String
                        vari = snmpVariable.Value.ToString()
                        tmp(i + 1) = Val(snmpVariable.Value.ToString)
                        i += 1
                    Next


                    txtEQ1S.Text = Eq_ValtodB(tmp(1))
                    RectangleShape2.Location = New Point(17, EQconv(txtEQ1S.Text))
                    txtEQ2S.Text = Eq_ValtodB(tmp(2))
                    RectangleShape3.Location = New Point(50, EQconv(txtEQ2S.Text))
                    txtEQ3S.Text = Eq_ValtodB(tmp(3))
                    RectangleShape4.Location = New Point(84, EQconv(txtEQ3S.Text))
                    txtEQ4S.Text = Eq_ValtodB(tmp(4))
                    RectangleShape5.Location = New Point(117, EQconv(txtEQ4S.Text))
                    txtEQ5S.Text = Eq_ValtodB(tmp(5))
                    RectangleShape6.Location = New Point(150, EQconv(txtEQ5S.Text))
                    txtEQ6S.Text = Eq_ValtodB(tmp(6))
                    RectangleShape7.Location = New Point(181, EQconv(txtEQ6S.Text))
                    ' The seventh EQ value goes to txtEQ8S and to RectangleShape8 at X 214. This
                    ' method writes these two controls only in the v2 and v3 paths, so in v1 mode
                    ' they keep whatever they held before.
                    txtEQ8S.Text = Eq_ValtodB(tmp(7))
                    RectangleShape8.Location = New Point(214, EQconv(txtEQ8S.Text))
                    ' The level comes from tmp(8) here, the last of the eight values, using the
                    ' same slider-first order as in v1.
                    SliderInputLevel8000.Location = New Point(20, InValToSlider(tmp(8)))
                    txtIN.Text = InSliderToVal(SliderInputLevel8000.Location.Y)
                    Label16.Text = InSliderTodB(SliderInputLevel8000.Location.Y)


                Else
                    ' Same failure handling as v1, with a v2 prefix in the message text.
                    MsgBox("There was an error in GetInputs8000v2: " & response.ErrorStatus.ToString)
                End If

            ElseIf DeviceMode = "DS8000 v3" Then

                Dim response As ResponseMessage
                response = manager.GetResponse(message, strIP)

                If response.ErrorStatus = 0 Then

                    'Loop through variables in the response
                    i = 0
                    ' Same copy loop as the other modes. For the two-variable "Network 7 & 8"
                    ' request, only tmp(1) and tmp(2) are filled.
                    For Each snmpVariable As Variable In response.Variables
                        Dim vari As String
                        vari = snmpVariable.Value.ToString()
                        tmp(i + 1) = Val(snmpVariable.Value.ToString)
                        i += 1
                    Next

                    ' The same Mid prefix test used when building the request decides the layout
                    ' here, so both checks must change together if the label changes. Otherwise
                    ' the EQ display would read tmp entries the request never asked for.
                    If Mid(cmbInputNo.Text, 1, 13) <> "Network 7 & 8" Then

                        ' Single-network v3 replies use the same eight-value layout and the same
                        ' controls and columns as v2.
                        txtEQ1S.Text = Eq_ValtodB(tmp(1))
                        RectangleShape2.Location = New Point(17, EQconv(txtEQ1S.Text))
                        txtEQ2S.Text = Eq_ValtodB(tmp(2))
                        RectangleShape3.Location = New Point(50, EQconv(txtEQ2S.Text))
                        txtEQ3S.Text = Eq_ValtodB(tmp(3))
                        RectangleShape4.Location = New Point(84, EQconv(txtEQ3S.Text))
                        txtEQ4S.Text = Eq_ValtodB(tmp(4))
                        RectangleShape5.Location = New Point(117, EQconv(txtEQ4S.Text))
                        txtEQ5S.Text = Eq_ValtodB(tmp(5))
                        RectangleShape6.Location = New Point(150, EQconv(txtEQ5S.Text))
                        txtEQ6S.Text = Eq_ValtodB(tmp(6))
                        RectangleShape7.Location = New Point(181, EQconv(txtEQ6S.Text))
                        txtEQ8S.Text = Eq_ValtodB(tmp(7))
                        RectangleShape8.Location = New Point(214, EQconv(txtEQ8S.Text))
                        SliderInputLevel8000.Location = New Point(20, InValToSlider(tmp(8)))
                        txtIN.Text = InSliderToVal(SliderInputLevel8000.Location.Y)
                        Label16.Text = InSliderTodB(SliderInputLevel8000.Location.Y)

                    Else
                        ' Only the first reply value, from arc 576, sets the level. The second
                        ' value is copied into tmp(2) but is not shown.
                        SliderInputLevel8000.Location = New Point(20, InValToSlider(tmp(1)))
                        txtIN.Text = InSliderToVal(SliderInputLevel8000.Location.Y)
                        Label16.Text = InSliderTodB(SliderInputLevel8000.Location.Y)

                    End If


                Else
                    ' Same failure handling as the other modes, with a v3 prefix in the message
                    ' text.
                    MsgBox("There was an error in GetInputs8000v3: " & response.ErrorStatus.ToString)
                End If

            End If

        Catch ex As Exception
            ' Visual Basic fills the Err object when a Catch block runs, so Err.Description holds
            ' the caught exception's message here. The text is appended directly after the fixed
            ' prefix.
            MsgBox("Error in GetInputs8000" & Err.Description)
        End Try

    End Sub


End Class
