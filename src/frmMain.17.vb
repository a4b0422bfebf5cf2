Imports Dart.Snmp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Methods Specific for PPP"
    ''' <summary>
    ''' Reads the selected model's values from the unit at tmpIP with SNMP GET requests and stores
    ''' each one as a number in holdInputValues. Each model sends its own fixed batches of OIDs.
    ''' Each batch writes into a fixed block of slots, so a slot's meaning depends on which model
    ''' was read. Slot 0 is never written. The highest slot used is 112, so holdInputValues must
    ''' accept indices up to 112. Nothing is cleared first, so slots a model does not write keep
    ''' whatever an earlier call left in them.
    ''' </summary>
    Private Sub InputValuesToArray(tmpIP As String, tmpDeviceMode As String)
        ' Fetches one unit's values over SNMP and lays them into the form-level holdInputValues
        ' table, with the request layout picked by the model text in tmpDeviceMode. One early exit
        ' and then a single If/ElseIf chain choose the branch, so at most one branch runs per
        ' call. Inside a branch each batch takes the same four steps: build a GetMessage of OIDs,
        ' send it to tmpIP through a ManagerSlave built on the form's Manager1, check ErrorStatus,
        ' then copy the returned values through Val into consecutive slots from a fixed start.
        ' Batches run in sequence, each waiting for its reply before the next is built, and a
        ' failed batch only shows a message box. Callers must read the table back using the same
        ' model text they passed in, since each branch fixes its own slot layout.
        Dim holdMstrfrqrange As String
        Dim holdMstrfrqstep As String
        Dim holdMstrpwrmon As String
        Dim holdMstrtgtfm As String

        ' This model returns before any request is sent, so the table is left exactly as it was. A
        ' mode string that matches none of the branches below also sends nothing and changes
        ' nothing.
        If tmpDeviceMode = "DS8000 v4" Then
            ' Because the exit comes before any ManagerSlave is built, Manager1 is not used at all
            ' for this model and no message box can appear, whatever unit tmpIP names.
            Exit Sub
        End If

        ' Layout for these models: four batches of 26 values, written to slots 1-26, 29-54, 57-82
        ' and 85-110. The batch start slots are 28 apart, so slots 27-28, 55-56, 83-84 and 111-112
        ' are never written by this branch.
        If tmpDeviceMode = "DS3008 v1" Or tmpDeviceMode = "DS3002 v1" Then

            ' Each batch builds its own ManagerSlave around the form's Manager1. Every request and
            ' its response stay separate from the other batches.
            Dim _Manager As New ManagerSlave(Manager1)
            ' A new, empty GetMessage for this batch. The Add calls below fill it with Variable
            ' objects built from OID strings alone, and the whole list goes out as one request.
            ' Every OID in this branch shares one long prefix and differs only in its final arc.
            ' Each model branch below uses its own distinct prefix, so an OID list cannot be moved
            ' from one branch to another unchanged.
            Dim _Message As New GetMessage()
            ' _Response holds Nothing until the GetResponse call assigns it. Every read of
            ' ErrorStatus and Variables comes after that assignment, so the order of those lines
            ' must stay as it is.
            Dim _Response As ResponseMessage
            ' Order matters. The response returns values in the same order as these Add calls, and
            ' the loop below maps the first value to slot 1, the second to slot 2, and so on.
            ' Inserting, removing or swapping a line moves every later value in this batch to a
            ' different slot. A batch may grow by at most two entries before it reaches slot 29,
            ' which the next batch starts at.
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.906"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.912"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.918"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.924"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.930"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.900"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.891"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.894"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.895"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.893"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.892"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.896"))
            ' Thirteenth entry, so with a full reply its value lands in slot 13. The 26 entries
            ' form two runs of 13, each run closing with an OID whose final arc lies in the
            ' 573-580 set. Each batch of this branch closes its two runs with the next two members
            ' of that set.
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.573"))
            ' Fourteenth entry, opening the second run of 13. It fills slot 14, so the second run
            ' covers slots 14-26.
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.862"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.868"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.874"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.880"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.886"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.856"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.847"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.850"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.851"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.849"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.848"))
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.852"))
            ' Twenty-sixth and last entry of this batch. With a full reply it lands in slot 26,
            ' the last slot before the unwritten gap at 27-28.
            _Message.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.574"))
            ' Sends the whole batch as one GET to tmpIP and blocks until the response comes back
            ' or the call fails.
            _Response = _Manager.GetResponse(_Message, tmpIP)
            ' Slots are written only when the agent reports no error for the batch. On any
            ' non-zero ErrorStatus, none of this batch's slots change and the previous values
            ' stay. The following batches are still sent either way.
            If _Response.ErrorStatus = 0 Then
                ' The counter is declared inside the success branch, so it exists only when slots
                ' are about to be written. Each batch sets its own start value instead of carrying
                ' an index over from the batch before it.
                Dim iCounter As Integer
                ' Slot numbering starts at 1, which is why slot 0 stays unused.
                iCounter = 1

                ' One slot is written per variable actually returned. The number of slots filled
                ' follows the response, not the request list.
                For Each v As Variable In _Response.Variables
                    holdMstrfrqrange = CStr(v.Value.ToString)

                    ' Val reads the leading number in the text and ignores the rest. For example,
                    ' "-12.5" gives -12.5, "7 dB" gives 7, and a value with no leading digits
                    ' gives 0. A non-numeric value therefore lands in the table as 0, which cannot
                    ' be told apart from a real zero.
                    holdInputValues(iCounter) = Val(v.Value.ToString)
                    ' After a full 26-value reply the counter ends at 27, one past the last slot
                    ' written. If the agent returns only 20 values, slots 1-20 are refreshed and
                    ' slots 21-26 keep whatever they held before.
                    iCounter = iCounter + 1
                Next
            Else
                ' Reports the failed batch and carries on. No exception leaves this method from
                ' here, and the caller gets no other sign that this block was not refreshed.
                MsgBox("Error in InputValues to Array " & _Response.ErrorStatus.ToString())
            End If

            ' Second batch, 26 OIDs in the same grouping pattern as the first. It is written from
            ' slot 29.
            Dim _Manager2 As New ManagerSlave(Manager1)
            ' Second request object for the same unit. Nothing from the first batch's message or
            ' reply is reused, so the first batch's outcome cannot change what this batch asks
            ' for.
            Dim _Message2 As New GetMessage()
            Dim _Response2 As ResponseMessage
            ' First entry of the second batch. With a full reply it lands in slot 29, and each
            ' following entry lands one slot higher, ending at slot 54.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.818"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.824"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.830"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.836"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.842"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.812"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.803"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.806"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.807"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.805"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.804"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.808"))
            ' Thirteenth entry, slot 41 (29 + 12). It closes the first run of 13 in this batch
            ' with final arc 575, following the 573 and 574 that close the first batch's runs.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.575"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.774"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.780"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.786"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.792"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.798"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.768"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.759"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.762"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.763"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.761"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.760"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.764"))
            ' Last entry, slot 54 (29 + 25). The next batch starts at 57, so at most two more
            ' entries could be added here before a value would land in slot 57.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.576"))
            ' This request is sent only after the first batch has been fully handled. If the first
            ' batch failed, that includes waiting until the user closes its message box, since
            ' MsgBox does not return until then.
            _Response2 = _Manager2.GetResponse(_Message2, tmpIP)
            ' Checked per batch, so a failure in the first batch does not stop this one. For
            ' example, if batch one fails and this one succeeds, slots 29-54 are fresh while slots
            ' 1-26 still hold an earlier read.
            If _Response2.ErrorStatus = 0 Then
                Dim iCounter2 As Integer
                ' 29 is the first batch's start (1) plus the 28-slot block width. It is not 1 plus
                ' the 26 values actually read, which leaves slots 27 and 28 unwritten.
                iCounter2 = 29

                ' Walks the reply's Variables in order. The first returned value goes to slot 29,
                ' the second to slot 30, and so on.
                For Each v As Variable In _Response2.Variables
                    holdMstrfrqstep = CStr(v.Value.ToString)

                    ' Val skips blanks anywhere in the text, so "  42" gives 42 and "1 000" gives
                    ' 1000. It stops at the first character it cannot use, so "3,5" gives 3.
                    holdInputValues(iCounter2) = Val(v.Value.ToString)
                    ' With all 26 values returned, iCounter2 ends at 55, a slot this branch never
                    ' writes.
                    iCounter2 = iCounter2 + 1
                Next
            Else
                ' Every batch shows the same text with only the status number appended. For
                ' example, a status of 2 shows "Error in InputValues to Array 2", so the box alone
                ' does not say which batch failed.
                MsgBox("Error in InputValues to Array " & _Response2.ErrorStatus.ToString())
            End If

            ' Third batch of 26, written from slot 57.
            Dim _Manager3 As New ManagerSlave(Manager1)
            ' Third request object, built fresh like the others. Its 26 entries again form two
            ' runs of 13, closing with final arcs 577 and 578.
            Dim _Message3 As New GetMessage()
            Dim _Response3 As ResponseMessage
            ' First entry of the third batch, which lands in slot 57 with a full reply.
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.730"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.736"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.742"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.748"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.754"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.724"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.715"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.718"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.719"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.717"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.716"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.720"))
            ' Thirteenth entry, slot 69 (57 + 12), closing the first run of this batch.
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.577"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.686"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.692"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.698"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.704"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.710"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.680"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.671"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.674"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.675"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.673"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.672"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.676"))
            ' Last entry, slot 82 (57 + 25). Slots 83 and 84 then form the gap before the fourth
            ' batch.
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.578"))

            ' All four requests of this branch go to the one address passed in tmpIP, so all four
            ' blocks come from the same unit.
            _Response3 = _Manager3.GetResponse(_Message3, tmpIP)
            ' Only ErrorStatus decides whether this block is written. The count of returned
            ' variables is never compared with the 26 requested.
            If _Response3.ErrorStatus = 0 Then
                Dim iCounter3 As Integer
                ' 57 = 29 + 28, so slots 55 and 56 are skipped after the second batch ends at 54.
                iCounter3 = 57

                For Each v As Variable In _Response3.Variables
                    holdMstrpwrmon = CStr(v.Value.ToString)

                    ' Val also reads hex and octal prefixes, so "&H1F" gives 31 and "&O17" gives
                    ' 15. A reply text that starts with those characters is turned into a number
                    ' that way.
                    holdInputValues(iCounter3) = Val(v.Value.ToString)
                    ' Ends at 83 after a full 26-value reply. Slot 83 itself is left unwritten.
                    iCounter3 = iCounter3 + 1
                Next
            Else
                ' A failure here leaves slots 57-82 unchanged, and the fourth batch is still sent
                ' once the box is closed.
                MsgBox("Error in InputValues to Array " & _Response3.ErrorStatus.ToString())
            End If

            ' Fourth batch of 26, written from slot 85. It is the last block for these models and
            ' ends at slot 110.
            Dim _Manager4 As New ManagerSlave(Manager1)
            ' Fourth request object. Its two runs of 13 close with final arcs 579 and 580, the
            ' last pair of the 573-580 set.
            Dim _Message4 As New GetMessage()
            Dim _Response4 As ResponseMessage
            ' First entry of the fourth batch, slot 85.
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.642"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.648"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.654"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.660"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.666"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.636"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.627"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.630"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.631"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.629"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.628"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.632"))
            ' Thirteenth entry, slot 97 (85 + 12).
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.579"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.598"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.604"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.610"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.616"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.622"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.592"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.583"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.586"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.587"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.585"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.584"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.588"))
            ' Last entry, slot 110 (85 + 25). Slots 111 and 112 stay unwritten in this branch, so
            ' a table last filled by a DS3008 v2 or DS3002 v2 read keeps those two values.
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.580"))

            ' Last request of this branch. Once its reply is handled, control reaches the end of
            ' the If chain and the method returns.
            _Response4 = _Manager4.GetResponse(_Message4, tmpIP)
            If _Response4.ErrorStatus = 0 Then
                Dim iCounter4 As Integer
                ' 85 = 57 + 28, so slots 83 and 84 are skipped after the third batch ends at 82.
                iCounter4 = 85

                For Each v As Variable In _Response4.Variables
                    holdMstrtgtfm = CStr(v.Value.ToString)

                    ' Val accepts an exponent and a leading sign, so "2.5E1" gives 25 and "+3"
                    ' gives 3.
                    holdInputValues(iCounter4) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter4 at 111, one past slot 110.
                    iCounter4 = iCounter4 + 1
                Next
            Else
                ' This is the last batch, so a failure here ends the method as soon as the box is
                ' closed, with slots 85-110 still holding their earlier values.
                MsgBox("Error in InputValues to Array " & _Response4.ErrorStatus.ToString())
            End If

        ElseIf tmpDeviceMode = "DS3008 v2" Or tmpDeviceMode = "DS3002 v2" Then
            ' Layout for these models: four batches of 28 values, written contiguously to slots
            ' 1-28, 29-56, 57-84 and 85-112. The start slots match the other DS3008/DS3002 branch,
            ' so code reading slot 29, 57 or 85 finds the start of the same batch position for
            ' both. The values in between differ in count and OID.
            Dim _Manager1 As New ManagerSlave(Manager1)
            ' Each of this branch's four batches gets its own ManagerSlave, and all of them are
            ' built on the same form-level Manager1 object.
            Dim _Message1 As New GetMessage()
            Dim _Response1 As ResponseMessage
            ' 28 entries exactly fill slots 1-28. Adding any entry here makes its value overwrite
            ' slot 29 until the second batch succeeds. If the second batch fails, the overflow
            ' value stays in slot 29.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.912"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.918"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.924"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.930"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.936"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.906"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.897"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.900"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.901"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.899"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.898"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.902"))
            ' Thirteenth entry, slot 13, with final arc 563. The 28 entries form two runs of 14,
            ' and this entry is the second to last of the first run.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.563"))
            ' Fourteenth entry, slot 14, closing the first run of 14. The second run then covers
            ' slots 15-28, so the two runs of 14 make the 28 values that fill the block.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.894"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.866"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.872"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.878"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.884"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.890"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.860"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.851"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.854"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.855"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.853"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.852"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.856"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.564"))
            ' Twenty-eighth entry, which lands in slot 28, the last slot of the first block.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.848"))

            ' _Manager1 here is the local ManagerSlave created above, not the form's Manager1 that
            ' it wraps.
            _Response1 = _Manager1.GetResponse(_Message1, tmpIP)
            ' As in the other branches, a non-zero status keeps slots 1-28 as they were. Here no
            ' gap separates the blocks, so a stale block sits directly beside fresh ones.
            If _Response1.ErrorStatus = 0 Then
                Dim iCounter1 As Integer
                ' Writing starts at slot 1, so with 28 values this batch ends exactly at slot 28.
                iCounter1 = 1

                ' The reply's variable order decides the slot. With 28 values the loop covers
                ' slots 1 to 28.
                For Each v As Variable In _Response1.Variables
                    holdMstrfrqrange = CStr(v.Value.ToString)

                    ' Val reads a leading decimal point, so ".5" gives 0.5. A lone "-" gives 0.
                    holdInputValues(iCounter1) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter1 at 29, exactly the second batch's start. The
                    ' two numbers agree only because the list has 28 entries.
                    iCounter1 = iCounter1 + 1

                Next
            Else
                ' After the user closes this box, the second batch is still built and sent to the
                ' same tmpIP.
                MsgBox("Error in InputValues to Array " & _Response1.ErrorStatus.ToString())
            End If

            ' Second batch of 28, written to slots 29-56.
            Dim _Manager2 As New ManagerSlave(Manager1)
            ' Fresh request object. The second batch does not depend on the first batch's reply.
            Dim _Message2 As New GetMessage()
            Dim _Response2 As ResponseMessage
            ' Same rule as the first batch: 28 entries fill the block exactly. Any extra entry
            ' spills into slot 57, the third batch's first slot.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.820"))
            ' Second entry of this batch, slot 30 (29 + 1).
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.826"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.832"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.838"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.844"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.814"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.805"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.808"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.809"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.807"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.806"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.810"))
            ' Thirteenth entry, slot 41 (29 + 12), with final arc 565. The runs of 14 repeat the
            ' first batch's shape.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.565"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.802"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.774"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.780"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.786"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.792"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.798"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.768"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.759"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.762"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.763"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.761"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.760"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.764"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.566"))
            ' Twenty-eighth and last entry, which lands in slot 56 (29 + 27).
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.756"))
            ' Sent only after the first batch's reply, and any message box it raised, have been
            ' dealt with.
            _Response2 = _Manager2.GetResponse(_Message2, tmpIP)
            ' Checked on its own. Success here refreshes slots 29-56 even when slots 1-28 failed
            ' to refresh.
            If _Response2.ErrorStatus = 0 Then
                Dim iCounter2 As Integer
                ' 29 = 1 + 28, directly after the first block with no gap.
                iCounter2 = 29

                ' Each returned value moves the write position on by one, starting from 29.
                For Each v As Variable In _Response2.Variables
                    holdMstrfrqstep = CStr(v.Value.ToString)

                    holdInputValues(iCounter2) = Val(v.Value.ToString)
                    ' After 28 values, iCounter2 is 57, the third batch's first slot.
                    iCounter2 = iCounter2 + 1
                Next
            Else
                ' A failure leaves slots 29-56 holding values from an earlier call. If that call
                ' read a different model, those values follow that model's layout instead of this
                ' one.
                MsgBox("Error in InputValues to Array " & _Response2.ErrorStatus.ToString())
            End If

            ' Third batch of 28, written to slots 57-84.
            Dim _Manager3 As New ManagerSlave(Manager1)
            ' Third request object. The third and fourth batches take the same four steps as the
            ' first two.
            Dim _Message3 As New GetMessage()
            Dim _Response3 As ResponseMessage
            ' First entry of the third batch, slot 57.
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.728"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.734"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.740"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.746"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.752"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.722"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.713"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.716"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.717"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.715"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.714"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.718"))
            ' Thirteenth entry, slot 69 (57 + 12), with final arc 567.
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.567"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.710"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.682"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.688"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.694"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.700"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.706"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.676"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.667"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.670"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.671"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.669"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.668"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.672"))
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.568"))
            ' Last entry, slot 84 (57 + 27).
            _Message3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.664"))
            ' Third request to tmpIP. It is sent only after the second batch has been fully
            ' handled.
            _Response3 = _Manager3.GetResponse(_Message3, tmpIP)
            If _Response3.ErrorStatus = 0 Then
                Dim iCounter3 As Integer
                ' 57 = 29 + 28, directly after the second block.
                iCounter3 = 57

                For Each v As Variable In _Response3.Variables
                    holdMstrpwrmon = CStr(v.Value.ToString)

                    ' Val treats leading zeros as part of a decimal number, so "0300" gives 300.
                    ' Without an "&O" prefix, a leading zero does not mean octal.
                    holdInputValues(iCounter3) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter3 at 85.
                    iCounter3 = iCounter3 + 1
                Next
            Else
                ' On failure, slots 57-84 are unchanged and the fourth batch still runs.
                MsgBox("Error in InputValues to Array " & _Response3.ErrorStatus.ToString())
            End If

            ' Fourth and last batch of 28, written to slots 85-112. Slot 112 is the highest index
            ' this method ever writes.
            Dim _Manager4 As New ManagerSlave(Manager1)
            ' Fourth and last request object of this branch.
            Dim _Message4 As New GetMessage()
            Dim _Response4 As ResponseMessage
            ' First entry of the fourth batch, slot 85.
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.636"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.642"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.648"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.654"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.660"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.630"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.621"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.624"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.625"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.623"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.622"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.626"))
            ' Thirteenth entry, slot 97 (85 + 12), with final arc 569.
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.569"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.618"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.590"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.596"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.602"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.608"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.614"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.584"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.575"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.578"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.579"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.577"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.576"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.580"))
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.570"))
            ' Twenty-eighth entry, slot 112 (85 + 27). Adding an entry after this one would write
            ' slot 113, beyond the highest index holdInputValues is required to accept.
            _Message4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.572"))
            ' Last request of this branch. The method returns once its reply has been handled.
            _Response4 = _Manager4.GetResponse(_Message4, tmpIP)
            If _Response4.ErrorStatus = 0 Then
                Dim iCounter4 As Integer
                ' 85 = 57 + 28, directly after the third block.
                iCounter4 = 85

                For Each v As Variable In _Response4.Variables
                    holdMstrtgtfm = CStr(v.Value.ToString)

                    holdInputValues(iCounter4) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter4 at 113. No slot is written with that value.
                    iCounter4 = iCounter4 + 1
                Next
            Else
                ' After this box, control falls to the end of the chain and the method returns
                ' with slots 85-112 as they were.
                MsgBox("Error in InputValues to Array " & _Response4.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS8000 v1" Then
            ' Layout for this model: two batches of 28 values, written to slots 1-28 and 29-56.
            ' Slots 57-112 are not touched and may still hold values from an earlier read of a
            ' DS3008/DS3002 unit.
            Dim _Manager1 As New ManagerSlave(Manager1)
            ' This model uses only two batches, each with its own ManagerSlave built on the shared
            ' Manager1.
            Dim _Message1 As New GetMessage()
            Dim _Response1 As ResponseMessage
            ' 28 entries fill slots 1-28 exactly. The entry order here decides which slot each
            ' value lands in.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.686"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.692"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.698"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.704"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.710"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.716"))
            ' Seventh entry, slot 7, with final arc 567. In this model's lists, an entry from the
            ' 567-574 set follows each run of six, so each run takes seven slots.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.567"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.650"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.656"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.662"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.668"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.674"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.680"))
            ' Fourteenth entry, slot 14, closing the second run of seven.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.568"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.834"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.840"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.846"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.852"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.858"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.864"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.569"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.798"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.804"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.810"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.816"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.822"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.828"))
            ' Twenty-eighth entry, slot 28, closing the fourth and last run of this batch.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.570"))
            ' Uses the local _Manager1 built just above.
            _Response1 = _Manager1.GetResponse(_Message1, tmpIP)
            ' A non-zero status keeps slots 1-28 unchanged. For this model, no later batch can
            ' overwrite them either.
            If _Response1.ErrorStatus = 0 Then
                Dim iCounter1 As Integer
                ' Starts at slot 1, the same start as every other model's first batch.
                iCounter1 = 1

                For Each v As Variable In _Response1.Variables
                    holdMstrfrqrange = CStr(v.Value.ToString)

                    ' Val reads an exponent written in lower case too, so "1e3" gives 1000.
                    holdInputValues(iCounter1) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter1 at 29, matching the second batch's start.
                    iCounter1 = iCounter1 + 1
                Next
            Else
                ' The second batch is still sent after this box is closed.
                MsgBox("Error in InputValues to Array " & _Response1.ErrorStatus.ToString())
            End If

            ' Second and last batch for this model, 28 values written to slots 29-56.
            Dim _Manager2 As New ManagerSlave(Manager1)
            ' Fresh request object for the second and final batch of this model.
            Dim _Message2 As New GetMessage()
            Dim _Response2 As ResponseMessage
            ' 28 entries. An extra entry would write slot 57, which this model otherwise leaves
            ' alone.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.758"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.764"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.770"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.776"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.782"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.788"))
            ' Seventh entry, slot 35 (29 + 6), with final arc 571, closing the first run of seven
            ' in this batch.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.571"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.722"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.728"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.734"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.740"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.746"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.752"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.572"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.614"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.620"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.626"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.632"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.638"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.644"))
            ' Twenty-first entry, slot 49 (29 + 20), with final arc 573.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.578"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.584"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.590"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.596"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.602"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.608"))
            ' Twenty-eighth and last entry, slot 56 (29 + 27), with final arc 574.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.574"))
            ' Last request for this model. Only slots 1-56 can change during this call.
            _Response2 = _Manager2.GetResponse(_Message2, tmpIP)
            If _Response2.ErrorStatus = 0 Then
                Dim iCounter2 As Integer
                ' 29 = 1 + 28, directly after the first block.
                iCounter2 = 29

                For Each v As Variable In _Response2.Variables
                    holdMstrpwrmon = CStr(v.Value.ToString)

                    ' Val returns the same number for "7" and "7.0", so both reply texts give 7 in
                    ' the table.
                    holdInputValues(iCounter2) = Val(v.Value.ToString)
                    ' Ends at 57 after a full reply, and slot 57 itself is left as it was.
                    iCounter2 = iCounter2 + 1
                Next
            Else
                ' A failure leaves slots 29-56 from the previous call. After a DS3008 or DS3002
                ' read, those slots hold that model's second block instead.
                MsgBox("Error in InputValues to Array " & _Response2.ErrorStatus.ToString())
            End If

        ElseIf tmpDeviceMode = "DS8000 v2" Then

            ' Layout for this model: two batches of 32 values, written to slots 1-32 and 33-64.
            ' Slots 65-112 are not touched by this branch.
            Dim _Manager1 As New ManagerSlave(Manager1)
            ' The request path matches the other branches, but each batch here is 32 entries wide,
            ' the largest single GET in the method.
            Dim _Message1 As New GetMessage()
            Dim _Response1 As ResponseMessage
            ' 32 entries fill slots 1-32. The second batch starts at 33, so this list cannot grow
            ' without its tail being overwritten by the second batch.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.734"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.740"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.746"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.752"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.758"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.764"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.770"))
            ' Eighth entry, slot 8, with final arc 293. Entries with final arcs 293-300 close each
            ' run of eight, and each batch of this model has four runs.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.293"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.675"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.681"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.687"))
            ' .711 takes slot 12, which repeated .687 before, so saved files keep slots 13-15.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.711"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.693"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.699"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.705"))
            ' Sixteenth entry, slot 16, with final arc 294, closing the second run.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.294"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.616"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.622"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.628"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.634"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.640"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.646"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.652"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.295"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.557"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.563"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.569"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.575"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.581"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.587"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.593"))
            ' Thirty-second entry, slot 32, with final arc 296, closing the fourth run.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.296"))
            ' One GET carries all 32 variables of this batch.
            _Response1 = _Manager1.GetResponse(_Message1, tmpIP)
            ' On a non-zero status, slots 1-32 keep their earlier values. With no gap before slot
            ' 33, the second block starts right after them.
            If _Response1.ErrorStatus = 0 Then
                Dim iCounter1 As Integer
                ' Starts at slot 1 and ends at slot 32 when all 32 values come back.
                iCounter1 = 1

                For Each v As Variable In _Response1.Variables
                    holdMstrfrqrange = CStr(v.Value.ToString)

                    ' Val of a text such as "12.50" gives 12.5, because trailing zeros after the
                    ' point do not survive the conversion.
                    holdInputValues(iCounter1) = Val(v.Value.ToString)
                    ' After 32 values, iCounter1 is 33, the second batch's start.
                    iCounter1 = iCounter1 + 1

                Next
            Else
                ' The second batch is still requested after this box is closed.
                MsgBox("Error in InputValues to Array " & _Response1.ErrorStatus.ToString())
            End If

            ' Second batch of 32 values, written to slots 33-64.
            Dim _Manager2 As New ManagerSlave(Manager1)
            Dim _Message2 As New GetMessage()
            Dim _Response2 As ResponseMessage
            ' 32 entries fill slots 33-64. Their order fixes the slot of each value, as in the
            ' first batch.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.498"))
            ' Second entry of this batch, slot 34 (33 + 1).
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.504"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.510"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.516"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.522"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.528"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.534"))
            ' Eighth entry, slot 40 (33 + 7), with final arc 297, closing the first run of eight
            ' in this batch.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.297"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.439"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.445"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.451"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.457"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.463"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.469"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.475"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.298"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.380"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.386"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.392"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.398"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.404"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.410"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.416"))
            ' Twenty-fourth entry, slot 56 (33 + 23), with final arc 299.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.321"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.327"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.333"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.339"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.345"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.351"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.357"))
            ' Thirty-second and last entry, slot 64 (33 + 31). Slots from 65 onward stay as they
            ' were.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.300"))
            ' This request goes through _Manager1, the same ManagerSlave used for the first batch
            ' of this model.
            _Response2 = _Manager1.GetResponse(_Message2, tmpIP)
            ' This status alone decides whether slots 33-64 change. The first batch's result plays
            ' no part.
            If _Response2.ErrorStatus = 0 Then
                Dim iCounter2 As Integer
                ' 33 = 1 + 32. This model's blocks are 32 wide, so the start differs from the 29
                ' used by the 28-wide models. Code reading these slots must know which model
                ' filled them.
                iCounter2 = 33

                For Each v As Variable In _Response2.Variables
                    holdMstrpwrmon = CStr(v.Value.ToString)

                    holdInputValues(iCounter2) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter2 at 65.
                    iCounter2 = iCounter2 + 1
                Next
            Else
                ' After this box the method returns. Only slots 1-64 could have changed during
                ' this call.
                MsgBox("Error in InputValues to Array " & _Response2.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS8000 v3" Then
            ' Layout for this model: a batch of 32 values written to slots 1-32, then a batch of
            ' 18 written to slots 33-50. Slots 51-112 are not touched by this branch.
            Dim _Manager1 As New ManagerSlave(Manager1)
            ' The first list here has the same width as the DS8000 v2 first batch, so both models'
            ' second blocks start at slot 33.
            Dim _Message1 As New GetMessage()
            Dim _Response1 As ResponseMessage
            ' 32 entries fill slots 1-32. The second batch starts at slot 33, directly after them.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.845"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.851"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.857"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.863"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.869"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.875"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.881"))
            ' Eighth entry, slot 8, with final arc 570. Entries with final arcs 570-577 close the
            ' runs, and the first batch has four runs of eight.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.570"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.794"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.800"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.806"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.812"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.818"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.824"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.830"))
            ' Sixteenth entry, slot 16, with final arc 571.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.571"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.743"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.749"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.755"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.761"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.767"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.773"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.779"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.572"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.692"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.698"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.704"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.710"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.716"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.722"))
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.728"))
            ' Thirty-second entry, slot 32, with final arc 573, closing the fourth run.
            _Message1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.573"))
            ' Sends the first batch to tmpIP through the local _Manager1.
            _Response1 = _Manager1.GetResponse(_Message1, tmpIP)
            If _Response1.ErrorStatus = 0 Then
                Dim iCounter1 As Integer
                ' Starts at slot 1. With all 32 values returned, this batch ends at slot 32.
                iCounter1 = 1

                For Each v As Variable In _Response1.Variables
                    holdMstrfrqrange = CStr(v.Value.ToString)

                    holdInputValues(iCounter1) = Val(v.Value.ToString)
                    ' After 32 values, iCounter1 reaches 33.
                    iCounter1 = iCounter1 + 1

                Next
            Else
                ' The second batch is still built and sent after this box is closed.
                MsgBox("Error in InputValues to Array " & _Response1.ErrorStatus.ToString())
            End If

            ' Second batch of 18 values, written to slots 33-50.
            Dim _Manager2 As New ManagerSlave(Manager1)
            Dim _Message2 As New GetMessage()
            Dim _Response2 As ResponseMessage
            ' 18 entries, so this block ends at slot 50. Adding entries extends it upward into
            ' slots no other part of this branch writes.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.641"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.647"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.653"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.659"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.665"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.671"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.677"))
            ' Eighth entry, slot 40 (33 + 7), with final arc 574, closing the first run of eight
            ' in this batch.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.574"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.590"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.596"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.602"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.608"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.614"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.620"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.626"))
            ' Sixteenth entry, slot 48 (33 + 15), with final arc 575. The two entries after it,
            ' with final arcs 576 and 577, fill slots 49 and 50 and do not start a new run.
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.575"))
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.576"))
            ' Eighteenth and last entry, slot 50 (33 + 17).
            _Message2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.577"))
            ' Sent through _Manager1, the same ManagerSlave as this model's first batch.
            _Response2 = _Manager1.GetResponse(_Message2, tmpIP)
            ' On a non-zero status, slots 33-50 are left as they were.
            If _Response2.ErrorStatus = 0 Then
                Dim iCounter2 As Integer
                ' 33 = 1 + 32, directly after the 32-value first block.
                iCounter2 = 33

                For Each v As Variable In _Response2.Variables
                    holdMstrpwrmon = CStr(v.Value.ToString)

                    holdInputValues(iCounter2) = Val(v.Value.ToString)
                    ' A full reply leaves iCounter2 at 51.
                    iCounter2 = iCounter2 + 1
                Next
            Else
                ' This is the last batch of the last branch, so the method returns once the box is
                ' closed.
                MsgBox("Error in InputValues to Array " & _Response2.ErrorStatus.ToString())
            End If

        End If
    End Sub
#End Region
End Class
