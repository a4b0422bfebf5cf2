' Stand-in for the masking controllers (the SNMP v1 devices), used to run and test the program here:
' the tables of one model and firmware version, read from a "table" line of devices.txt.
Imports Dart.Snmp

Friend Class ModelTable
    Private Const Enterprise As String = "1.3.6.1.4.1.2680.1.4.2."
    ''' <summary>Starting value of a parameter: 536870912 reads as 0 dB in the gain, output and EQ tables.</summary>
    Private Const ParameterDefault As Long = 536870912
    ''' <summary>Starting value of a meter: half of full scale (1024).</summary>
    Private Const MeterDefault As Long = 512

    Public ReadOnly Name As String
    Private ReadOnly prefix As String
    Private ReadOnly highestParameter As Integer
    Private ReadOnly highestMeter As Integer
    Private ReadOnly startValues As New Dictionary(Of Integer, Long)

    ''' <summary>fields: table|name|prefix|highest parameter N|highest meter N|override|override...</summary>
    Public Sub New(ByVal fields As String())
        Name = fields(1)
        prefix = Enterprise & fields(2)
        highestParameter = CInt(fields(3))
        highestMeter = CInt(fields(4))
        ' An override is "N,N-M,N-M/step=value": the listed parameters start at value.
        For i As Integer = 5 To fields.Length - 1
            Dim parts As String() = fields(i).Split("="c)
            Dim value As Long = CLng(parts(1))
            For Each item As String In parts(0).Split(","c)
                Dim stepParts As String() = item.Split("/"c)
                Dim bounds As String() = stepParts(0).Split("-"c)
                Dim stepSize As Integer = If(stepParts.Length > 1, CInt(stepParts(1)), 1)
                For n As Integer = CInt(bounds(0)) To CInt(bounds(bounds.Length - 1)) Step stepSize
                    startValues(n) = value
                Next
            Next
        Next
    End Sub

    ''' <summary>Adds parameters .2.1.2.1 to the highest N and meters .4.1.2.1 to the highest N; a Set of a meter stands for the level the device would measure.</summary>
    Public Sub Fill(ByVal values As Dictionary(Of String, SimpleType), ByVal readOnlyOids As HashSet(Of String))
        For n As Integer = 1 To highestParameter
            Dim value As Long
            If Not startValues.TryGetValue(n, value) Then value = ParameterDefault
            values(prefix & ".2.1.2." & n) = New SimpleType.Integer(value)
        Next
        For n As Integer = 1 To highestMeter
            values(prefix & ".4.1.2." & n) = New SimpleType.Integer(MeterDefault)
        Next
    End Sub

End Class
