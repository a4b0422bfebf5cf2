' Pushes the current output settings of this form to one or more DSP units over SNMP. Thirteen
' integers are first gathered from eight channel sliders, four mask sliders and the output level
' text box. A set message is then built whose object identifiers depend on the speaker named in
' cmbOutCh. When frmMain.chkLinkZone is checked, only the value at iHighlighted goes to every
' address in frmMain.ListBox_IP. When chkMirror is checked instead, all thirteen values go to
' every address, and otherwise all thirteen go to strIP alone. A successful reply leads to
' frmMain.SetDirty for that address, while an error reply or a caught exception adds one to
' sysErrorCount.
Imports PACNFirm
Imports Dart.Snmp


Partial Public Class frmOutput
    ''' <summary>
    ''' Nothing is returned; the outcome shows only through frmMain.SetDirty calls, message boxes
    ''' and the sysErrorCount total. All three send paths share one OID layout. For speaker N and
    ''' array index k from 1 to 12, the last component is 890 + 12*(N-1) + (k-1), and index 13 uses
    ''' 988 + (N-1). For example, Speaker 4 with k = 10 gives 890 + 36 + 9 = 935, and its level goes
    ''' to 991. The table is written out three times, so an edit to one copy must be repeated in the
    ''' other two.
    ''' </summary>
    Public Sub SetOutputs8000v3()
        'Written 08172009
        'This routine sets the outputs of the 8000 v.3 DSP
        'It differs enough from our previous processors to merit its own SNMP set method.

        If booDemoMode Then
            ' Leaving here comes before any control is read. In demo mode the sliders and text box
            ' are never converted, no SNMP traffic is produced and sysErrorCount keeps its value.
            Exit Sub
        End If

        ' The array o is filled by position. Indexes 1 to 8 come from SliderNet1 to SliderNet8, 9
        ' to 12 from SliderMaskA to SliderMaskD, and 13 from txtOutLevel. Every send path below
        ' reads these same indexes, so reordering them here changes which device value each
        ' control drives. The sliders are read from Location.Y, which is the pixel position of
        ' each control on the form, not a value property. Moving a slider in the designer
        ' therefore shifts the number Pos2ValOut receives. All of this runs before any Try, so an
        ' exception from a conversion ends the method with nothing sent and nothing counted.
        Dim lngI As Integer

        'set up the output array
        Dim o(14) As Integer
        'set up output VU interfaces
        o(1) = CInt(Pos2ValOut(SliderNet1.Location.Y))
        ' When Pos2ValOut returns a fractional value, CInt rounds it to the nearest whole number
        ' with halves going to the even neighbour: 2.5 gives 2 and 3.5 gives 4.
        o(2) = CInt(Pos2ValOut(SliderNet2.Location.Y))
        ' Every slider goes through the same Pos2ValOut conversion. Two sliders standing at the
        ' same vertical position therefore yield the same value, whatever channel they stand for.
        o(3) = CInt(Pos2ValOut(SliderNet3.Location.Y))
        o(4) = CInt(Pos2ValOut(SliderNet4.Location.Y))
        o(5) = CInt(Pos2ValOut(SliderNet5.Location.Y))
        o(6) = CInt(Pos2ValOut(SliderNet6.Location.Y))
        o(7) = CInt(Pos2ValOut(SliderNet7.Location.Y))
        ' SliderNet8 fills index 8, the last of the eight channel entries that each speaker block
        ' maps to its first eight consecutive OID endings, such as 897 for Speaker 1 and 981 for
        ' Speaker 8.
        o(8) = CInt(Pos2ValOut(SliderNet8.Location.Y))

        ' The four mask sliders fill indexes 9 to 12. Each speaker block sends them right after
        ' the eight channel values, continuing the same run of OID endings; for Speaker 1 these
        ' are 898 to 901.
        o(9) = CInt(Pos2ValOut(SliderMaskA.Location.Y))
        o(10) = CInt(Pos2ValOut(SliderMaskB.Location.Y))
        o(11) = CInt(Pos2ValOut(SliderMaskC.Location.Y))
        ' SliderMaskD at index 12 closes the gain range of each speaker. For Speaker 2 it lands on
        ' 913, and Speaker 3's range starts one higher at 914, so the ranges of adjacent speakers
        ' touch without overlapping.
        o(12) = CInt(Pos2ValOut(SliderMaskD.Location.Y))

        'set up output levels
        o(13) = CInt(Val(txtOutLevel.Text))

        'SNMP set variables and resp...obj we need these regardless of platform
        Dim resp As ResponseMessage
        ' One ManagerSlave variable serves all three paths. In the loops it is replaced with a
        ' fresh instance built on Manager1 for every address, so each address gets its own
        ' instance and the previous one is dropped.
        Dim m As ManagerSlave
        ' A new SetMessage is created for every send. Variables added for one address therefore
        ' never pile up in the message for the next address.
        Dim s As SetMessage


        'does the end user want to link?
        If frmMain.chkLinkZone.Checked Then
            'yes they do want to link...
            'loop through the ListBox on the MainForm, and send an SNMP set request to each listbox object
            Dim strTemp As String
            ' Link mode has priority because chkLinkZone is tested before chkMirror: with both
            ' boxes checked, only the single highlighted value is sent. The loop counts from 1 to
            ' the item count and reads item lngI - 1 to match the zero-based Items collection.
            ' With an empty list it runs zero times, so nothing is sent and nothing is counted.
            For lngI = 1 To frmMain.ListBox_IP.Items.Count
                ' The entry at position lngI - 1 becomes the target address for this pass. This
                ' line sits before the Try, so anything thrown here is not caught by it.
                strTemp = CStr(frmMain.ListBox_IP.Items(lngI - 1))
                'send the set here
                'SNMP set
                Try

                    'New manager slave
                    m = New ManagerSlave(Manager1)
                    'set the set message obj instance
                    s = New SetMessage
                    ' Every set in this method carries this same community string. It is written
                    ' once in each of the three paths, so a change must be made in all three.
                    s.Community = "Private"
                    'which output channel is currently selected in the cmbOutCh?  The 8000 v3 has speakers or select outputs.  So depending on which Speaker is selected...make the sets

                    If cmbOutCh.Text = "Speaker 1" Then
                        ' Only one of the thirteen If lines in a speaker block can match, because
                        ' iHighlighted holds a single number. With Speaker 1 and iHighlighted = 3,
                        ' the message gets the single ending 892 carrying o(3). If iHighlighted is
                        ' outside 1 to 13, no variable is added and an empty set is still sent.
                        ' The brackets around Integer let the keyword be used as a type name.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897", New SimpleType.[Integer](o(8))))   'vca8 gain

                        ' Highlight numbers 9 to 12 pick the mask values o(9) to o(12). For
                        ' Speaker 1 these are sent to endings 898 to 901, directly after the eight
                        ' channel endings 890 to 897.
                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Index 13 is the output level, taken from the text box through Val, which
                        ' reads only the leading number. Text such as 12dB sends 12, and empty or
                        ' non-numeric text sends 0. Speaker 1's level ending is 988, outside the
                        ' 890 to 985 gain range.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 2" Then
                        ' Speaker 2's endings are Speaker 1's plus 12, so iHighlighted = 1 sends
                        ' o(1) to 902 rather than 890. The array index is the same for every
                        ' speaker; only the OID changes.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909", New SimpleType.[Integer](o(8))))   'vca8 gain

                        ' For Speaker 2 the mask values sit at 910 to 913, found as 902 + (k - 1)
                        ' with k from 9 to 12.
                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' The level ending steps by one per speaker rather than by twelve, so
                        ' Speaker 2 uses 989, one above Speaker 1's 988.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 3" Then
                        ' Speaker 3 starts at 890 + 2 * 12 = 914. With iHighlighted = 5 the ending
                        ' is 914 + 4 = 918, carrying o(5).
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921", New SimpleType.[Integer](o(8))))   'vca8 gain

                        ' Speaker 3's mask endings run 922 to 925; with iHighlighted = 9, o(9)
                        ' goes to 914 + 8 = 922.
                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 3's level ending is 988 + 2 = 990.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 4" Then
                        ' Speaker 4 starts at 890 + 3 * 12 = 926. With iHighlighted = 8, the
                        ' ending is 926 + 7 = 933.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933", New SimpleType.[Integer](o(8))))   'vca8 gain

                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 4's level ending is 988 + 3 = 991.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 5" Then
                        ' Speaker 5 starts at 890 + 4 * 12 = 938. With iHighlighted = 12, o(12)
                        ' goes to 938 + 11 = 949.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945", New SimpleType.[Integer](o(8))))   'vca8 gain

                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 5's level ending is 988 + 4 = 992.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.[Integer](o(13)))) 'output level


                    ElseIf cmbOutCh.Text = "Speaker 6" Then
                        ' Speaker 6 starts at 890 + 5 * 12 = 950. With iHighlighted = 9, the first
                        ' mask value goes to 950 + 8 = 958.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957", New SimpleType.[Integer](o(8))))   'vca8 gain

                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 6's level ending is 988 + 5 = 993.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 7" Then
                        ' Speaker 7 starts at 890 + 6 * 12 = 962. With iHighlighted = 7, the
                        ' ending is 962 + 6 = 968.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969", New SimpleType.[Integer](o(8))))   'vca8 gain

                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 7's level ending is 988 + 6 = 994.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.[Integer](o(13)))) 'output level


                    ElseIf cmbOutCh.Text = "Speaker 8" Then
                        ' Speaker 8 starts at 890 + 7 * 12 = 974. Its range ends at 974 + 11 =
                        ' 985, the highest gain ending used anywhere in the method.
                        If iHighlighted = 1 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974", New SimpleType.[Integer](o(1))))   'vca1 gain
                        If iHighlighted = 2 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975", New SimpleType.[Integer](o(2))))   'vca2 gain
                        If iHighlighted = 3 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976", New SimpleType.[Integer](o(3))))   'vca3 gain
                        If iHighlighted = 4 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977", New SimpleType.[Integer](o(4))))   'vca4 gain
                        If iHighlighted = 5 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978", New SimpleType.[Integer](o(5))))   'vca5 gain
                        If iHighlighted = 6 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979", New SimpleType.[Integer](o(6))))   'vca6 gain
                        If iHighlighted = 7 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980", New SimpleType.[Integer](o(7))))   'vca7 gain
                        If iHighlighted = 8 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981", New SimpleType.[Integer](o(8))))   'vca8 gain

                        If iHighlighted = 9 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982", New SimpleType.[Integer](o(9))))   'vca1 gain
                        If iHighlighted = 10 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        If iHighlighted = 11 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        If iHighlighted = 12 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' Speaker 8's level ending is 988 + 7 = 995, the highest ending used by
                        ' the method.
                        If iHighlighted = 13 Then s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.[Integer](o(13)))) 'output level

                    End If


                    ' The comparisons on cmbOutCh.Text are exact text matches. If the text matches
                    ' none of the eight speaker labels, the message arrives here with no variables
                    ' and is still sent. GetResponse sends the message to the address held in
                    ' strTemp and hands back the reply, which the lines below examine.
                    resp = m.GetResponse(s, strTemp)
                    ' An ErrorStatus of 0 is the SNMP noError status. Any other value means the
                    ' device did not accept the set, and that value is shown to the user.
                    If resp.ErrorStatus = 0 Then
                        ' SetDirty receives the address only after the device accepted the set. An
                        ' address whose reply carried an error, or whose send threw, is never
                        ' passed to it.
                        frmMain.SetDirty(strTemp)
                    Else
                        ' One message box opens for each failing address. Because MsgBox is modal,
                        ' the loop waits on it before moving to the next address.
                        MsgBox("There was an error with the SetEditedOnly operation: " & resp.ErrorStatus.ToString)
                        ' Error replies and exceptions feed the same counter, so sysErrorCount
                        ' alone cannot tell the two kinds of failure apart.
                        sysErrorCount += 1
                    End If
                Catch exSET As Exception

                    ' An exception from building the message or from GetResponse is counted
                    ' without a message box. Because the Try sits inside the For, the loop carries
                    ' on with the next address.
                    sysErrorCount += 1

                End Try
            Next
        ElseIf frmMain.chkMirror.Checked Then
            'the end user wants to mirror the DSP...so we loops through the listbox and send the contents to every DSP in the ListBox.
            Dim strTemp As String
            ' Mirror runs only when link is off. It sends the full set of thirteen values to every
            ' address in the list, in list order. An empty list sends nothing, as in link mode.
            For lngI = 1 To frmMain.ListBox_IP.Items.Count
                ' As in link mode, this address is read outside the Try that follows.
                strTemp = CStr(frmMain.ListBox_IP.Items(lngI - 1))
                ' The Try wraps a single address, so a failure with one device still leaves the
                ' remaining addresses to be tried.
                Try
                    'New manager slave
                    m = New ManagerSlave(Manager1)

                    'set the set message obj instance
                    s = New SetMessage
                    s.Community = "Private"


                    'which output channel is currently selected in the cmbOutCh?  The 8000 v3 has speakers or select outputs.  So depending on which Speaker is selected...make the sets

                    If cmbOutCh.Text = "Speaker 1" Then

                        ' Each mirror block adds all thirteen variables to one message: o(1) to
                        ' o(12) go to twelve consecutive endings and o(13) to the level ending.
                        ' The device therefore receives the whole output state at once rather than
                        ' one changed value. The endings match the link table for the same
                        ' speaker.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897", New SimpleType.[Integer](o(8))))   'vca8 gain

                        ' The mask values take positions 9 to 12 of the variable list, at endings
                        ' 898 to 901.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        ' The level is the thirteenth and last variable, at ending 988. It comes
                        ' from Val on the text box, so a blank box sends 0.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 2" Then

                        ' The Speaker 2 block repeats the Speaker 1 sequence offset by 12: endings
                        ' 902 to 913 carry o(1) to o(12), and 989 carries the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 3" Then

                        ' For Speaker 3 the endings are 914 to 925 for o(1) to o(12), and 990 for
                        ' the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 4" Then

                        ' For Speaker 4 the endings are 926 to 937, and 991 for the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 5" Then

                        ' For Speaker 5 the endings are 938 to 949, and 992 for the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.[Integer](o(13)))) 'output level


                    ElseIf cmbOutCh.Text = "Speaker 6" Then

                        ' For Speaker 6 the endings are 950 to 961, and 993 for the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.[Integer](o(13)))) 'output level

                    ElseIf cmbOutCh.Text = "Speaker 7" Then

                        ' For Speaker 7 the endings are 962 to 973, and 994 for the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.[Integer](o(13)))) 'output level


                    ElseIf cmbOutCh.Text = "Speaker 8" Then

                        ' For Speaker 8 the endings are 974 to 985, and 995 for the level.
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974", New SimpleType.[Integer](o(1))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975", New SimpleType.[Integer](o(2))))   'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976", New SimpleType.[Integer](o(3))))   'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977", New SimpleType.[Integer](o(4))))   'vca4 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978", New SimpleType.[Integer](o(5))))   'vca5 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979", New SimpleType.[Integer](o(6))))   'vca6 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980", New SimpleType.[Integer](o(7))))   'vca7 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981", New SimpleType.[Integer](o(8))))   'vca8 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982", New SimpleType.[Integer](o(9))))   'vca1 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983", New SimpleType.[Integer](o(10)))) 'vca2 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984", New SimpleType.[Integer](o(11)))) 'vca3 gain
                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985", New SimpleType.[Integer](o(12)))) 'vca4 gain

                        s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.[Integer](o(13)))) 'output level


                    End If
                    ' A mirror message holds thirteen variables when a speaker label matched and
                    ' none otherwise. It goes to the list entry for this pass.
                    resp = m.GetResponse(s, strTemp)
                    ' Acceptance is judged from ErrorStatus alone; the variables returned in the
                    ' reply are not inspected.
                    If resp.ErrorStatus = 0 Then
                        ' Only devices that accepted the full thirteen-value set are passed to
                        ' SetDirty.
                        frmMain.SetDirty(strTemp)
                    Else
                        ' This message text differs from the ones in the other two paths, so the
                        ' dialog shows which path produced the error.
                        MsgBox("There was an error with the SetMirror operation: " & resp.ErrorStatus.ToString)
                        ' Each rejected mirror set adds one to the shared error counter, so
                        ' mirroring to several failing devices raises it by the number of failing
                        ' devices.
                        sysErrorCount += 1
                    End If
                Catch exMirror As Exception
                    ' A caught exception is counted silently, and the loop then moves to the next
                    ' address in the list.
                    sysErrorCount += 1

                End Try
            Next
        Else
            'this is a single DSP set.  We're only sending one of these.
            'New manager slave
            Try


                ' The single-device path has no loop and targets strIP instead of the list. The
                ' Try covers the whole build-and-send, so any exception ends the method with one
                ' count and no message.
                m = New ManagerSlave(Manager1)


                'set the set message obj instance
                s = New SetMessage
                ' The community string is the same as in the link and mirror paths.
                s.Community = "Private"


                'which output channel is currently selected in the cmbOutCh?  The 8000 v3 has speakers or select outputs.  So depending on which Speaker is selected...make the sets

                If cmbOutCh.Text = "Speaker 1" Then


                    ' The layout is the same thirteen-variable one used by the mirror path:
                    ' Speaker 1 endings 890 to 901, plus 988 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 2" Then

                    ' For Speaker 2 the endings are 902 to 913, plus 989 for the level, as in the
                    ' other paths.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 3" Then

                    ' For Speaker 3 the endings are 914 to 925, plus 990 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 4" Then

                    ' For Speaker 4 the endings are 926 to 937, plus 991 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 5" Then

                    ' For Speaker 5 the endings are 938 to 949, plus 992 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 6" Then

                    ' For Speaker 6 the endings are 950 to 961, plus 993 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993", New SimpleType.[Integer](o(13)))) 'output level

                ElseIf cmbOutCh.Text = "Speaker 7" Then

                    ' For Speaker 7 the endings are 962 to 973, plus 994 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994", New SimpleType.[Integer](o(13)))) 'output level


                ElseIf cmbOutCh.Text = "Speaker 8" Then

                    ' For Speaker 8 the endings are 974 to 985, plus 995 for the level.
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974", New SimpleType.[Integer](o(1))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975", New SimpleType.[Integer](o(2))))   'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976", New SimpleType.[Integer](o(3))))   'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977", New SimpleType.[Integer](o(4))))   'vca4 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978", New SimpleType.[Integer](o(5))))   'vca5 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979", New SimpleType.[Integer](o(6))))   'vca6 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980", New SimpleType.[Integer](o(7))))   'vca7 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981", New SimpleType.[Integer](o(8))))   'vca8 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982", New SimpleType.[Integer](o(9))))   'vca1 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983", New SimpleType.[Integer](o(10)))) 'vca2 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984", New SimpleType.[Integer](o(11)))) 'vca3 gain
                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985", New SimpleType.[Integer](o(12)))) 'vca4 gain

                    s.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995", New SimpleType.[Integer](o(13)))) 'output level

                End If


                ' strIP is the only target here. The address list on frmMain is not consulted, so
                ' entries added for link or mirror have no effect on this path.
                resp = m.GetResponse(s, strIP)
                ' A status of 0 again means the device accepted the set.
                If resp.ErrorStatus = 0 Then
                    ' SetDirty is called with strIP, the same address the set was sent to.
                    frmMain.SetDirty(strIP)
                Else
                    ' The reported number is the raw ErrorStatus from the reply, converted to
                    ' text.
                    MsgBox("There was an error with the Set Output 8000 v3 operation: " & resp.ErrorStatus.ToString)
                    ' One rejected single-device set adds exactly one to the counter.
                    sysErrorCount += 1
                End If
            Catch exStandard As Exception

                ' Exceptions here are counted with no message box, and since there is no loop, the
                ' method then ends.
                sysErrorCount += 1

            End Try
        End If


    End Sub


End Class
