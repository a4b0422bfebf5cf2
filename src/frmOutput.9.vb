' Reads the current mixer settings of one output from a device over SNMP and moves this form's
' sliders and text fields to match. GetOutputs picks a list of object identifiers by DeviceMode
' and by the output named in cmbOutCh, and sends them all in one GET request to strIP. It copies
' the returned values, in order, into a 1-based Integer array. Each array slot then drives one
' control: a value-to-position converter sets a slider's Y, and a position-to-dB converter turns
' that Y back into the text shown beside it. Demo mode skips the whole exchange, and both SNMP
' error statuses and thrown exceptions end in a message box.
Imports Dart.Snmp

Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from form state (booDemoMode,
    ''' DeviceMode, cmbOutCh.Text, strIP, Me.Manager1) and all output goes to controls, so it has to
    ''' run on the thread that owns those controls, as Windows Forms requires.
    ''' </summary>
    Private Sub GetOutputs()
        Dim Response As ResponseMessage
        ' This local has the same name as the form's Manager1 member, so inside this method the
        ' bare name means the local and the form's instance is reached only through Me.Manager1.
        Dim Manager1 As ManagerSlave

        ' Collects the identifiers to read. The order of the Add calls fixes which array slot, and
        ' so which control, each returned value ends up in.
        Dim Request As GetMessage
        ' Counts response variables as they are copied; the i-th value, counting from 0, is
        ' written to slot i + 1.
        Dim i As Integer
        ' Upper bound 14 gives 15 Integer slots, 0 through 14, all starting at 0. Slot 0 is never
        ' written or read, which leaves 1 to 14 for up to 14 returned values.
        Dim Resp_OutputData(14) As Integer

        ' In demo mode no request is built or sent and the method returns at once, so every
        ' slider, text box and label keeps whatever it showed before.
        If booDemoMode = True Then Exit Sub

        ' One Try wraps building, sending and applying. Any exception from these steps, including
        ' a write past slot 14, ends in the Catch message box, and controls already updated by
        ' then keep their new values.
        Try
            ' A new ManagerSlave is built from the form's Manager1 on every call and is used only
            ' for the single GetResponse below.
            Manager1 = New ManagerSlave(Me.Manager1)
            ' A fresh message on each call keeps identifiers from an earlier call out of this
            ' request.
            Request = New GetMessage()
            'MIB layout for the Analog Output Gain
            '1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1 (outputcontrolmixer group)
            'output number .????
            'get value
            '(OutVal)
            'void

            'get Analog Out Module slider reading 10 Scenes (1-10) 2 variables each group
            '2.935
            '3.936
            '4.937
            '5.938
            '6.939
            '7.940
            '8.941
            '9.942
            '10.1033
            'get level
            '11.943
            '12.944
            'get Slider Position
            '13.945
            '14.946

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.947
            '3.948
            '4.949
            '5.950
            '6.951
            '7.952
            '8.953
            '9.954
            '10.1034
            'get level
            '11.955
            '12.956
            'get Slider Position
            '13.957
            '14.958

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.959
            '3.960
            '4.961
            '5.962
            '6.963
            '7.964
            '8.965
            '9.966
            '10.1035
            'get level
            '11.967
            '12.968
            'get Slider Position
            '13.969
            '14.970

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.971
            '3.972
            '4.973
            '5.974
            '6.975
            '7.976
            '8.977
            '9.978
            '10.1036
            'get level
            '11.979
            '12.980
            'get Slider Position
            '13.981
            '14.982

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.983
            '3.984
            '4.985
            '5.986
            '6.987
            '7.988
            '8.989
            '9.990
            '10.1037
            'get level
            '11.991
            '12.992
            'get Slider Position
            '13.993
            '14.994

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.995
            '3.996
            '4.997
            '5.998
            '6.999
            '7.1000
            '8.1001
            '9.1002
            '10.1038
            'get level
            '11.1003
            '12.1004
            'get Slider Position
            '13.1005
            '14.1006

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.1007
            '3.1008
            '4.1009
            '5.1010
            '6.1011
            '7.1012
            '8.1013
            '9.1014
            '10.1039
            'get level
            '11.1015
            '12.1016
            'get Slider Position
            '13.1017
            '14.1018

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.1019
            '3.1020
            '4.1021
            '5.1022
            '6.1023
            '7.1024
            '8.1025
            '9.1026
            '10.1040
            'get level
            '11.1027
            '12.1028
            'get Slider Position
            '13.1029
            '14.1030

            'MIB layout for DS3008 V2
            '1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1 (outputcontrolmixer group)
            'output number .????
            'get value
            '(OutVal)
            'void

            'get Analog Out Module slider reading 10 Scenes (1-10) 2 variables each group
            '2.941
            '3.942
            '4.943
            '5.944
            '6.945
            '7.946
            '8.947
            '9.948
            '10.1063
            'get level
            '11.949
            '12.950
            'get Slider Position
            '13.951
            '14.952
            'output fader delay
            '1.1039

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.953
            '3.954
            '4.955
            '5.956
            '6.957
            '7.958
            '8.959
            '9.960
            '10.1064
            'get level
            '11.961
            '12.962
            'get Slider Position
            '13.963
            '14.964
            'output fader delay
            '1.1040

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.965
            '3.966
            '4.967
            '5.968
            '6.969
            '7.970
            '8.971
            '9.972
            '10.1065
            'get level
            '11.973
            '12.974
            'get Slider Position
            '13.975
            '14.976
            'output fader delay
            '1.1041

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.977
            '3.978
            '4.979
            '5.980
            '6.981
            '7.982
            '8.983
            '9.984
            '10.1066
            'get level
            '11.985
            '12.986
            'get Slider Position
            '13.987
            '14.988
            'output fader delay
            '1.1042

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.989
            '3.990
            '4.991
            '5.992
            '6.993
            '7.994
            '8.995
            '9.996
            '10.1067
            'get level
            '11.997
            '12.998
            'get Slider Position
            '13.999
            '14.1000
            'output fader delay
            '1.1043

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.1001
            '3.1002
            '4.1003
            '5.1004
            '6.1005
            '7.1006
            '8.1007
            '9.1008
            '10.1068
            'get level
            '11.1009
            '12.1010
            'get Slider Position
            '13.1011
            '14.1012
            'output fader delay
            '1.1044

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.1013
            '3.1014
            '4.1015
            '5.1016
            '6.1017
            '7.1018
            '8.1019
            '9.1020
            '10.1069
            'get level
            '11.1021
            '12.1022
            'get Slider Position
            '13.1023
            '14.1024
            'output fader delay
            '1.1045

            'get Analog Out Mask slider reading 10 Scenes (1-10) 2 variables each group
            '2.1025
            '3.1026
            '4.1027
            '5.1028
            '6.1029
            '7.1030
            '8.1031
            '9.1032
            '10.1070
            'get level
            '11.1033
            '12.1034
            'get Slider Position
            '13.1035
            '14.1036
            'output fader delay
            '1.1046

            If DeviceMode = "DS3008 v1" Or DeviceMode = "DS3002 v1" Then

                ' v1 devices use the first base identifier, and each output reads 13 identifiers
                ' in a fixed order: eight consecutive ones for slots 1 to 8, one from the
                ' 1033-and-up run for slot 9, then four more consecutive ones for slots 10 to 13.
                ' If cmbOutCh matches none of the eight output names, nothing is added.
                If Me.cmbOutCh.Text = "Output 1" Then
                    ' Output 1 starts at 935 and each later output starts 12 higher, so output n
                    ' starts at 935 + 12 × (n − 1); for example, output 3 starts at 959.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.935"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.936"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.937"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.938"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.939"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.940"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.941"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.942"))
                    ' Added ninth even though its number is out of sequence, so its value lands in
                    ' slot 9, which sets txtOutLevel and SliderAnalOut rather than a ninth
                    ' SliderNet. This number is 1033 + (n − 1) for output n, e.g. 1040 for output
                    ' 8.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1033"))
                    ' These last four identifiers fill slots 10 to 13 and so move SliderMaskA
                    ' through SliderMaskD.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.943"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.944"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.945"))
                    ' Last of the 13. For v1, slot 14 is never filled, and the code that reads it
                    ' runs only for v2 modes.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.946"))
                ElseIf Me.cmbOutCh.Text = "Output 2" Then
                    ' Output 2 is output 1's list shifted by 12: 947 to 954, then 1034, then 955
                    ' to 958.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.947"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.948"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.949"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.950"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.951"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.952"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.953"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.954"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1034"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.955"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.956"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.957"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.958"))
                ElseIf Me.cmbOutCh.Text = "Output 3" Then
                    ' Output 3 starts at 935 + 24 = 959 and runs to 966, then 1035, then 967 to
                    ' 970.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.959"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.960"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.961"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.962"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.963"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.964"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.965"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.966"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1035"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.967"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.968"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.969"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.970"))
                ElseIf Me.cmbOutCh.Text = "Output 4" Then
                    ' Output 4 starts at 935 + 36 = 971 and runs to 978, then 1036, then 979 to
                    ' 982.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.971"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.972"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.973"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.974"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.975"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.976"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.977"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.978"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1036"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.979"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.980"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.981"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.982"))
                ElseIf Me.cmbOutCh.Text = "Output 5" Then
                    ' Output 5 starts at 935 + 48 = 983 and runs to 990, then 1037, then 991 to
                    ' 994.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.983"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.984"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.985"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.986"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.987"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.988"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.989"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.990"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1037"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.991"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.992"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.993"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.994"))
                ElseIf Me.cmbOutCh.Text = "Output 6" Then
                    ' Output 6 runs 995 to 1002, then 1038 in slot 9, then 1003 to 1006 for the
                    ' four mask slots.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.995"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.996"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.997"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.998"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.999"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1000"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1001"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1002"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1038"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1003"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1004"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1005"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1006"))
                ElseIf Me.cmbOutCh.Text = "Output 7" Then
                    ' Output 7 runs 1007 to 1014, then 1039 in slot 9, then 1015 to 1018.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1007"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1008"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1009"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1010"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1011"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1012"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1013"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1014"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1039"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1015"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1016"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1017"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1018"))
                ElseIf Me.cmbOutCh.Text = "Output 8" Then
                    ' Output 8 runs 1019 to 1026, then 1040, then 1027 to 1030. Its last
                    ' identifier is 946 + 12 × 7 = 1030, the end of the v1 run.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1019"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1020"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1021"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1022"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1023"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1024"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1025"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1026"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1040"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1027"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1028"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1029"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1030"))

                End If
            ElseIf DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                'DS3008 v2
                'output control mixer
                '1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1 (outputcontrolmixer group)
                'Output Mixer
                '1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.1 (outputcontrolmixer group)
                If Me.cmbOutCh.Text = "Output 1" Then
                    ' v2 devices read 14 identifiers per output under the second base. They follow
                    ' the same 8 + 1 + 4 pattern starting at 941 + 12 × (n − 1), with the ninth
                    ' from 1063 + (n − 1), plus a fourteenth from 1039 + (n − 1) that fills slot
                    ' 14. An output name that matches no branch again adds nothing.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.941"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.942"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.943"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.944"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.945"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.946"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.947"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.948"))
                    ' Ninth and out of numeric order, so its value lands in slot 9 and drives the
                    ' analog output slider, as in v1.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1063"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.949"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.950"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.951"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.952"))
                    ' The fourteenth identifier fills slot 14. That slot is read below only for v2
                    ' modes, where it sets txtOutNetworkLevel and SliderNetOut.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1039"))

                ElseIf Me.cmbOutCh.Text = "Output 2" Then
                    ' Output 2 runs 953 to 960, then 1064, then 961 to 964, then 1040 for slot 14.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.953"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.954"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.955"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.956"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.957"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.958"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.959"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.960"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1064"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.961"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.962"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.963"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.964"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1040"))
                ElseIf Me.cmbOutCh.Text = "Output 3" Then
                    ' Output 3 starts at 941 + 24 = 965 and runs to 972, then 1065, then 973 to
                    ' 976, then 1041.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.965"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.966"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.967"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.968"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.969"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.970"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.971"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.972"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1065"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.973"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.974"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.975"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.976"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1041"))
                ElseIf Me.cmbOutCh.Text = "Output 4" Then
                    ' Output 4 runs 977 to 984, then 1066, then 985 to 988, then 1042.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.977"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.978"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.979"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.980"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.981"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.982"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.983"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.984"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1066"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.985"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.986"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.987"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.988"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1042"))
                ElseIf Me.cmbOutCh.Text = "Output 5" Then
                    ' Output 5 runs 989 to 996, then 1067, then 997 to 1000, then 1043.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.989"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.990"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.991"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.992"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.993"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.994"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.995"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.996"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1067"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.997"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.998"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.999"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1000"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1043"))
                ElseIf Me.cmbOutCh.Text = "Output 6" Then
                    ' Output 6 runs 1001 to 1008, then 1068, then 1009 to 1012, then 1044.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1001"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1002"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1003"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1004"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1005"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1006"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1007"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1008"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1068"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1009"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1010"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1011"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1012"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1044"))
                ElseIf Me.cmbOutCh.Text = "Output 7" Then
                    ' Output 7 runs 1013 to 1020, then 1069, then 1021 to 1024, then 1045.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1013"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1014"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1015"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1016"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1017"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1018"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1019"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1020"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1069"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1021"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1022"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1023"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1024"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1045"))
                ElseIf Me.cmbOutCh.Text = "Output 8" Then
                    ' Output 8 starts at 941 + 84 = 1025 and runs to 1032, then 1070, then 1033 to
                    ' 1036, then 1046. Fourteen identifiers is the most the 1-based array can
                    ' take, so a fifteenth added to any list would make the copy loop throw.
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1025"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1026"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1027"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1028"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1029"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1030"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1031"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1032"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1070"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1033"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1034"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1035"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1036"))
                    Request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1046"))
                End If
            End If

            ' One GET carries every identifier at once and goes to the address in strIP. If
            ' DeviceMode matches none of the four mode strings, or no output branch matched, the
            ' request holds no variables but is still sent. The call hands back the response, so
            ' the code below runs only after the exchange completes or throws.
            Response = Manager1.GetResponse(Request, strIP)
            ' Values are applied only when the response reports NoError. Any other status leaves
            ' every control unchanged and shows the status name in a message box.
            If Response.ErrorStatus = ErrorStatus.NoError Then
                ' Resets the counter so that the first returned value goes to slot 1.
                i = 0
                ' An SNMP response lists its variables in the order they were requested, so
                ' position in this loop matches the order of the Add calls above, and that order
                ' decides which control each value drives.
                For Each outputData As Variable In Response.Variables
                    Dim dataString As String
                    dataString = outputData.Value.ToString()
                    ' Val reads the leading number in the value's text and gives 0 when there is
                    ' none, and the Double result is narrowed to Integer on assignment. Writing to
                    ' i + 1 skips slot 0. With a 14-value v2 response the last write goes to slot
                    ' 14, and any fifteenth value would raise an out-of-range exception that the
                    ' Catch reports.
                    Resp_OutputData(i + 1) = Val(outputData.Value.ToString())
                    i += 1
                Next
                ' Slots 1 to 8 each place one SliderNet vertically through ValToPos and keep its
                ' X. The dB text is then computed from the slider's new Y, not from the raw value,
                ' so the text always matches where the slider sits. Two raw values that map to the
                ' same pixel therefore show the same dB.
                SliderNet1.Location = New Point(SliderNet1.Location.X, ValToPos(Resp_OutputData(1)))
                txt1.Text = Pos2dB(SliderNet1.Location.Y)
                SliderNet2.Location = New Point(SliderNet2.Location.X, ValToPos(Resp_OutputData(2)))
                txt2.Text = Pos2dB(SliderNet2.Location.Y)
                SliderNet3.Location = New Point(SliderNet3.Location.X, ValToPos(Resp_OutputData(3)))
                txt3.Text = Pos2dB(SliderNet3.Location.Y)
                SliderNet4.Location = New Point(SliderNet4.Location.X, ValToPos(Resp_OutputData(4)))
                txt4.Text = Pos2dB(SliderNet4.Location.Y)
                SliderNet5.Location = New Point(SliderNet5.Location.X, ValToPos(Resp_OutputData(5)))
                txt5.Text = Pos2dB(SliderNet5.Location.Y)
                SliderNet6.Location = New Point(SliderNet6.Location.X, ValToPos(Resp_OutputData(6)))
                txt6.Text = Pos2dB(SliderNet6.Location.Y)
                SliderNet7.Location = New Point(SliderNet7.Location.X, ValToPos(Resp_OutputData(7)))
                txt7.Text = Pos2dB(SliderNet7.Location.Y)
                ' Slot 8 is the last SliderNet. If the response held fewer values than were
                ' requested, the unfilled slots are still applied here as 0.
                SliderNet8.Location = New Point(SliderNet8.Location.X, ValToPos(Resp_OutputData(8)))
                txt8.Text = Pos2dB(SliderNet8.Location.Y)
                ' Slot 9 is shown two ways: as the raw Integer in txtOutLevel, and as a position
                ' through OutPutValToPos, a different converter from the ValToPos used for slots 1
                ' to 8.
                txtOutLevel.Text = Resp_OutputData(9)
                SliderAnalOut.Location = New Point(SliderAnalOut.Location.X, OutPutValToPos(Resp_OutputData(9)))
                ' PosTodB, not Pos2dB, turns this slider's Y into the label text, pairing with
                ' OutPutValToPos used for its position.
                lblAnLevel.Text = PosTodB(SliderAnalOut.Location.Y)

                ' Slots 10 to 13 use the same ValToPos and Pos2dB pair as slots 1 to 8, so the
                ' mask sliders share the network sliders' scale.
                SliderMaskA.Location = New Point(SliderMaskA.Location.X, ValToPos(Resp_OutputData(10)))
                txtm1.Text = Pos2dB(SliderMaskA.Location.Y)
                SliderMaskB.Location = New Point(SliderMaskB.Location.X, ValToPos(Resp_OutputData(11)))
                txtm2.Text = Pos2dB(SliderMaskB.Location.Y)
                SliderMaskC.Location = New Point(SliderMaskC.Location.X, ValToPos(Resp_OutputData(12)))
                txtm3.Text = Pos2dB(SliderMaskC.Location.Y)
                SliderMaskD.Location = New Point(SliderMaskD.Location.X, ValToPos(Resp_OutputData(13)))
                txtm4.Text = Pos2dB(SliderMaskD.Location.Y)

                ' Only the v2 lists fill slot 14, so it is applied only for the v2 modes. After a
                ' v1 read, SliderNetOut, txtOutNetworkLevel and lblNetLevel keep their previous
                ' values.
                If DeviceMode = "DS3008 v2" Or DeviceMode = "DS3002 v2" Then
                    txtOutNetworkLevel.Text = Resp_OutputData(14)
                    ' Uses the same converter pair as the analog output slider: OutPutValToPos for
                    ' the position and PosTodB for the label.
                    SliderNetOut.Location = New Point(SliderNetOut.Location.X, OutPutValToPos(Resp_OutputData(14)))
                    lblNetLevel.Text = PosTodB(SliderNetOut.Location.Y)
                End If

            Else
                'error handling
                MsgBox("There was an error in GetOutputs: " & Response.ErrorStatus.ToString)
            End If

        Catch ex As Exception
            ' Any exception from building, sending or applying lands here. The message shows only
            ' ex.Message, and controls updated before the failure keep their new values.
            MsgBox("There was an error in catch GetOutputs: " & ex.Message)
        End Try

    End Sub

End Class
