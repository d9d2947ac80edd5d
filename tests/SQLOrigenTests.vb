''' <summary>
''' Builds an old-format catalog, viejo, with untyped SQLite tables on the server fixture, then
''' reads it through SQLOrigen. Every reader must name its DataTable by its constant and return
''' rows. The subrubros, clientes and productos reads are also checked for the keys they compute and
''' for the fallback values used when a lookup finds nothing.
''' </summary>
<Collection("Servidor")>
Public Class SQLOrigenTests

    Private ReadOnly _servidor As StandIn

    Public Sub New(ByVal servidor As StandIn)
        _servidor = servidor
    End Sub

    <Fact>
    Public Sub ReadsAreNamedByTheConstantsAndApplyTheirKeysAndFallbacks()
        Dim productos As String = "id, cod, cod_orig, cod_orig2, cod_barra, url, descripcion, unidad, stock, stock_inicial, punto_pedido, punto_critico, peso, reservado, marca, rubro, subrubro, compras, precio, img, plano, moneda, pu, precio_prov, desc_prov1, desc_prov2, desc_prov3, desc_prov4, desc_prov5, desc_prov6, visitas, presupuestado, ult_revision, iva, oculto, color"
        Dim clientes As String = "id, nombre, vendedor_id, beneficiarios, email, domicilio, localidad, telefono, movil, horario, max_credito, compras, saldo, saldo_inicial, lista, tipo_doc, doc, tipo_iva, bloquear, dificil, oculto, notas"
        _servidor.Ejecutar("viejo",
            "CREATE TABLE marcas (id, titulo)", "INSERT INTO marcas VALUES (7, 'Acme'), (8, 'Otra')",
            "CREATE TABLE rubros (id, titulo)", "INSERT INTO rubros VALUES (1, 'Herramientas'), (2, 'Pinturas')",
            "CREATE TABLE subrubros (id, titulo, rubro)",
            "INSERT INTO subrubros VALUES (3, 'Manuales', 'Herramientas'), (12, 'Latex', 'Pinturas'), (20, 'Varios', 'Herramientas'), (21, 'Varios', 'Pinturas'), (5, 'Huerfano', 'Sin rubro')",
            "CREATE TABLE productos (" & productos & ")",
            "INSERT INTO productos (id, marca, rubro, subrubro, moneda) VALUES (1, 'Acme', 'Pinturas', 'Latex', 'U$S'), (2, 'Nadie', 'Nada', 'Latex', '$'), (3, 'Acme', 'Pinturas', 'Varios', NULL), (4, 'Otra', 'Herramientas', 'Latex', 'EUR')",
            "CREATE TABLE clientes (" & clientes & ")", "INSERT INTO clientes (id, nombre) VALUES (-5, 'a'), (0, 'b'), (7, 'c')",
            "CREATE TABLE localidades (id, nombre)", "INSERT INTO localidades VALUES (1, 'a'), (2, 'b')",
            "CREATE TABLE proveedores (id, nombre)", "INSERT INTO proveedores VALUES (1, 'a'), (2, 'b')",
            "CREATE TABLE transportes (id, nombre)", "INSERT INTO transportes VALUES (1, 'a'), (2, 'b')")
        Dim origen As New SQLOrigen(_servidor.Cadena("viejo"))

        Dim lecturas As New Dictionary(Of String, Func(Of DataTable)) From {
            {SQLOrigen.MarcasTable, AddressOf origen.GetMarcas}, {SQLOrigen.RubrosTable, AddressOf origen.GetRubros},
            {SQLOrigen.SubRubrosTable, AddressOf origen.GetSubRubros}, {SQLOrigen.ProductosTable, AddressOf origen.GetProductos},
            {SQLOrigen.LocalidadesTable, AddressOf origen.GetLocalidades}, {SQLOrigen.ClientesTable, AddressOf origen.GetClientes},
            {SQLOrigen.ProveedoresTable, AddressOf origen.GetProveedores}, {SQLOrigen.TransportesTable, AddressOf origen.GetTransportes}}
        For Each lectura In lecturas
            Dim tabla As DataTable = lectura.Value.Invoke()
            Assert.Equal(lectura.Key, tabla.TableName)
            Assert.True(tabla.Rows.Count >= 2, lectura.Key)
        Next

        ' rubro id * 1000 + subrubro id; the subrubro without a matching rubro is dropped.
        Assert.Equal({1003L, 1020L, 2012L, 2021L}, Ids(origen.GetSubRubros()))
        ' -5 -> 1005, 0 -> 9999, positive ids stay.
        Assert.Equal({7L, 1005L, 9999L}, Ids(origen.GetClientes()))

        ' marcas_id rubros_id subrubros_id moneda_id by product id.
        Dim claves As Dictionary(Of Long, String) = origen.GetProductos().Rows.Cast(Of DataRow)().ToDictionary(
            Function(f) CLng(f("id")), Function(f) String.Join(" ", f("marcas_id"), f("rubros_id"), f("subrubros_id"), f("moneda_id")))
        ' Product 1: Acme is marca 7, Pinturas is rubro 2, Latex under Pinturas gives 2 * 1000 +
        ' 12 = 2012, and U$S gives moneda 2.
        Assert.Equal("7 2 2012 2", claves(1))
        ' Product 2 finds no marca, rubro or subrubro, so it gets the fallbacks 9999, 9999 and
        ' 99999999; $ gives moneda 1.
        Assert.Equal("9999 9999 99999999 1", claves(2))
        ' Product 3: Varios exists under both rubros, and the one under Pinturas, 21, is picked; a
        ' NULL moneda gives 1.
        Assert.Equal("7 2 2021 1", claves(3))
        ' Product 4: Latex exists only under Pinturas, so under Herramientas it falls back to
        ' 99999999; EUR gives moneda 1.
        Assert.Equal("8 1 99999999 1", claves(4))
    End Sub

    Private Shared Function Ids(ByVal tabla As DataTable) As Long()
        ' Sorts ascending so the comparison ignores the order in which SQLOrigen returns rows.
        Return tabla.Rows.Cast(Of DataRow)().Select(Function(f) CLng(f("id"))).OrderBy(Function(id) id).ToArray()
    End Function

End Class
