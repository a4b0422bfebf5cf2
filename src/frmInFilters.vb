' Shows and changes one input high-pass filter setting on a remote unit over SNMP. On load,
' GetInputFilters reads a single integer from the unit and matches it against five constants to
' choose the cmbHz1 entry. Pressing OK runs SetInputFilters, which maps the chosen entry to six
' integers and writes them in one Set request into six groups of six OIDs, then the form closes.
' The first OID of the first group is the one the load step reads back, and both methods send
' through a ManagerSlave built on Manager1 to strIP.
Imports Dart.Snmp
Imports Dart.Snmp.SimpleType
Public Class frmInFilters

    ''' <summary>
    ''' The write runs before Close, so any error message box appears while the form is still open.
    ''' SetInputFilters catches its own exceptions, so the form closes whether or not the write
    ''' succeeded.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SetInputFilters()
        Me.Close()

    End Sub

    Private Sub frmInFilters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GetInputFilters()

    End Sub

    ''' <summary>
    ''' Requests only OID .836, the slot SetInputFilters fills with values(1). The five constants
    ''' below must stay equal to the values(1) constants there, or the combo will not be set.
    ''' </summary>
    Private Sub GetInputFilters()

        Dim i As Integer
        ' Indexed from 1 so the first returned variable lands in values(1); index 0 stays unused.
        Dim values(1) As Long


        Try

            Dim slave As New ManagerSlave(Manager1)
            Dim request As New GetMessage

            'input high pass filter
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.836")) 'hp1

            Dim response As ResponseMessage = slave.GetResponse(request, strIP)
            ' On a nonzero ErrorStatus, values(1) keeps its initial 0, which matches no branch
            ' below, so the combo keeps its current text.
            If response.ErrorStatus = 0 Then
                i = 1

                Dim v As Variable

                Dim vals As String

                For Each v In response.Variables
                    vals = v.Value.ToString
                    ' Val reads the leading number of the value's text, and the result is stored
                    ' as a Long; text that is not numeric yields 0.
                    values(i) = Val(v.Value.ToString)
                    i = i + 1
                Next

            End If

            ' Only values(1) is compared, and a value outside these five leaves cmbHz1 unchanged.
            ' Example: reading 2106329422 selects "80 Hz".
            If values(1) = 2137120440 Then
                cmbHz1.Text = "20 Hz"
            ElseIf values(1) = 2126807194 Then
                cmbHz1.Text = "40 Hz"
            ElseIf values(1) = 2116543617 Then
                cmbHz1.Text = "60 Hz"
            ElseIf values(1) = 2106329422 Then
                cmbHz1.Text = "80 Hz"
            ElseIf values(1) = 2083526559 Then
                cmbHz1.Text = "125 Hz"
            End If

        Catch ex As Exception

            ' Any exception while building, sending or reading the request ends here, before
            ' cmbHz1 is touched.
            MsgBox("error getting input filter values")

        End Try

    End Sub

    ''' <summary>
    ''' Builds six integers from the cmbHz1 text and writes them with one SNMP Set. The values array
    ''' has upper bound 6, and slot 0 is never sent. Every constant fits in Integer: the largest is
    ''' 2147476288, against a maximum of 2147483647.
    ''' </summary>
    Private Sub SetInputFilters()
        'input filters
        Dim values(6) As Integer


        ' The combo is a drop-down list, so its text is always one of the five items. An
        ' exception shows a message and leaves booDSPDirty unchanged.
        Try

            'high pass filters
            If cmbHz1.Text = "20 Hz" Then
                ' Slots 3 and 4 always hold the same value, and slots 5 and 6 are always 1.
                values(1) = 2137120440
                values(2) = 2143184991
                values(3) = 2147476288
                values(4) = 2147476288
                values(5) = 1
                values(6) = 1
            ElseIf cmbHz1.Text = "40 Hz" Then
                ' Each branch differs only in its four distinct constants. values(1) here must
                ' match the "40 Hz" test in GetInputFilters.
                values(1) = 2126807194
                values(2) = 2138894959
                values(3) = 2147454210
                values(4) = 2147454210
                values(5) = 1
                values(6) = 1
            ElseIf cmbHz1.Text = "60 Hz" Then
                values(1) = 2116543617
                values(2) = 2134613557
                values(3) = 2147417414
                values(4) = 2147417414
                values(5) = 1
                values(6) = 1
            ElseIf cmbHz1.Text = "80 Hz" Then
                values(1) = 2106329422
                values(2) = 2130340787
                values(3) = 2147365900
                values(4) = 2147365900
                values(5) = 1
                values(6) = 1
            ElseIf cmbHz1.Text = "125 Hz" Then
                ' Example round trip: "125 Hz" sends 2083526559 to .836 and the other five first
                ' slots. Reading .836 back then gives 2083526559, which GetInputFilters maps to
                ' "125 Hz".
                values(1) = 2083526559
                values(2) = 2120758631
                values(3) = 2147196181
                values(4) = 2147196181
                values(5) = 1
                values(6) = 1
            End If

            Dim slave As New ManagerSlave(Manager1)
            Dim request As New SetMessage

            ' Sets use the community "Private", while the read in GetInputFilters sets none.
            request.Community = "Private"

            'input high pass filters
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.836", New [Integer](values(1))))
            ' Each group is interleaved from its first OID: values(1), values(3) and values(5) go
            ' to offsets 0, 1 and 2, and values(2), values(4) and values(6) go to offsets 3, 4 and
            ' 5. This one goes to 836 + 3 = 839.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.839", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.837", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.840", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.838", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.841", New [Integer](values(6))))

            ' The same six values repeat in five more groups, whose first OID drops by 51 each
            ' time: 785, 734, 683, 632 and 581.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.785", New [Integer](values(1))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.788", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.786", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.789", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.787", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.790", New [Integer](values(6))))

            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.734", New [Integer](values(1))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.737", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.735", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.738", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.736", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.739", New [Integer](values(6))))

            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.683", New [Integer](values(1))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.686", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.684", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.687", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.685", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.688", New [Integer](values(6))))

            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.632", New [Integer](values(1))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.635", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.633", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.636", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.634", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.637", New [Integer](values(6))))

            ' Lowest group, at 581 = 836 - 5 × 51. With it, the request carries 36 variables.
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.581", New [Integer](values(1))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.584", New [Integer](values(2))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.582", New [Integer](values(3))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.585", New [Integer](values(4))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.583", New [Integer](values(5))))
            request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.586", New [Integer](values(6))))

            ' All 36 variables travel in one request, so ErrorStatus reports on the request as a
            ' whole.
            Dim response As ResponseMessage = slave.GetResponse(request, strIP)
            ' Only a zero status sets booDSPDirty. A nonzero one shows the numeric status and
            ' leaves the flag as it was.
            If response.ErrorStatus = 0 Then
                booDSPDirty = True
            Else
                MsgBox("There was an error with the Set Input Filters operation: " & response.ErrorStatus.ToString, MsgBoxStyle.OkOnly)
            End If

        Catch ex As Exception

            ' The message shows no detail from ex, so the cause of the failure is not displayed.
            MsgBox("error setting input filter values")

        End Try

    End Sub

End Class
