Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' The forms of Mono's Windows Forms are driven from one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) on a free loopback port with a temporary
''' data folder, fills the source catalog "origen", and stops the stand-in at the end.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Puerto As Integer
    Private ReadOnly _datos As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly _proceso As Process

    Public Sub New()
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Puerto = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()

        ' tests/bin/<Configuration>/net48 -> stubs/SqlServer/bin/<Configuration>/net10.0
        Dim net48 As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar))
        Dim dll As String = Path.Combine(net48.Parent.Parent.Parent.Parent.FullName, "stubs", "SqlServer", "bin", net48.Parent.Name, "net10.0", "SqlServer.dll")
        Dim inicio As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --data ""{2}""", dll, Puerto, _datos))
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        _proceso = Process.Start(inicio)
        ' Its first line comes once it listens.
        _proceso.StandardOutput.ReadLine()

        ' Every source table has the same columns; codigo starts with the table's name.
        For Each tabla As String In {"Lineas", "Cuentas", "Articulos", "Zonas", "Categorias", "Vendedores", "Listas", "Transportes", "ListasArticulos"}
            Ejecutar("origen", "CREATE TABLE " & tabla & " (id INTEGER PRIMARY KEY, codigo TEXT, precio REAL, id_TipoCuenta INTEGER)")
            If tabla <> "Cuentas" Then
                Ejecutar("origen", "INSERT INTO " & tabla & " VALUES (1, '" & tabla & "-1', 1.5, NULL), (2, '" & tabla & "-0000000002', 20, NULL)")
            End If
        Next
        Ejecutar("origen", "INSERT INTO Cuentas VALUES (1, 'Cuentas-1', 1, 1), (2, 'Cuentas-2', 2, 2), (3, 'Cuentas-3', 3, 1), (4, 'Cuentas-4', 4, 2), (5, 'Cuentas-5', 5, 1)")
    End Sub

    Public Function Cadena(ByVal catalogo As String) As String
        Return "Data Source=127.0.0.1," & Puerto & ";Initial Catalog=" & catalogo & ";User Id=sa;Password=clave"
    End Function

    Public Sub Ejecutar(ByVal catalogo As String, ByVal ParamArray sentencias As String())
        Dim db As New SqlServer(Cadena(catalogo))
        db.OpenConection()
        For Each sentencia As String In sentencias
            db.Execute(sentencia)
        Next
        db.CloseConection()
    End Sub

    ''' <summary>
    ''' The main form, started, after Consultar on the source catalog.
    ''' </summary>
    Public Function Consultar() As Migrador
        Dim form As Migrador = StartTests.MainForm()
        form.txtServidor.Text = "127.0.0.1," & Puerto
        form.txtBaseOrigen.Text = "origen"
        form.btnCargarInfo.PerformClick()
        Return form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _proceso.Kill()
        _proceso.WaitForExit()
        SqlClient.SqlConnection.ClearAllPools()
        Directory.Delete(_datos, True)
    End Sub

End Class

<CollectionDefinition("Servidor")>
Public Class Servidor
    Implements ICollectionFixture(Of StandIn)
End Class
