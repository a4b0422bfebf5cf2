' Replacement for the Dart.Snmp library: the SNMP v1 message types that the program builds and reads.
Namespace Dart.Snmp

    ''' <summary>The error-status of an SNMP v1 response (RFC 1157).</summary>
    Public Enum ErrorStatus
        NoError = 0
        TooBig = 1
        NoSuchName = 2
        BadValue = 3
        [ReadOnly] = 4
        GenErr = 5
    End Enum

    ''' <summary>A value carried by a variable: an INTEGER, an OCTET STRING, or any other type as read.</summary>
    Public Class SimpleType
        Friend ReadOnly Tag As Byte
        Friend ReadOnly Data As Object

        Friend Sub New(ByVal tag As Byte, ByVal data As Object)
            Me.Tag = tag
            Me.Data = data
        End Sub

        Public Overrides Function ToString() As String
            Return If(Data Is Nothing, "", Data.ToString())
        End Function

        Public Class [Integer]
            Inherits SimpleType
            Public Sub New(ByVal value As Long)
                MyBase.New(Ber.TagInteger, value)
            End Sub
        End Class

        Public Class OctetString
            Inherits SimpleType
            Public Sub New(ByVal value As String)
                MyBase.New(Ber.TagOctetString, value)
            End Sub
        End Class
    End Class

    ''' <summary>An object identifier with its value (Nothing in a request that only reads).</summary>
    Public Class Variable
        Public ReadOnly Property Oid As String
        Public ReadOnly Property Value As SimpleType

        Public Sub New(ByVal oid As String)
            Me.New(oid, Nothing)
        End Sub

        Public Sub New(ByVal oid As String, ByVal value As SimpleType)
            Me.Oid = oid
            Me.Value = If(value, New SimpleType(Ber.TagNull, Nothing))
        End Sub
    End Class

    Public MustInherit Class RequestMessage
        Public Property Community As String = "public"
        Public ReadOnly Property Variables As New List(Of Variable)
        Friend MustOverride ReadOnly Property PduType As Byte
    End Class

    Public Class GetMessage
        Inherits RequestMessage
        Friend Overrides ReadOnly Property PduType As Byte = Ber.PduGet
    End Class

    Public Class SetMessage
        Inherits RequestMessage
        Friend Overrides ReadOnly Property PduType As Byte = Ber.PduSet
    End Class

    Public Class ResponseMessage
        Public Property ErrorStatus As ErrorStatus
        Public ReadOnly Property Variables As New List(Of Variable)
    End Class

End Namespace
