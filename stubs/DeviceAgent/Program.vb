' Stand-in for the masking controllers (the SNMP v1 devices), used to run and test the program here:
' reads the device list (devices.txt beside the program, or the path given as the first argument),
' serves every device on its own 127.0.0.x address, port 161, and runs until killed.
Imports System.IO
Imports System.Threading

Module Program

    Function Main(ByVal args As String()) As Integer
        Dim dataFile As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices.txt"))
        Dim tables As New Dictionary(Of String, ModelTable)
        Dim devices As New List(Of Device)

        For Each line As String In File.ReadAllLines(dataFile)
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            Dim fields As String() = line.Split("|"c)
            Select Case fields(0)
                Case "table" : tables.Add(fields(1), New ModelTable(fields))
                Case "device" : devices.Add(New Device(fields, tables(fields(3))))
                Case Else : Throw New InvalidDataException(dataFile & ": unknown line: " & line)
            End Select
        Next

        For Each unit As Device In devices
            unit.Start()
            Console.WriteLine(unit.Summary)
        Next
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
