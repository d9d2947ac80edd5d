' Wraps one SQL Server connection with a single reusable command and data adapter for running
' statements and filling DataTables. Callers open the connection, may begin a transaction, run
' Execute or GetDataTable, then commit or roll back and close. While a transaction is open, each
' command is enlisted in it.
Imports System.Data.SqlClient
Public Class SqlServer

#Region "Variables Globales"
    Private _cn As SqlConnection
    Private _cm As SqlCommand
    Private _da As SqlDataAdapter
    Private _tr As SqlTransaction
    ''' <summary>
    ''' BeginTran sets this flag, and commit or rollback clears it. Commands attach _tr only while
    ''' it is True.
    ''' </summary>
    Private _transaccionCreada As Boolean = False
#End Region

    Public Sub New(ByVal cadenaConexion As String)
        _cn = New SqlConnection
        _cn.ConnectionString = cadenaConexion
        _cm = New SqlCommand
        _da = New SqlDataAdapter
        _cm.Connection = _cn
    End Sub

    Public Sub OpenConection()
        _cn.Open()
    End Sub

    Public Sub CloseConection()
        _cn.Close()
    End Sub

    Public Sub BeginTran()
        ' BeginTransaction needs an open connection, so OpenConection must run first.
        _tr = _cn.BeginTransaction()
        _transaccionCreada = True
    End Sub

    Public Sub CommitTran()
        _tr.Commit()
        _transaccionCreada = False
    End Sub

    Public Sub RollbackTran()
        _tr.Rollback()
        _transaccionCreada = False
    End Sub

    Public Sub Execute(ByVal query As String)
        If (_transaccionCreada) Then _cm.Transaction = _tr
        _cm.CommandType = CommandType.Text
        _cm.CommandText = query
        _cm.ExecuteNonQuery()
    End Sub

    Public Sub Execute(ByVal query As String, ByVal parameters() As SqlParameter)
        ' Parameters are cleared before and after the call so that values from one call do not
        ' carry over to the next use of the shared command.
        _cm.Parameters.Clear()
        _cm.Parameters.AddRange(parameters)
        Execute(query)
        _cm.Parameters.Clear()
    End Sub

    Public Function GetDataTable(ByVal query As String) As DataTable
        Dim dt As New DataTable
        If (_transaccionCreada) Then _cm.Transaction = _tr
        _cm.CommandType = CommandType.Text
        _cm.CommandText = query
        _da.SelectCommand = _cm
        ' Fill opens and closes the connection itself when it finds it closed, so reads also work
        ' without calling OpenConection.
        _da.Fill(dt)
        Return dt
    End Function

End Class
