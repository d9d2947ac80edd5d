' Windows form that copies master data from a source SQL Server database into a destination
' database, one kind of record at a time. On load it fixes the thread's number and date formats
' and hides two tabs. The load button opens the source connection and fills each tab's grid with a
' SELECT from a source table. The migrate button checks the selected tab and passes that grid's
' DataTable, the destination connection string and the progress bar to a new SQLDestino, so
' loading must come first.
Imports System.Data.Odbc
Imports System.Globalization
Imports System.Threading
Imports System.Data.SqlClient

Public Class Migrador

    ''' <summary>
    ''' Shared by AbrirCnxOrigen, which sets its string and opens it, and SelectTabla, which runs
    ''' every query on it; it stays open after loading.
    ''' </summary>
    Private BaseOrigen As New SqlConnection
    Private BaseFinal As New SqlConnection
    Private Comma As SqlCommand
    Private Reader As SqlDataReader
    Private CommaODBC As OdbcCommand
    Private ReaderODBC As OdbcDataReader
    Private arrTablas(72, 1) As String
    Private strExcluido As String
    Private CantTablasFOX As Long
    Private CantTablasSQLServer As Long

    Private BaseOrigen1 As New OdbcConnection
    Private ComaODBC As New OdbcCommand

    Private TablaODBC As OdbcDataReader
    ''' <summary>
    ''' Reused by every SelectTabla call, which overwrites its connection and text each time.
    ''' </summary>
    Private ComaSQL As New SqlCommand
    Private TablaListaDBFS As DataTable
    Private blnExiste As Boolean
    Private CancelarProceso As Boolean = False
    Private blnError As Boolean = False

    Private _sql As SqlServer
    Private _TablasAMigrar As New DataTable

#Region "Load"

    Private Sub Migrador_Load(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Me.Text + " - Version: " + My.Application.Info.Version.ToString
        ' The current culture is cloned because the live one may be read-only, while a clone can
        ' be changed.
        Dim Py As CultureInfo = CType(CultureInfo.CurrentCulture.Clone, CultureInfo)
        ' Built with useUserOverride False, so the user's regional settings do not leak into the
        ' separators set below.
        Dim pyNumberFormat As NumberFormatInfo = _
         (New CultureInfo(CultureInfo.CurrentCulture.ToString(), False)).NumberFormat

        ' With these settings the value 1234.5 formatted as N shows as "1,234.50".
        pyNumberFormat.NumberDecimalSeparator = "."
        pyNumberFormat.NumberGroupSeparator = ","
        pyNumberFormat.NumberDecimalDigits = 2
        pyNumberFormat.CurrencyDecimalDigits = 2
        pyNumberFormat.CurrencyDecimalSeparator = "."
        pyNumberFormat.CurrencyGroupSeparator = ","

        Py.NumberFormat = pyNumberFormat
        Py.DateTimeFormat.DateSeparator = "/"
        Py.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        Py.DateTimeFormat.ShortTimePattern = "HH:mm:ss"
        ' Applies only to this UI thread, where the grid loads and the migrations run.
        System.Threading.Thread.CurrentThread.CurrentCulture = Py

        SplashScreen1.Show()
        SplashScreen1.Refresh()
        SplashScreen1.Close()

        ' These two tabs are removed from the control, so the user cannot select them.
        Me.tbcPrincipal.TabPages.Remove(Me.tbpSeteos)
        Me.tbcPrincipal.TabPages.Remove(Me.tbpDescuentosRecargos)

    End Sub

#End Region

    ''' <summary>
    ''' The tabs are compared by reference with Is, so only the tab page objects themselves match;
    ''' the first matching branch runs one migration.
    ''' </summary>
    Private Sub btnMigrarDatos_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btnMigrarDatos.Click
        Try

            If Me.tbcPrincipal.SelectedTab Is Me.tbpCategorias Then
                MigrarCategorias()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpRubros Then
                MigrarRubros()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpZonas Then
                MigrarZonasGeograficas()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpProductos Then
                MigrarProductos()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpVendedores Then
                MigrarVendedores()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpClientes Then
                MigrarClientes()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpProveedores Then
                MigrarProveedores()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpTransportes Then
                MigrarTransportes()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpListasDePrecios Then
                MigrarListasDePrecios()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpPrecios Then
                MigrarPrecios()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpDescuentosRecargos Then
            End If

        Catch ex As Exception
            ' Any exception from a migration ends up here and is shown as an information box; the
            ' form stays usable.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCargarInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarInfo.Click
        Try
            ' AbrirCnxOrigen already shows its own message on failure, so this just stops.
            If AbrirCnxOrigen() = False Then Exit Sub

            Me.dgvRubros.DataSource = SelectTabla("Lineas", 0)
            ' Suppliers and clients come from the same Cuentas table and are split by
            ' id_TipoCuenta, 2 here and 1 for clients below.
            Me.dgvProveedores.DataSource = SelectTabla("Cuentas", 2)
            Me.dgvProductos.DataSource = SelectTabla("Articulos", 0)
            Me.dgvClientes.DataSource = SelectTabla("Cuentas", 1)
            Me.dgvZonasGeograficas.DataSource = SelectTabla("Zonas", 0)
            Me.dgvCategorias.DataSource = SelectTabla("Categorias", 0)
            Me.dgvVendedores.DataSource = SelectTabla("Vendedores", 0)
            Me.dgvListasDePrecios.DataSource = SelectTabla("Listas", 0)
            Me.dgvTransportes.DataSource = SelectTabla("Transportes", 0)
            Me.dgvPrecios.DataSource = SelectTabla("ListasArticulos", 0)

            ' One is subtracted for the grid's blank new-row line, so a grid reporting 11 rows
            ' shows "10 Registros".
            Me.tssRegistrosCategorias.Text = (Me.dgvCategorias.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosRubros.Text = (Me.dgvRubros.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosZonas.Text = (Me.dgvZonasGeograficas.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosProductos.Text = (Me.dgvProductos.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosVendedores.Text = (Me.dgvVendedores.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosClientes.Text = (Me.dgvClientes.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosProveedores.Text = (Me.dgvProveedores.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosTransportes.Text = (Me.dgvTransportes.RowCount - 1).ToString + " Registros"
            Me.tssRegistrosProductosDescuentosRecargos.Text = (Me.dgvProductosDescuentosRecargos.RowCount - 1).ToString + " Registros"
            Me.tssListaDePrecios.Text = (Me.dgvListasDePrecios.RowCount - 1).ToString + " Registros"
            Me.tssPrecios.Text = (Me.dgvPrecios.RowCount - 1).ToString + " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Each migration builds a fresh SQLDestino from the destination connection string, the
    ''' progress bar and this form, then passes it the DataTable that btnCargarInfo put in the
    ''' matching grid.
    ''' </summary>
    Public Sub MigrarCategorias()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarCategorias(CType(Me.dgvCategorias.DataSource, DataTable))
    End Sub

    Public Sub MigrarRubros()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarRubros(CType(Me.dgvRubros.DataSource, DataTable))
    End Sub

    Public Sub MigrarZonasGeograficas()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarZonasGeograficas(CType(Me.dgvZonasGeograficas.DataSource, DataTable))
    End Sub

    Public Sub MigrarSubRubros()

    End Sub

    Public Sub MigrarProductos()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarProductos(CType(Me.dgvProductos.DataSource, DataTable))
    End Sub

    Public Sub MigrarProductosDescuentosRecargos()

    End Sub

    Public Sub MigrarLocalidades()

    End Sub

    Public Sub MigrarVendedores()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarVendedores(CType(Me.dgvVendedores.DataSource, DataTable))
    End Sub

    Public Sub MigrarListasDePrecios()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarListasDePrecios(CType(Me.dgvListasDePrecios.DataSource, DataTable))
    End Sub

    Public Sub MigrarPrecios()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarPrecios(CType(Me.dgvPrecios.DataSource, DataTable))
    End Sub

    Public Sub MigrarClientes()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarCliente(CType(Me.dgvClientes.DataSource, DataTable))
    End Sub

    Public Sub MigrarProveedores()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarProveedores(CType(Me.dgvProveedores.DataSource, DataTable))
    End Sub

    Public Sub MigrarTransportes()
        Dim sqlNew As New SQLDestino(Me.GetCadenaFinal, pgb, Me)
        sqlNew.MigrarTransportes(CType(Me.dgvTransportes.DataSource, DataTable))
    End Sub

    ''' <summary>
    ''' A tipo of 0 reads the whole table; any other value filters by account type. For example
    ''' ("Cuentas", 2) gives SELECT * FROM [name].dbo.Cuentas WHERE id_TipoCuenta = 2.
    ''' </summary>
    Private Function SelectTabla(ByVal Tabla As String, ByVal tipo As Integer) As DataTable

        Dim da As SqlDataAdapter
        Dim dt As DataTable
        Dim sql As String

        da = New SqlDataAdapter

        ' The database name is bracket-quoted with each "]" doubled, so a name such as a]b becomes
        ' [a]]b] and stays one identifier.
        Dim baseOrigenSegura As String = "[" & Me.txtBaseOrigen.Text.Replace("]", "]]") & "]"

        If tipo = 0 Then
            sql = "SELECT * FROM " + baseOrigenSegura + ".dbo." & Tabla
        Else
            sql = "SELECT * FROM " + baseOrigenSegura + ".dbo." & Tabla + _
                      " WHERE id_TipoCuenta = " & tipo

        End If

        dt = New DataTable()

        ' Runs on BaseOrigen, so AbrirCnxOrigen must have set its connection string first.
        ComaSQL.Connection = BaseOrigen
        ComaSQL.CommandText = sql
        da.SelectCommand = ComaSQL
        ' Fill creates the columns from the result set, so the DataTable mirrors whatever columns
        ' the source table has.
        da.Fill(dt)
        Return dt
    End Function

    Private Function AbrirCnxOrigen() As Boolean
        ' Any earlier connection is closed first because ConnectionString cannot be changed while
        ' the connection is open, which lets the user reload after editing the boxes.
        If BaseOrigen.State <> ConnectionState.Closed Then BaseOrigen.Close()

        ' The destination catalog comes from txtBaseFinal in GetCadenaFinal.
        ' The builder quotes each value, so a ";" or "=" in a box stays part of that value.
        BaseOrigen.ConnectionString = (New SqlConnectionStringBuilder With {.DataSource = Me.txtServidor.Text, _
                                      .InitialCatalog = Me.txtBaseOrigen.Text, _
                                      .IntegratedSecurity = False, .UserID = Me.txtUsuario.Text, _
                                      .Password = Me.txtClave.Text}).ConnectionString

        ' On failure a message is shown and False is returned, so btnCargarInfo stops before
        ' querying.
        Try
            BaseOrigen.Open()
        Catch ex As Exception
            MsgBox("Imposible abrir conexion Destino" + ex.Message)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Shares the server, user and password with the source connection and uses SQL Server
    ''' authentication; only the catalog differs, taken from txtBaseFinal.
    ''' </summary>
    Private Function GetCadenaFinal() As String

        Return (New SqlConnectionStringBuilder With {.DataSource = Me.txtServidor.Text, _
                                     .InitialCatalog = Me.txtBaseFinal.Text, _
                                     .IntegratedSecurity = False, .UserID = Me.txtUsuario.Text, _
                                     .Password = Me.txtClave.Text}).ConnectionString

    End Function

    ''' <summary>
    ''' Opens BaseFinal with the destination string and returns False after a message if the open
    ''' fails.
    ''' </summary>
    Private Function AbrirCnxFinal() As Boolean

        BaseFinal.ConnectionString = Me.GetCadenaFinal

        Try
            BaseFinal.Open()
        Catch ex As Exception
            MsgBox("Imposible abrir conexion Final" + ex.Message)
            Return False
        End Try
        Return True
    End Function

End Class
