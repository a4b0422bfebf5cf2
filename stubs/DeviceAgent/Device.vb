' Stand-in for the masking controllers (the SNMP v1 devices), used to run and test the program here:
' one device, read from a "device" line of devices.txt, answering Get and Set requests on its own
' UDP socket. What is set is kept in memory until the program ends.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Dart.Snmp

Friend Class Device
    Private Const Port As Integer = 161
    Private Const SysUpTime As String = "1.3.6.1.2.1.1.3.0"
    Private Const NoSuchName As Integer = 2

    Public ReadOnly Summary As String
    Private ReadOnly address As IPAddress
    Private ReadOnly values As New Dictionary(Of String, SimpleType)
    ''' <summary>OIDs that a Set may not change (answered with noSuchName, as SNMP v1 does).</summary>
    Private ReadOnly readOnlyOids As New HashSet(Of String)
    Private ReadOnly startTime As DateTime = DateTime.UtcNow
    Private socket As UdpClient

    ''' <summary>
    ''' fields: device|ip|sysDescr|table|sysName|location code|loudspeaker zones|notes|mute-hold.
    ''' sysLocation is the location code cut or padded to 10 characters, then the zones; sysContact
    ''' is the notes cut or padded to 36 characters, then the mute-hold digits.
    ''' </summary>
    Public Sub New(ByVal fields As String(), ByVal table As ModelTable)
        address = IPAddress.Parse(fields(1))
        Summary = fields(1) & "  " & table.Name & "  """ & fields(2) & """  group """ & fields(4) & """"

        values("1.3.6.1.2.1.1.1.0") = New SimpleType.OctetString(fields(2))
        values(SysUpTime) = Nothing
        values("1.3.6.1.2.1.1.4.0") = New SimpleType.OctetString((fields(7) & Space(36)).Substring(0, 36) & fields(8))
        values("1.3.6.1.2.1.1.5.0") = New SimpleType.OctetString(fields(4))
        values("1.3.6.1.2.1.1.6.0") = New SimpleType.OctetString((fields(5) & Space(10)).Substring(0, 10) & fields(6))
        readOnlyOids.Add("1.3.6.1.2.1.1.1.0")
        readOnlyOids.Add(SysUpTime)

        values("1.3.6.1.4.1.2680.1.1.7.1.1.2.1") = New SimpleType.Integer(0) ' bundle
        values("1.3.6.1.4.1.2680.1.1.6.1.1.2.1") = New SimpleType.Integer(0) ' bundle
        values("1.3.6.1.4.1.2680.1.1.10.1.1.0") = New SimpleType.Integer(0) ' soft start
        values("1.3.6.1.4.1.2680.1.1.10.1.2.0") = New SimpleType.Integer(0) ' modified flag
        values("1.3.6.1.4.1.2680.1.1.10.1.3.0") = New SimpleType.Integer(100000000) ' speaker type
        values("1.3.6.1.4.1.2680.1.1.10.1.5.0") = New SimpleType.Integer(0) ' generator link
        values("1.3.6.1.4.1.2680.1.1.10.1.6.0") = New SimpleType.Integer(0) ' schedule
        values("1.3.6.1.4.1.2680.1.1.3.3.0") = New SimpleType.Integer(0)
        values("1.3.6.1.4.1.2680.1.1.3.4.0") = New SimpleType.Integer(0)
        values("1.3.6.1.4.1.2680.1.1.4.4.0") = New SimpleType.Integer(0)

        table.Fill(values, readOnlyOids)
    End Sub

    ''' <summary>Binds the device's address and answers requests on a background thread.</summary>
    Public Sub Start()
        socket = New UdpClient(New IPEndPoint(address, Port))
        Dim worker As New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Serve()
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim reply As Pdu
            Try
                reply = Answer(Ber.Decode(socket.Receive(from)))
            Catch ex As Exception ' not a message this codec reads: dropped
                Continue Do
            End Try
            If reply IsNot Nothing Then
                Dim data As Byte() = Ber.Encode(reply)
                socket.Send(data, data.Length, from)
            End If
        Loop
    End Sub

    ''' <summary>The response to a Get or Set; Nothing for any other PDU type.</summary>
    Private Function Answer(ByVal request As Pdu) As Pdu
        If request.PduType <> Ber.PduGet AndAlso request.PduType <> Ber.PduSet Then Return Nothing
        Dim reply As New Pdu With {.Community = request.Community, .PduType = Ber.PduResponse, .RequestId = request.RequestId}

        ' Nothing is stored unless every variable is known (and writable, for a Set).
        For i As Integer = 0 To request.Variables.Count - 1
            Dim oid As String = request.Variables(i).Oid
            If Not values.ContainsKey(oid) OrElse (request.PduType = Ber.PduSet AndAlso readOnlyOids.Contains(oid)) Then
                reply.ErrorStatus = NoSuchName
                reply.ErrorIndex = i + 1
                reply.Variables.AddRange(request.Variables)
                Return reply
            End If
        Next

        For Each v As Variable In request.Variables
            If request.PduType = Ber.PduSet Then
                values(v.Oid) = v.Value
                reply.Variables.Add(v)
            ElseIf v.Oid = SysUpTime Then
                Dim ticks As Long = CLng((DateTime.UtcNow - startTime).TotalMilliseconds) \ 10
                reply.Variables.Add(New Variable(v.Oid, New SimpleType(Ber.TagTimeTicks, ticks)))
            Else
                reply.Variables.Add(New Variable(v.Oid, values(v.Oid)))
            End If
        Next
        Return reply
    End Function

End Class
