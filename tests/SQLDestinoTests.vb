''' <summary>
''' Drives the Migrador form's migration against catalogs created on the shared server fixture and
''' reads the results back through SqlServer. One test migrates every tab and compares rows, another
''' checks the long-code filter, and the last checks that a failing row or a missing Consultar
''' leaves the destination unchanged. CrearDestino must run before any migration, since Migrar reads
''' the destination's columns to build its INSERT.
''' </summary>
<Collection("Servidor")>
Public Class SQLDestinoTests

    Private ReadOnly _servidor As StandIn

    Public Sub New(ByVal servidor As StandIn)
        _servidor = servidor
    End Sub

    ''' <summary>
    ''' The user's destination tables: they share id, codigo and precio with the source tables.
    ''' </summary>
    Private Sub CrearDestino(ByVal catalogo As String)
        For Each tabla As String In {"Categorias", "Rubros", "ZonasGeograficas", "Productos", "Vendedores", "ListasDePrecios", "Precios", "Clientes", "Proveedores", "Transportes"}
            ' alta exists only in these tables, so it shows that columns the source lacks stay
            ' NULL. Making id the primary key is what lets a repeated id fail.
            _servidor.Ejecutar(catalogo, "CREATE TABLE " & tabla & " (id INTEGER PRIMARY KEY, codigo TEXT, precio REAL, alta TEXT)")
        Next
    End Sub

    Private Function Leer(ByVal catalogo As String, ByVal tabla As String) As DataTable
        Return New SqlServer(_servidor.Cadena(catalogo)).GetDataTable("SELECT * FROM " & tabla & " ORDER BY id")
    End Function

    Private Sub MigrarTab(ByVal form As Migrador, ByVal catalogo As String, ByVal tab As TabPage)
        form.txtBaseFinal.Text = catalogo
        ' The loop below expects the click to migrate the grid on the selected tab into the
        ' catalog named in txtBaseFinal.
        form.tbcPrincipal.SelectedTab = tab
        form.btnMigrarDatos.PerformClick()
    End Sub

    <Fact>
    Public Sub MigrarDatosWritesTheSelectedTabsRowsIntoItsDestinationTable()
        CrearDestino("destino")
        Dim form As Migrador = _servidor.Consultar()
        Try
            Dim tabs As New Dictionary(Of String, DataGridView) From {
                {"Rubros", form.dgvRubros}, {"Proveedores", form.dgvProveedores}, {"Productos", form.dgvProductos},
                {"Clientes", form.dgvClientes}, {"ZonasGeograficas", form.dgvZonasGeograficas}, {"Categorias", form.dgvCategorias},
                {"Vendedores", form.dgvVendedores}, {"ListasDePrecios", form.dgvListasDePrecios},
                {"Transportes", form.dgvTransportes}, {"Precios", form.dgvPrecios}}
            For Each tabla In tabs
                MigrarTab(form, "destino", CType(tabla.Value.Parent, TabPage))
                Dim origen As DataTable = CType(tabla.Value.DataSource, DataTable)
                ' Rows are read back ordered by id, so row i matches the grid's row i only while
                ' the grid is also in id order.
                Dim escrito As DataTable = Leer("destino", tabla.Key)
                Assert.Equal(origen.Rows.Count, escrito.Rows.Count)
                For i As Integer = 0 To origen.Rows.Count - 1
                    Assert.Equal(origen.Rows(i)("codigo"), escrito.Rows(i)("codigo"))
                    Assert.Equal(origen.Rows(i)("precio"), escrito.Rows(i)("precio"))
                    Assert.Equal(DBNull.Value, escrito.Rows(i)("alta"))
                Next
                ' The progress bar ends at one step per inserted row.
                Assert.Equal(origen.Rows.Count, form.pgb.Value)
            Next
            ' A ";" in the password stays part of it.
            CrearDestino("clave")
            ' The password goes into the connection string, and the two Categorias rows arriving
            ' in catalog clave show that its ";" did not split it.
            form.txtClave.Text = "cla;ve"
            form.txtBaseFinal.Text = "clave"
            form.MigrarCategorias()
            Assert.Equal(2, Leer("clave", "Categorias").Rows.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SoloCodigosMayoresA15MigratesOnlyTheLongCodes()
        CrearDestino("largos")
        Dim form As Migrador = _servidor.Consultar()
        Try
            form.chkMas15.Checked = True
            MigrarTab(form, "largos", form.tbpProductos)
            Dim escrito As DataTable = Leer("largos", "Productos")
            Assert.Equal("Articulos-0000000002", Assert.Single(escrito.Rows.Cast(Of DataRow)())("codigo"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AFailingRowOrNoConsultarLeavesTheDestinationAsItWas()
        CrearDestino("errores")
        _servidor.Ejecutar("errores", "INSERT INTO Rubros (id, codigo) VALUES (3, 'ya estaba')")
        Dim filas As New DataTable
        filas.Columns.Add("id", GetType(Long))
        filas.Columns.Add("codigo", GetType(String))
        filas.Rows.Add(1L, "nuevo 1")
        filas.Rows.Add(2L, "nuevo 2")
        ' Id 3 repeats the row already in Rubros, so the third INSERT breaks the primary key after
        ' rows 1 and 2 went in, and the rollback must remove them.
        filas.Rows.Add(3L, "duplicado")
        Using form As New Migrador()
            Dim destino As New SQLDestino(_servidor.Cadena("errores"), form.pgb, form)
            Assert.Throws(Of SqlClient.SqlException)(Sub() destino.MigrarRubros(filas))
            ' Passing Nothing fails before any connection opens, with a message that points to
            ' Consultar.
            Dim error_ As Exception = Assert.Throws(Of InvalidOperationException)(Sub() destino.MigrarCategorias(Nothing))
            Assert.Contains("Consultar", error_.Message)
        End Using
        ' Only the row that was already there remains, and Categorias is still empty.
        Assert.Equal("ya estaba", Assert.Single(Leer("errores", "Rubros").Rows.Cast(Of DataRow)())("codigo"))
        Assert.Empty(Leer("errores", "Categorias").Rows)
    End Sub

End Class
