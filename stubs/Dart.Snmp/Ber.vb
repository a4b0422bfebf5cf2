' Replacement for the Dart.Snmp library: BER encoding and decoding of SNMP v1 messages (RFC 1157).
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text

<Assembly: InternalsVisibleTo("DeviceAgent")>

Namespace Dart.Snmp

    ''' <summary>One SNMP v1 message as it crosses the wire.</summary>
    Friend Class Pdu
        Public Community As String
        Public PduType As Byte
        Public RequestId As Integer
        Public ErrorStatus As Integer
        Public ErrorIndex As Integer
        Public Variables As New List(Of Variable)
    End Class

    Friend Module Ber
        Public Const TagInteger As Byte = &H2
        Public Const TagOctetString As Byte = &H4
        Public Const TagNull As Byte = &H5
        Public Const TagOid As Byte = &H6
        Public Const TagSequence As Byte = &H30
        Public Const TagTimeTicks As Byte = &H43
        Public Const PduGet As Byte = &HA0
        Public Const PduResponse As Byte = &HA2
        Public Const PduSet As Byte = &HA3

        Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

        Public Function Encode(ByVal message As Pdu) As Byte()
            Dim binds As New MemoryStream()
            For Each v As Variable In message.Variables
                Dim bind As New MemoryStream()
                Write(bind, TagOid, EncodeOid(v.Oid))
                Write(bind, v.Value.Tag, EncodeValue(v.Value))
                Write(binds, TagSequence, bind.ToArray())
            Next
            Dim pduBody As New MemoryStream()
            Write(pduBody, TagInteger, EncodeInteger(message.RequestId))
            Write(pduBody, TagInteger, EncodeInteger(message.ErrorStatus))
            Write(pduBody, TagInteger, EncodeInteger(message.ErrorIndex))
            Write(pduBody, TagSequence, binds.ToArray())
            Dim body As New MemoryStream()
            ' Every message is written as SNMP v1 here, whereas the Dart.Snmp library itself can
            ' also send v2c and v3 messages.
            Write(body, TagInteger, EncodeInteger(0)) ' version-1
            Write(body, TagOctetString, Latin1.GetBytes(message.Community))
            Write(body, message.PduType, pduBody.ToArray())
            Dim whole As New MemoryStream()
            Write(whole, TagSequence, body.ToArray())
            Return whole.ToArray()
        End Function

        Public Function Decode(ByVal data As Byte()) As Pdu
            Dim pos As Integer = 0
            Dim message As New Pdu()
            Dim outer As Byte() = Read(data, pos, TagSequence)
            Dim p As Integer = 0
            ' The version field is read and dropped, so a reply of any version is decoded by the
            ' same v1 layout.
            Read(outer, p, TagInteger)
            message.Community = Latin1.GetString(Read(outer, p, TagOctetString))
            message.PduType = outer(p)
            Dim pduBody As Byte() = Read(outer, p, message.PduType)
            Dim q As Integer = 0
            message.RequestId = CInt(DecodeInteger(Read(pduBody, q, TagInteger)))
            message.ErrorStatus = CInt(DecodeInteger(Read(pduBody, q, TagInteger)))
            message.ErrorIndex = CInt(DecodeInteger(Read(pduBody, q, TagInteger)))
            Dim binds As Byte() = Read(pduBody, q, TagSequence)
            Dim b As Integer = 0
            While b < binds.Length
                Dim bind As Byte() = Read(binds, b, TagSequence)
                Dim r As Integer = 0
                Dim oid As String = DecodeOid(Read(bind, r, TagOid))
                Dim tag As Byte = bind(r)
                message.Variables.Add(New Variable(oid, DecodeValue(tag, Read(bind, r, tag))))
            End While
            Return message
        End Function

        Private Function EncodeValue(ByVal value As SimpleType) As Byte()
            Select Case value.Tag
                Case TagNull : Return New Byte() {}
                Case TagOctetString : Return Latin1.GetBytes(CStr(value.Data))
                Case TagOid : Return EncodeOid(CStr(value.Data))
                Case Else : Return EncodeInteger(CLng(value.Data))
            End Select
        End Function

        Private Function DecodeValue(ByVal tag As Byte, ByVal content As Byte()) As SimpleType
            Select Case tag
                Case TagInteger : Return New SimpleType.Integer(DecodeInteger(content))
                Case TagOctetString : Return New SimpleType.OctetString(Latin1.GetString(content))
                Case TagNull : Return New SimpleType(TagNull, Nothing)
                Case TagOid : Return New SimpleType(TagOid, DecodeOid(content))
                Case Else ' Counter, Gauge, TimeTicks: unsigned numbers
                    Dim n As Long = 0
                    For Each octet As Byte In content
                        n = (n << 8) Or octet
                    Next
                    Return New SimpleType(tag, n)
            End Select
        End Function

        Private Function EncodeInteger(ByVal value As Long) As Byte()
            Dim bytes As New List(Of Byte)
            Do
                bytes.Insert(0, CByte(value And &HFF))
                value >>= 8
            Loop Until (value = 0 AndAlso (bytes(0) And &H80) = 0) OrElse (value = -1 AndAlso (bytes(0) And &H80) <> 0)
            Return bytes.ToArray()
        End Function

        Private Function DecodeInteger(ByVal content As Byte()) As Long
            Dim n As Long = If(content.Length > 0 AndAlso (content(0) And &H80) <> 0, -1, 0)
            For Each octet As Byte In content
                n = (n << 8) Or octet
            Next
            Return n
        End Function

        Private Function EncodeOid(ByVal oid As String) As Byte()
            Dim parts As String() = oid.Trim("."c).Split("."c)
            Dim bytes As New List(Of Byte) From {CByte(40 * CInt(parts(0)) + CInt(parts(1)))}
            For i As Integer = 2 To parts.Length - 1
                Dim n As Long = CLng(parts(i))
                Dim group As New List(Of Byte) From {CByte(n And &H7F)}
                n >>= 7
                While n > 0
                    group.Insert(0, CByte((n And &H7F) Or &H80))
                    n >>= 7
                End While
                bytes.AddRange(group)
            Next
            Return bytes.ToArray()
        End Function

        Private Function DecodeOid(ByVal content As Byte()) As String
            Dim sb As New StringBuilder()
            sb.Append(content(0) \ 40).Append("."c).Append(content(0) Mod 40)
            Dim n As Long = 0
            For i As Integer = 1 To content.Length - 1
                n = (n << 7) Or (content(i) And &H7F)
                If (content(i) And &H80) = 0 Then
                    sb.Append("."c).Append(n)
                    n = 0
                End If
            Next
            Return sb.ToString()
        End Function

        Private Sub Write(ByVal stream As MemoryStream, ByVal tag As Byte, ByVal content As Byte())
            stream.WriteByte(tag)
            If content.Length < &H80 Then
                stream.WriteByte(CByte(content.Length))
            Else
                Dim length As Byte() = BitConverter.GetBytes(content.Length)
                Array.Reverse(length)
                Dim skip As Integer = 0
                While length(skip) = 0
                    skip += 1
                End While
                stream.WriteByte(CByte(&H80 Or (4 - skip)))
                stream.Write(length, skip, 4 - skip)
            End If
            stream.Write(content, 0, content.Length)
        End Sub

        ''' <summary>Reads one element of the given tag at pos and moves pos past it.</summary>
        Private Function Read(ByVal data As Byte(), ByRef pos As Integer, ByVal tag As Byte) As Byte()
            If data(pos) <> tag Then Throw New InvalidDataException("SNMP: unexpected tag " & data(pos))
            pos += 1
            Dim length As Integer = data(pos)
            pos += 1
            If length >= &H80 Then
                Dim count As Integer = length And &H7F
                length = 0
                For i As Integer = 1 To count
                    length = (length << 8) Or data(pos)
                    pos += 1
                Next
            End If
            Dim content(length - 1) As Byte
            Array.Copy(data, pos, content, 0, length)
            pos += length
            Return content
        End Function
    End Module

End Namespace
