' Replacement for the Dart.Snmp library: the manager component and the object that sends a request
' over UDP (port 161) and waits for its response.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Namespace Dart.Snmp

    ''' <summary>Names of the MIB objects that the program asks for by name.</summary>
    Public Enum NodeName
        sysDescr = 1
        sysContact = 4
        sysName = 5
        sysLocation = 48
        contact = sysContact
        genericLocation = sysLocation
        ID = sysName
        Model = sysDescr
        ZoneAssign = sysLocation
        LastMod = sysContact
        ip_utility_pv_spkCurrent = sysLocation
    End Enum

    Public Class Mib
        Public Function CreateVariable(ByVal node As NodeName) As Variable
            Select Case node
                Case NodeName.sysDescr : Return New Variable("1.3.6.1.2.1.1.1.0")
                Case NodeName.sysContact : Return New Variable("1.3.6.1.2.1.1.4.0")
                Case NodeName.sysName : Return New Variable("1.3.6.1.2.1.1.5.0")
                Case Else : Return New Variable("1.3.6.1.2.1.1.6.0")
            End Select
        End Function
    End Class

    ''' <summary>The SNMP manager placed on a form; requests are sent through a ManagerSlave built on it.</summary>
    Public Class Manager
        Inherits Component

        Public Property SynchronizingObject As ISynchronizeInvoke
        Public ReadOnly Property Mib As New Mib
        ''' <summary>Raised when a request made through this manager gets no response.</summary>
        Public Event [Error] As ErrorEventHandler

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Ends the current exchange; the manager stays usable.</summary>
        Public Sub Close()
        End Sub

        Friend Sub OnError(ByVal ex As Exception)
            RaiseEvent [Error](Me, New ErrorEventArgs(ex))
        End Sub
    End Class

    Public Class ManagerSlave
        Private Const Port As Integer = 161
        Private Const TimeoutMs As Integer = 1000
        Private Shared nextRequestId As Integer = Environment.TickCount And &HFFFF
        Private ReadOnly owner As Manager

        Public Sub New(ByVal manager As Manager)
            owner = manager
        End Sub

        ''' <summary>Sends the request to ip and returns its response; raises an exception on a timeout.</summary>
        Public Function GetResponse(ByVal request As RequestMessage, ByVal ip As String) As ResponseMessage
            Dim id As Integer = Threading.Interlocked.Increment(nextRequestId)
            Dim sent As New Pdu With {.Community = request.Community, .PduType = request.PduType, .RequestId = id}
            sent.Variables.AddRange(request.Variables)
            Try
                Using udp As New UdpClient()
                    udp.Client.ReceiveTimeout = TimeoutMs
                    udp.Connect(IPAddress.Parse(ip), Port)
                    Dim data As Byte() = Ber.Encode(sent)
                    udp.Send(data, data.Length)
                    Do
                        Dim from As IPEndPoint = Nothing
                        Dim reply As Pdu = Ber.Decode(udp.Receive(from))
                        If reply.PduType = Ber.PduResponse AndAlso reply.RequestId = id Then
                            Dim response As New ResponseMessage With {.ErrorStatus = CType(reply.ErrorStatus, ErrorStatus)}
                            response.Variables.AddRange(reply.Variables)
                            Return response
                        End If
                    Loop
                End Using
            Catch ex As SocketException
                Dim failure As New TimeoutException("No SNMP response from " & ip, ex)
                If owner IsNot Nothing Then owner.OnError(failure)
                Throw failure
            End Try
        End Function
    End Class

End Namespace
