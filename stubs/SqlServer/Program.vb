' Stand-in for SQL Server. It serves this program (MelviLor) on this machine only, on loopback:
' it speaks the part of TDS 7.4 that SqlClient uses and hands all SQL to SQLite, one file per
' catalog. It is not SQL Server: sign-in is not checked, nothing is encrypted, and of T-SQL only
' the [catalog].dbo. and dbo. qualifiers and ISNULL( are rewritten for SQLite.
'
'     dotnet run --project stubs/SqlServer -- [--port 1433] [--data data]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Public DataDir As String = "data"

    Sub Main(ByVal args As String())
        Dim port As Integer = 1433
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--port" Then port = Integer.Parse(args(i + 1))
            If args(i) = "--data" Then DataDir = args(i + 1)
        Next
        Directory.CreateDirectory(DataDir)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & port & ", catalogs in " & Path.GetFullPath(DataDir))
        Do
            Dim conexion As New Conexion(listener.AcceptTcpClient())
            Dim hilo As New Thread(AddressOf conexion.Atender)
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

End Module
