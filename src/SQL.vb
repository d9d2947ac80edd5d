''' <summary>
''' Base of the catalog readers and writers: SqlServer's helpers, plus tables returned under a
''' name.
''' </summary>
Public Class SQL
    Inherits SqlServer

    Public Sub New(ByVal cadenaConexion As String)
        MyBase.New(cadenaConexion)
    End Sub

    Public Overloads Function GetDataTable(ByVal query As String, ByVal tableName As String) As DataTable
        Dim dt As DataTable = GetDataTable(query)
        dt.TableName = tableName
        Return dt
    End Function

End Class
