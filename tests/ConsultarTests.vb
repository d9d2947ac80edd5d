''' <summary>
''' Runs Consultar on the Migrador form through the shared server fixture and checks every grid it
''' fills. Each grid must have at least two rows, a status-strip label with its row count followed
''' by " Registros", and codes that begin with the source table's name and a hyphen. The two Cuentas
''' keys name one source table read twice, told apart by id_TipoCuenta.
''' </summary>
<Collection("Servidor")>
Public Class ConsultarTests

    Private ReadOnly _servidor As StandIn

    Public Sub New(ByVal servidor As StandIn)
        _servidor = servidor
    End Sub

    <Fact>
    Public Sub ConsultarFillsEachGridFromItsSourceTableAndCountsItsRows()
        Dim form As Migrador = _servidor.Consultar()
        Try
            Dim grillas As New Dictionary(Of String, Tuple(Of DataGridView, String)) From {
                {"Lineas", Tuple.Create(form.dgvRubros, "tssRegistrosRubros")},
                {"Articulos", Tuple.Create(form.dgvProductos, "tssRegistrosProductos")},
                {"Zonas", Tuple.Create(form.dgvZonasGeograficas, "tssRegistrosZonas")},
                {"Categorias", Tuple.Create(form.dgvCategorias, "tssRegistrosCategorias")},
                {"Vendedores", Tuple.Create(form.dgvVendedores, "tssRegistrosVendedores")},
                {"Listas", Tuple.Create(form.dgvListasDePrecios, "tssListaDePrecios")},
                {"Transportes", Tuple.Create(form.dgvTransportes, "tssRegistrosTransportes")},
                {"ListasArticulos", Tuple.Create(form.dgvPrecios, "tssPrecios")},
                {"Cuentas 1", Tuple.Create(form.dgvClientes, "tssRegistrosClientes")},
                {"Cuentas 2", Tuple.Create(form.dgvProveedores, "tssRegistrosProveedores")}}
            For Each grilla In grillas
                Dim tabla As DataTable = CType(grilla.Value.Item1.DataSource, DataTable)
                ' For "Cuentas 2" the source is "Cuentas", and the second word, 2, is the
                ' id_TipoCuenta every row must carry.
                Dim origen As String = grilla.Key.Split(" "c)(0)
                Assert.True(tabla.Rows.Count >= 2, grilla.Key)
                ' The count label (Protected) sits in the status strip of the grid's tab.
                Dim estado As StatusStrip = grilla.Value.Item1.Parent.Controls.OfType(Of StatusStrip)().Single()
                Assert.Equal(tabla.Rows.Count & " Registros", estado.Items(grilla.Value.Item2).Text)
                For Each fila As DataRow In tabla.Rows
                    Assert.StartsWith(origen & "-", CStr(fila("codigo")))
                    If origen = "Cuentas" Then Assert.Equal(CLng(grilla.Key.Split(" "c)(1)), fila("id_TipoCuenta"))
                Next
            Next
            ' Clientes must hold exactly three rows, a tighter check than the two-row minimum
            ' above.
            Assert.Equal(3, CType(form.dgvClientes.DataSource, DataTable).Rows.Count)
        Finally
            form.Close()
        End Try
    End Sub

End Class
