Imports System.Data.SqlClient

''' <summary>
''' Writes a catalog's tables into the destination database. Each public Migrar method hands its
''' DataTable and its destination table name to the private Migrar, which does all the work. The
''' form supplies the progress bar that Migrar resets and advances, and the chkMas15 box that
''' MigrarProductos reads.
''' </summary>
Public Class SQLDestino
    Inherits SQL

#Region "Constantes"
    Public Const CategoriasTable As String = "Categorias"
    Public Const RubrosTable As String = "Rubros"
    Public Const ZonasGeograficasTable As String = "ZonasGeograficas"
    Public Const ProductosTable As String = "Productos"
    Public Const VendedoresTable As String = "Vendedores"
    Public Const ListasDePreciosTable As String = "ListasDePrecios"
    Public Const PreciosTable As String = "Precios"
    Public Const ClientesTable As String = "Clientes"
    Public Const ProveedoresTable As String = "Proveedores"
    Public Const TransportesTable As String = "Transportes"
#End Region

    Private _pgb As ProgressBar
    Private _form As Migrador

    Public Sub New(ByVal connectionString As String, ByVal pgb As ProgressBar, ByVal form As Migrador)
        MyBase.New(connectionString)
        _pgb = pgb
        _form = form
    End Sub

    Public Sub MigrarCategorias(ByVal tabla As DataTable)
        Migrar(tabla, CategoriasTable)
    End Sub

    Public Sub MigrarRubros(ByVal tabla As DataTable)
        Migrar(tabla, RubrosTable)
    End Sub

    Public Sub MigrarZonasGeograficas(ByVal tabla As DataTable)
        Migrar(tabla, ZonasGeograficasTable)
    End Sub

    Public Sub MigrarProductos(ByVal tabla As DataTable)
        ' "Solo codigos mayores a 15 caracteres" keeps only the products whose codigo is longer
        ' than 15 characters.
        If _form.chkMas15.Checked Then
            ' This is a DataTable.Select expression, and CONVERT lets the length of a non-string
            ' codigo be taken too. The code "Articulos-0000000002" has 20 characters and passes; a
            ' code of exactly 15 does not.
            Migrar(tabla, ProductosTable, "LEN(CONVERT(codigo, 'System.String')) > 15")
        Else
            Migrar(tabla, ProductosTable)
        End If
    End Sub

    Public Sub MigrarVendedores(ByVal tabla As DataTable)
        Migrar(tabla, VendedoresTable)
    End Sub

    Public Sub MigrarListasDePrecios(ByVal tabla As DataTable)
        Migrar(tabla, ListasDePreciosTable)
    End Sub

    Public Sub MigrarPrecios(ByVal tabla As DataTable)
        Migrar(tabla, PreciosTable)
    End Sub

    Public Sub MigrarCliente(ByVal tabla As DataTable)
        Migrar(tabla, ClientesTable)
    End Sub

    Public Sub MigrarProveedores(ByVal tabla As DataTable)
        Migrar(tabla, ProveedoresTable)
    End Sub

    Public Sub MigrarTransportes(ByVal tabla As DataTable)
        Migrar(tabla, TransportesTable)
    End Sub

    ''' <summary>
    ''' Inserts the rows that pass the filter into the destination table, with the columns that
    ''' both tables have, in one transaction: on any error nothing stays written and the error
    ''' goes back to the caller.
    ''' </summary>
    Private Sub Migrar(ByVal tabla As DataTable, ByVal tablaDestino As String, Optional ByVal filtro As String = "")
        ' Migrador passes Nothing when Consultar has not filled the grid.
        If tabla Is Nothing Then Throw New InvalidOperationException("No hay datos para migrar: presione Consultar primero.")
        ' An empty filter selects every row. Rows are chosen before the connection opens, so a bad
        ' filter expression fails with nothing opened.
        Dim filas() As DataRow = tabla.Select(filtro)

        OpenConection()
        Try
            BeginTran()
            Try
                Dim columnas As New List(Of String)
                ' WHERE 1 = 0 returns no rows, only the destination's columns. The INSERT uses
                ' only the columns the source also has, matched by name regardless of case.
                ' Destination columns the source lacks are left out and get their default, such as
                ' NULL for alta in the tests.
                For Each columna As DataColumn In GetDataTable("SELECT * FROM [" & tablaDestino & "] WHERE 1 = 0").Columns
                    If tabla.Columns.Contains(columna.ColumnName) Then columnas.Add(columna.ColumnName)
                Next
                ' For columns id and codigo this builds INSERT INTO [Rubros] ([id], [codigo])
                ' VALUES (@p0, @p1). Parameters are named by position, so no column name has to
                ' fit a parameter name.
                Dim txtSQL As String = "INSERT INTO [" & tablaDestino & "] ([" & String.Join("], [", columnas) & _
                                       "]) VALUES (" & String.Join(", ", columnas.Select(Function(c, i) "@p" & i)) & ")"

                _pgb.Minimum = 0
                _pgb.Value = 0
                ' After the loop, Value equals the number of rows inserted.
                _pgb.Maximum = filas.Length
                For Each fila As DataRow In filas
                    Execute(txtSQL, columnas.Select(Function(c, i) New SqlParameter("@p" & i, fila(c))).ToArray())
                    _pgb.Value += 1
                Next
                CommitTran()
            Catch
                ' Rolls back the rows inserted before the failing one, then passes the original
                ' exception on to the caller.
                RollbackTran()
                Throw
            End Try
        Finally
            CloseConection()
        End Try
    End Sub

End Class
