' Reads each catalogue table of the source database into a DataTable by passing a query and one of
' the table-name constants to the inherited GetDataTable. Most methods select every column as
' stored. Subrubros, productos and clientes reshape their keys in SQL so that related rows can be
' linked by numeric id instead of by title text. Each method runs on its own, so no call order is
' needed beyond building the object with a connection string.
Imports System.Text

Public Class SQLOrigen
    Inherits SQL

#Region "Constantes"
    ''' <summary>
    ''' These are the names given to the returned DataTables, and each Get method passes its
    ''' matching one.
    ''' </summary>
    Public Const MarcasTable As String = "Marcas"
    Public Const RubrosTable As String = "Rubros"
    Public Const SubRubrosTable As String = "SubRubros"
    Public Const ProductosTable As String = "Productos"
    Public Const LocalidadesTable As String = "Localidades"
    Public Const ClientesTable As String = "Clientes"
    Public Const ProveedoresTable As String = "Proveedores"
    Public Const TransportesTable As String = "Transportes"
#End Region

    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString)
    End Sub

    Public Function GetMarcas() As DataTable
        Dim txtSQL As String = "SELECT * FROM marcas"
        Return GetDataTable(txtSQL, MarcasTable)
    End Function

    Public Function GetRubros() As DataTable
        Dim txtSQL As String = "SELECT * FROM rubros"
        Return GetDataTable(txtSQL, RubrosTable)
    End Function

    Public Function GetSubRubros() As DataTable
        ' The id combines parent and child, so rubro 3 with subrubro 7 gives 3 * 1000 + 7 = 3007.
        ' Subrubros link to rubros by title, and the INNER JOIN drops any subrubro whose rubro
        ' title has no match.
        Dim txtSQL As String = "SELECT (rubros.id * 1000 + subrubros.id) as id, subrubros.titulo, rubros.id as rubros_id, subrubros.rubro FROM subrubros INNER JOIN rubros ON rubros.titulo = subrubros.rubro"
        Return GetDataTable(txtSQL, SubRubrosTable)
    End Function

    Public Function GetProductos() As DataTable
        Dim txtSQL As New StringBuilder()
        With txtSQL
            .AppendLine("SELECT p.cod, p.cod_orig, p.cod_orig2, p.cod_barra, p.url, p.descripcion, p.unidad, p.stock, p.stock_inicial")
            .AppendLine("     , p.punto_pedido, p.punto_critico, p.peso, p.reservado")
            ' Products link to marcas, rubros and subrubros by title. The LEFT JOINs keep products
            ' with no match, and ISNULL gives them 9999 for brand and rubro and 99999999 for
            ' subrubro.
            .AppendLine("     ,ISNULL(m.id, 9999) AS marcas_id, p.marca")
            .AppendLine("     ,ISNULL(r.id, 9999) AS rubros_id, p.rubro")
            ' This is built the same way as in GetSubRubros, so a product with rubro 3 and
            ' subrubro 7 gets 3007 and matches that subrubro row.
            .AppendLine("     ,ISNULL(r.id * 1000 + sr.id, 99999999) AS subrubros_id, p.subrubro")
            .AppendLine("     , p.compras, p.precio, p.img, p.plano, p.moneda")
            ' The currency text is mapped to a number, and any value other than 'U$S', including
            ' NULL, becomes 1.
            .AppendLine("     , CASE WHEN p.moneda = '$' THEN 1 WHEN p.moneda = 'U$S' THEN 2 ELSE 1 END AS moneda_id")
            .AppendLine("     , p.pu, p.precio_prov, p.desc_prov1, p.desc_prov2, p.desc_prov3, p.desc_prov4, p.desc_prov5, p.desc_prov6")
            .AppendLine("     , p.visitas, p.presupuestado, p.ult_revision, p.iva, p.oculto, p.color, p.id")
            .AppendLine("  FROM dbo.productos AS p")
            .AppendLine("  LEFT JOIN dbo.marcas AS m ON m.titulo = p.marca")
            .AppendLine("  LEFT JOIN dbo.rubros AS r ON r.titulo = p.rubro")
            ' Matching the rubro as well as the title stops a subrubro title that several rubros
            ' share from joining under the wrong rubro.
            .AppendLine("  LEFT JOIN dbo.subrubros AS sr ON sr.titulo = p.subrubro AND sr.rubro = p.rubro")
        End With

        Return GetDataTable(txtSQL.ToString(), ProductosTable)
    End Function

    Public Function GetLocalidades() As DataTable
        Dim txtSQL As String = "SELECT * FROM localidades"
        Return GetDataTable(txtSQL, LocalidadesTable)
    End Function

    Public Function GetClientes() As DataTable
        Dim txtSQL As New StringBuilder()
        With txtSQL
            ' Ids are remapped here: a negative id such as -5 becomes 1000 - (-5) = 1005, 0
            ' becomes 9999, and positive ids pass through unchanged.
            .AppendLine("SELECT case when id < 0 then 1000 - id when id = 0 then 9999 else id end AS id")
            .AppendLine("     , nombre, vendedor_id, beneficiarios, email, domicilio, localidad, telefono, movil, horario")
            ' lista_id is always 0 in this result, while the lista text column is returned beside
            ' it.
            .AppendLine("     , max_credito, compras, saldo, saldo_inicial, 0 AS lista_id, lista, tipo_doc, doc, tipo_iva")
            .AppendLine("     , bloquear, dificil, oculto, notas")
            .AppendLine("  FROM clientes")
        End With
        Return GetDataTable(txtSQL.ToString(), ClientesTable)
    End Function

    Public Function GetProveedores() As DataTable
        Dim txtSQL As String = "SELECT * FROM proveedores"
        Return GetDataTable(txtSQL, ProveedoresTable)
    End Function

    Public Function GetTransportes() As DataTable
        Dim txtSQL As String = "SELECT * FROM transportes"
        Return GetDataTable(txtSQL, TransportesTable)
    End Function

End Class
