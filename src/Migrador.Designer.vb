<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Migrador
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Migrador))
        Me.tbcPrincipal = New System.Windows.Forms.TabControl()
        Me.tbpRubros = New System.Windows.Forms.TabPage()
        Me.stsEstadoRubros = New System.Windows.Forms.StatusStrip()
        Me.tssInfoRubros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraRubros = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosRubros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvRubros = New System.Windows.Forms.DataGridView()
        Me.tbpListasDePrecios = New System.Windows.Forms.TabPage()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar3 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssListaDePrecios = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvListasDePrecios = New System.Windows.Forms.DataGridView()
        Me.tbpProductos = New System.Windows.Forms.TabPage()
        Me.chkMas15 = New System.Windows.Forms.CheckBox()
        Me.stsEstadoProductos = New System.Windows.Forms.StatusStrip()
        Me.tssInfoProductos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraProductos = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosProductos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvProductos = New System.Windows.Forms.DataGridView()
        Me.tbpProveedores = New System.Windows.Forms.TabPage()
        Me.stsEstadoProveedores = New System.Windows.Forms.StatusStrip()
        Me.tssInfoProveedores = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraProveedores = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosProveedores = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvProveedores = New System.Windows.Forms.DataGridView()
        Me.tbpZonas = New System.Windows.Forms.TabPage()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssInfoZonas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosZonas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvZonasGeograficas = New System.Windows.Forms.DataGridView()
        Me.tbpCategorias = New System.Windows.Forms.TabPage()
        Me.stsEstadoCategorias = New System.Windows.Forms.StatusStrip()
        Me.tssInfoCategorias = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraCategorias = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosCategorias = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvCategorias = New System.Windows.Forms.DataGridView()
        Me.tbpVendedores = New System.Windows.Forms.TabPage()
        Me.stsEstadoVendedores = New System.Windows.Forms.StatusStrip()
        Me.tssInfoVendedores = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraVendedores = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosVendedores = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvVendedores = New System.Windows.Forms.DataGridView()
        Me.tbpTransportes = New System.Windows.Forms.TabPage()
        Me.stsEstadoTransportistas = New System.Windows.Forms.StatusStrip()
        Me.tssInfoTransportes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraTransportistas = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosTransportes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvTransportes = New System.Windows.Forms.DataGridView()
        Me.tbpClientes = New System.Windows.Forms.TabPage()
        Me.stsEstadoClientes = New System.Windows.Forms.StatusStrip()
        Me.tssInfoClientes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarraClientes = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosClientes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvClientes = New System.Windows.Forms.DataGridView()
        Me.tbpDescuentosRecargos = New System.Windows.Forms.TabPage()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistrosProductosDescuentosRecargos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvProductosDescuentosRecargos = New System.Windows.Forms.DataGridView()
        Me.tbpSeteos = New System.Windows.Forms.TabPage()
        Me.lblRecargoParaVenta = New System.Windows.Forms.Label()
        Me.mtbRecargoParaVenta = New System.Windows.Forms.MaskedTextBox()
        Me.lblDRparaCosto = New System.Windows.Forms.Label()
        Me.mtbDRparaCosto = New System.Windows.Forms.MaskedTextBox()
        Me.pgb = New System.Windows.Forms.ProgressBar()
        Me.CuentaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DireccionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefonoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalificaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoivaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CondvtaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpagoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendedorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RepartidorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ListaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConvenioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FecultmovDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescuentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TiponegDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RubroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TituloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fbdCarpeta = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtBaseFinal = New System.Windows.Forms.TextBox()
        Me.lblBaseFinal = New System.Windows.Forms.Label()
        Me.txtClave = New System.Windows.Forms.TextBox()
        Me.lblClave = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.txtServidor = New System.Windows.Forms.TextBox()
        Me.lblServidor = New System.Windows.Forms.Label()
        Me.txtBaseOrigen = New System.Windows.Forms.TextBox()
        Me.lblBaseOrigen = New System.Windows.Forms.Label()
        Me.btnCargarInfo = New System.Windows.Forms.Button()
        Me.btnMigrarDatos = New System.Windows.Forms.Button()
        Me.tbpPrecios = New System.Windows.Forms.TabPage()
        Me.dgvPrecios = New System.Windows.Forms.DataGridView()
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar4 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssPrecios = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tbcPrincipal.SuspendLayout()
        Me.tbpRubros.SuspendLayout()
        Me.stsEstadoRubros.SuspendLayout()
        CType(Me.dgvRubros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpListasDePrecios.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        CType(Me.dgvListasDePrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpProductos.SuspendLayout()
        Me.stsEstadoProductos.SuspendLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpProveedores.SuspendLayout()
        Me.stsEstadoProveedores.SuspendLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpZonas.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgvZonasGeograficas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpCategorias.SuspendLayout()
        Me.stsEstadoCategorias.SuspendLayout()
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpVendedores.SuspendLayout()
        Me.stsEstadoVendedores.SuspendLayout()
        CType(Me.dgvVendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpTransportes.SuspendLayout()
        Me.stsEstadoTransportistas.SuspendLayout()
        CType(Me.dgvTransportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpClientes.SuspendLayout()
        Me.stsEstadoClientes.SuspendLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDescuentosRecargos.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        CType(Me.dgvProductosDescuentosRecargos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSeteos.SuspendLayout()
        Me.tbpPrecios.SuspendLayout()
        CType(Me.dgvPrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcPrincipal
        '
        Me.tbcPrincipal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcPrincipal.Controls.Add(Me.tbpRubros)
        Me.tbcPrincipal.Controls.Add(Me.tbpListasDePrecios)
        Me.tbcPrincipal.Controls.Add(Me.tbpProductos)
        Me.tbcPrincipal.Controls.Add(Me.tbpProveedores)
        Me.tbcPrincipal.Controls.Add(Me.tbpZonas)
        Me.tbcPrincipal.Controls.Add(Me.tbpCategorias)
        Me.tbcPrincipal.Controls.Add(Me.tbpVendedores)
        Me.tbcPrincipal.Controls.Add(Me.tbpTransportes)
        Me.tbcPrincipal.Controls.Add(Me.tbpClientes)
        Me.tbcPrincipal.Controls.Add(Me.tbpPrecios)
        Me.tbcPrincipal.Controls.Add(Me.tbpDescuentosRecargos)
        Me.tbcPrincipal.Controls.Add(Me.tbpSeteos)
        Me.tbcPrincipal.Location = New System.Drawing.Point(14, 104)
        Me.tbcPrincipal.Name = "tbcPrincipal"
        Me.tbcPrincipal.SelectedIndex = 0
        Me.tbcPrincipal.Size = New System.Drawing.Size(830, 402)
        Me.tbcPrincipal.TabIndex = 9
        '
        'tbpRubros
        '
        Me.tbpRubros.Controls.Add(Me.stsEstadoRubros)
        Me.tbpRubros.Controls.Add(Me.dgvRubros)
        Me.tbpRubros.Location = New System.Drawing.Point(4, 22)
        Me.tbpRubros.Name = "tbpRubros"
        Me.tbpRubros.Size = New System.Drawing.Size(822, 376)
        Me.tbpRubros.TabIndex = 9
        Me.tbpRubros.Text = "Rubros"
        Me.tbpRubros.UseVisualStyleBackColor = True
        '
        'stsEstadoRubros
        '
        Me.stsEstadoRubros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoRubros, Me.tspBarraRubros, Me.tssRegistrosRubros})
        Me.stsEstadoRubros.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoRubros.Name = "stsEstadoRubros"
        Me.stsEstadoRubros.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoRubros.TabIndex = 10
        Me.stsEstadoRubros.Text = "statusStrip1"
        '
        'tssInfoRubros
        '
        Me.tssInfoRubros.Name = "tssInfoRubros"
        Me.tssInfoRubros.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoRubros.Spring = True
        '
        'tspBarraRubros
        '
        Me.tspBarraRubros.Name = "tspBarraRubros"
        Me.tspBarraRubros.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraRubros.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraRubros.Visible = False
        '
        'tssRegistrosRubros
        '
        Me.tssRegistrosRubros.Name = "tssRegistrosRubros"
        Me.tssRegistrosRubros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosRubros.Text = "0 Registros"
        '
        'dgvRubros
        '
        Me.dgvRubros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRubros.Location = New System.Drawing.Point(3, 1)
        Me.dgvRubros.Name = "dgvRubros"
        Me.dgvRubros.ReadOnly = True
        Me.dgvRubros.Size = New System.Drawing.Size(816, 350)
        Me.dgvRubros.TabIndex = 4
        '
        'tbpListasDePrecios
        '
        Me.tbpListasDePrecios.BackColor = System.Drawing.SystemColors.Control
        Me.tbpListasDePrecios.Controls.Add(Me.StatusStrip3)
        Me.tbpListasDePrecios.Controls.Add(Me.dgvListasDePrecios)
        Me.tbpListasDePrecios.Location = New System.Drawing.Point(4, 22)
        Me.tbpListasDePrecios.Name = "tbpListasDePrecios"
        Me.tbpListasDePrecios.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpListasDePrecios.Size = New System.Drawing.Size(822, 376)
        Me.tbpListasDePrecios.TabIndex = 16
        Me.tbpListasDePrecios.Text = "Listas de Precios"
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripProgressBar3, Me.tssListaDePrecios})
        Me.StatusStrip3.Location = New System.Drawing.Point(3, 351)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(816, 22)
        Me.StatusStrip3.TabIndex = 11
        Me.StatusStrip3.Text = "statusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(737, 17)
        Me.ToolStripStatusLabel2.Spring = True
        '
        'ToolStripProgressBar3
        '
        Me.ToolStripProgressBar3.Name = "ToolStripProgressBar3"
        Me.ToolStripProgressBar3.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar3.Visible = False
        '
        'tssListaDePrecios
        '
        Me.tssListaDePrecios.Name = "tssListaDePrecios"
        Me.tssListaDePrecios.Size = New System.Drawing.Size(64, 17)
        Me.tssListaDePrecios.Text = "0 Registros"
        '
        'dgvListasDePrecios
        '
        Me.dgvListasDePrecios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListasDePrecios.Location = New System.Drawing.Point(0, 3)
        Me.dgvListasDePrecios.Name = "dgvListasDePrecios"
        Me.dgvListasDePrecios.ReadOnly = True
        Me.dgvListasDePrecios.Size = New System.Drawing.Size(819, 345)
        Me.dgvListasDePrecios.TabIndex = 5
        '
        'tbpProductos
        '
        Me.tbpProductos.Controls.Add(Me.chkMas15)
        Me.tbpProductos.Controls.Add(Me.stsEstadoProductos)
        Me.tbpProductos.Controls.Add(Me.dgvProductos)
        Me.tbpProductos.Location = New System.Drawing.Point(4, 22)
        Me.tbpProductos.Name = "tbpProductos"
        Me.tbpProductos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpProductos.Size = New System.Drawing.Size(822, 376)
        Me.tbpProductos.TabIndex = 6
        Me.tbpProductos.Text = "Productos"
        Me.tbpProductos.UseVisualStyleBackColor = True
        '
        'chkMas15
        '
        Me.chkMas15.AutoSize = True
        Me.chkMas15.Location = New System.Drawing.Point(7, 7)
        Me.chkMas15.Name = "chkMas15"
        Me.chkMas15.Size = New System.Drawing.Size(206, 17)
        Me.chkMas15.TabIndex = 10
        Me.chkMas15.Text = "Solo códigos mayores a 15 caracteres"
        Me.chkMas15.UseVisualStyleBackColor = True
        Me.chkMas15.Visible = False
        '
        'stsEstadoProductos
        '
        Me.stsEstadoProductos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoProductos, Me.tspBarraProductos, Me.tssRegistrosProductos})
        Me.stsEstadoProductos.Location = New System.Drawing.Point(3, 351)
        Me.stsEstadoProductos.Name = "stsEstadoProductos"
        Me.stsEstadoProductos.Size = New System.Drawing.Size(816, 22)
        Me.stsEstadoProductos.TabIndex = 9
        Me.stsEstadoProductos.Text = "statusStrip1"
        '
        'tssInfoProductos
        '
        Me.tssInfoProductos.Name = "tssInfoProductos"
        Me.tssInfoProductos.Size = New System.Drawing.Size(737, 17)
        Me.tssInfoProductos.Spring = True
        '
        'tspBarraProductos
        '
        Me.tspBarraProductos.Name = "tspBarraProductos"
        Me.tspBarraProductos.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraProductos.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraProductos.Visible = False
        '
        'tssRegistrosProductos
        '
        Me.tssRegistrosProductos.Name = "tssRegistrosProductos"
        Me.tssRegistrosProductos.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosProductos.Text = "0 Registros"
        '
        'dgvProductos
        '
        Me.dgvProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProductos.Location = New System.Drawing.Point(3, 7)
        Me.dgvProductos.Name = "dgvProductos"
        Me.dgvProductos.ReadOnly = True
        Me.dgvProductos.Size = New System.Drawing.Size(813, 341)
        Me.dgvProductos.TabIndex = 3
        '
        'tbpProveedores
        '
        Me.tbpProveedores.Controls.Add(Me.stsEstadoProveedores)
        Me.tbpProveedores.Controls.Add(Me.dgvProveedores)
        Me.tbpProveedores.Location = New System.Drawing.Point(4, 22)
        Me.tbpProveedores.Name = "tbpProveedores"
        Me.tbpProveedores.Size = New System.Drawing.Size(822, 376)
        Me.tbpProveedores.TabIndex = 12
        Me.tbpProveedores.Text = "Proveedores"
        Me.tbpProveedores.UseVisualStyleBackColor = True
        '
        'stsEstadoProveedores
        '
        Me.stsEstadoProveedores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoProveedores, Me.tspBarraProveedores, Me.tssRegistrosProveedores})
        Me.stsEstadoProveedores.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoProveedores.Name = "stsEstadoProveedores"
        Me.stsEstadoProveedores.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoProveedores.TabIndex = 10
        Me.stsEstadoProveedores.Text = "statusStrip1"
        '
        'tssInfoProveedores
        '
        Me.tssInfoProveedores.Name = "tssInfoProveedores"
        Me.tssInfoProveedores.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoProveedores.Spring = True
        '
        'tspBarraProveedores
        '
        Me.tspBarraProveedores.Name = "tspBarraProveedores"
        Me.tspBarraProveedores.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraProveedores.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraProveedores.Visible = False
        '
        'tssRegistrosProveedores
        '
        Me.tssRegistrosProveedores.Name = "tssRegistrosProveedores"
        Me.tssRegistrosProveedores.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosProveedores.Text = "0 Registros"
        '
        'dgvProveedores
        '
        Me.dgvProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProveedores.Location = New System.Drawing.Point(3, 1)
        Me.dgvProveedores.Name = "dgvProveedores"
        Me.dgvProveedores.ReadOnly = True
        Me.dgvProveedores.Size = New System.Drawing.Size(816, 350)
        Me.dgvProveedores.TabIndex = 4
        '
        'tbpZonas
        '
        Me.tbpZonas.Controls.Add(Me.StatusStrip1)
        Me.tbpZonas.Controls.Add(Me.dgvZonasGeograficas)
        Me.tbpZonas.Location = New System.Drawing.Point(4, 22)
        Me.tbpZonas.Name = "tbpZonas"
        Me.tbpZonas.Size = New System.Drawing.Size(822, 376)
        Me.tbpZonas.TabIndex = 14
        Me.tbpZonas.Text = "Zonas Geograficas"
        Me.tbpZonas.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoZonas, Me.ToolStripProgressBar1, Me.tssRegistrosZonas})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 354)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(822, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "statusStrip1"
        '
        'tssInfoZonas
        '
        Me.tssInfoZonas.Name = "tssInfoZonas"
        Me.tssInfoZonas.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoZonas.Spring = True
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Visible = False
        '
        'tssRegistrosZonas
        '
        Me.tssRegistrosZonas.Name = "tssRegistrosZonas"
        Me.tssRegistrosZonas.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosZonas.Text = "0 Registros"
        '
        'dgvZonasGeograficas
        '
        Me.dgvZonasGeograficas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvZonasGeograficas.Location = New System.Drawing.Point(3, 1)
        Me.dgvZonasGeograficas.Name = "dgvZonasGeograficas"
        Me.dgvZonasGeograficas.ReadOnly = True
        Me.dgvZonasGeograficas.Size = New System.Drawing.Size(816, 350)
        Me.dgvZonasGeograficas.TabIndex = 11
        '
        'tbpCategorias
        '
        Me.tbpCategorias.Controls.Add(Me.stsEstadoCategorias)
        Me.tbpCategorias.Controls.Add(Me.dgvCategorias)
        Me.tbpCategorias.Location = New System.Drawing.Point(4, 22)
        Me.tbpCategorias.Name = "tbpCategorias"
        Me.tbpCategorias.Size = New System.Drawing.Size(822, 376)
        Me.tbpCategorias.TabIndex = 8
        Me.tbpCategorias.Text = "Categorias Clientes"
        Me.tbpCategorias.UseVisualStyleBackColor = True
        '
        'stsEstadoCategorias
        '
        Me.stsEstadoCategorias.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoCategorias, Me.tspBarraCategorias, Me.tssRegistrosCategorias})
        Me.stsEstadoCategorias.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoCategorias.Name = "stsEstadoCategorias"
        Me.stsEstadoCategorias.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoCategorias.TabIndex = 10
        Me.stsEstadoCategorias.Text = "statusStrip1"
        '
        'tssInfoCategorias
        '
        Me.tssInfoCategorias.Name = "tssInfoCategorias"
        Me.tssInfoCategorias.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoCategorias.Spring = True
        '
        'tspBarraCategorias
        '
        Me.tspBarraCategorias.Name = "tspBarraCategorias"
        Me.tspBarraCategorias.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraCategorias.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraCategorias.Visible = False
        '
        'tssRegistrosCategorias
        '
        Me.tssRegistrosCategorias.Name = "tssRegistrosCategorias"
        Me.tssRegistrosCategorias.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosCategorias.Text = "0 Registros"
        '
        'dgvCategorias
        '
        Me.dgvCategorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategorias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCategorias.Location = New System.Drawing.Point(0, 0)
        Me.dgvCategorias.Name = "dgvCategorias"
        Me.dgvCategorias.ReadOnly = True
        Me.dgvCategorias.Size = New System.Drawing.Size(822, 376)
        Me.dgvCategorias.TabIndex = 4
        '
        'tbpVendedores
        '
        Me.tbpVendedores.Controls.Add(Me.stsEstadoVendedores)
        Me.tbpVendedores.Controls.Add(Me.dgvVendedores)
        Me.tbpVendedores.Location = New System.Drawing.Point(4, 22)
        Me.tbpVendedores.Name = "tbpVendedores"
        Me.tbpVendedores.Size = New System.Drawing.Size(822, 376)
        Me.tbpVendedores.TabIndex = 10
        Me.tbpVendedores.Text = "Vendedores"
        Me.tbpVendedores.UseVisualStyleBackColor = True
        '
        'stsEstadoVendedores
        '
        Me.stsEstadoVendedores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoVendedores, Me.tspBarraVendedores, Me.tssRegistrosVendedores})
        Me.stsEstadoVendedores.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoVendedores.Name = "stsEstadoVendedores"
        Me.stsEstadoVendedores.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoVendedores.TabIndex = 10
        Me.stsEstadoVendedores.Text = "statusStrip1"
        '
        'tssInfoVendedores
        '
        Me.tssInfoVendedores.Name = "tssInfoVendedores"
        Me.tssInfoVendedores.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoVendedores.Spring = True
        '
        'tspBarraVendedores
        '
        Me.tspBarraVendedores.Name = "tspBarraVendedores"
        Me.tspBarraVendedores.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraVendedores.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraVendedores.Visible = False
        '
        'tssRegistrosVendedores
        '
        Me.tssRegistrosVendedores.Name = "tssRegistrosVendedores"
        Me.tssRegistrosVendedores.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosVendedores.Text = "0 Registros"
        '
        'dgvVendedores
        '
        Me.dgvVendedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVendedores.Location = New System.Drawing.Point(3, 1)
        Me.dgvVendedores.Name = "dgvVendedores"
        Me.dgvVendedores.ReadOnly = True
        Me.dgvVendedores.Size = New System.Drawing.Size(816, 350)
        Me.dgvVendedores.TabIndex = 4
        '
        'tbpTransportes
        '
        Me.tbpTransportes.Controls.Add(Me.stsEstadoTransportistas)
        Me.tbpTransportes.Controls.Add(Me.dgvTransportes)
        Me.tbpTransportes.Location = New System.Drawing.Point(4, 22)
        Me.tbpTransportes.Name = "tbpTransportes"
        Me.tbpTransportes.Size = New System.Drawing.Size(822, 376)
        Me.tbpTransportes.TabIndex = 13
        Me.tbpTransportes.Text = "Transportes"
        Me.tbpTransportes.UseVisualStyleBackColor = True
        '
        'stsEstadoTransportistas
        '
        Me.stsEstadoTransportistas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoTransportes, Me.tspBarraTransportistas, Me.tssRegistrosTransportes})
        Me.stsEstadoTransportistas.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoTransportistas.Name = "stsEstadoTransportistas"
        Me.stsEstadoTransportistas.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoTransportistas.TabIndex = 10
        Me.stsEstadoTransportistas.Text = "statusStrip1"
        '
        'tssInfoTransportes
        '
        Me.tssInfoTransportes.Name = "tssInfoTransportes"
        Me.tssInfoTransportes.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoTransportes.Spring = True
        '
        'tspBarraTransportistas
        '
        Me.tspBarraTransportistas.Name = "tspBarraTransportistas"
        Me.tspBarraTransportistas.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraTransportistas.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraTransportistas.Visible = False
        '
        'tssRegistrosTransportes
        '
        Me.tssRegistrosTransportes.Name = "tssRegistrosTransportes"
        Me.tssRegistrosTransportes.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosTransportes.Text = "0 Registros"
        '
        'dgvTransportes
        '
        Me.dgvTransportes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTransportes.Location = New System.Drawing.Point(3, 1)
        Me.dgvTransportes.Name = "dgvTransportes"
        Me.dgvTransportes.ReadOnly = True
        Me.dgvTransportes.Size = New System.Drawing.Size(816, 350)
        Me.dgvTransportes.TabIndex = 4
        '
        'tbpClientes
        '
        Me.tbpClientes.Controls.Add(Me.stsEstadoClientes)
        Me.tbpClientes.Controls.Add(Me.dgvClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Size = New System.Drawing.Size(822, 376)
        Me.tbpClientes.TabIndex = 11
        Me.tbpClientes.Text = "Clientes"
        Me.tbpClientes.UseVisualStyleBackColor = True
        '
        'stsEstadoClientes
        '
        Me.stsEstadoClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoClientes, Me.tspBarraClientes, Me.tssRegistrosClientes})
        Me.stsEstadoClientes.Location = New System.Drawing.Point(0, 354)
        Me.stsEstadoClientes.Name = "stsEstadoClientes"
        Me.stsEstadoClientes.Size = New System.Drawing.Size(822, 22)
        Me.stsEstadoClientes.TabIndex = 10
        Me.stsEstadoClientes.Text = "statusStrip1"
        '
        'tssInfoClientes
        '
        Me.tssInfoClientes.Name = "tssInfoClientes"
        Me.tssInfoClientes.Size = New System.Drawing.Size(743, 17)
        Me.tssInfoClientes.Spring = True
        '
        'tspBarraClientes
        '
        Me.tspBarraClientes.Name = "tspBarraClientes"
        Me.tspBarraClientes.Size = New System.Drawing.Size(100, 16)
        Me.tspBarraClientes.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraClientes.Visible = False
        '
        'tssRegistrosClientes
        '
        Me.tssRegistrosClientes.Name = "tssRegistrosClientes"
        Me.tssRegistrosClientes.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosClientes.Text = "0 Registros"
        '
        'dgvClientes
        '
        Me.dgvClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClientes.Location = New System.Drawing.Point(3, 1)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.ReadOnly = True
        Me.dgvClientes.Size = New System.Drawing.Size(816, 350)
        Me.dgvClientes.TabIndex = 4
        '
        'tbpDescuentosRecargos
        '
        Me.tbpDescuentosRecargos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDescuentosRecargos.Controls.Add(Me.StatusStrip2)
        Me.tbpDescuentosRecargos.Controls.Add(Me.dgvProductosDescuentosRecargos)
        Me.tbpDescuentosRecargos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDescuentosRecargos.Name = "tbpDescuentosRecargos"
        Me.tbpDescuentosRecargos.Size = New System.Drawing.Size(822, 376)
        Me.tbpDescuentosRecargos.TabIndex = 15
        Me.tbpDescuentosRecargos.Text = "Descuentos / Recargos"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar2, Me.tssRegistrosProductosDescuentosRecargos})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 354)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(822, 22)
        Me.StatusStrip2.TabIndex = 10
        Me.StatusStrip2.Text = "statusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(743, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar2.Visible = False
        '
        'tssRegistrosProductosDescuentosRecargos
        '
        Me.tssRegistrosProductosDescuentosRecargos.Name = "tssRegistrosProductosDescuentosRecargos"
        Me.tssRegistrosProductosDescuentosRecargos.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosProductosDescuentosRecargos.Text = "0 Registros"
        '
        'dgvProductosDescuentosRecargos
        '
        Me.dgvProductosDescuentosRecargos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProductosDescuentosRecargos.Location = New System.Drawing.Point(3, 3)
        Me.dgvProductosDescuentosRecargos.Name = "dgvProductosDescuentosRecargos"
        Me.dgvProductosDescuentosRecargos.ReadOnly = True
        Me.dgvProductosDescuentosRecargos.Size = New System.Drawing.Size(719, 461)
        Me.dgvProductosDescuentosRecargos.TabIndex = 4
        '
        'tbpSeteos
        '
        Me.tbpSeteos.Controls.Add(Me.lblRecargoParaVenta)
        Me.tbpSeteos.Controls.Add(Me.mtbRecargoParaVenta)
        Me.tbpSeteos.Controls.Add(Me.lblDRparaCosto)
        Me.tbpSeteos.Controls.Add(Me.mtbDRparaCosto)
        Me.tbpSeteos.Location = New System.Drawing.Point(4, 22)
        Me.tbpSeteos.Name = "tbpSeteos"
        Me.tbpSeteos.Size = New System.Drawing.Size(822, 376)
        Me.tbpSeteos.TabIndex = 7
        Me.tbpSeteos.Text = "Seteos"
        Me.tbpSeteos.UseVisualStyleBackColor = True
        '
        'lblRecargoParaVenta
        '
        Me.lblRecargoParaVenta.AutoSize = True
        Me.lblRecargoParaVenta.Location = New System.Drawing.Point(97, 91)
        Me.lblRecargoParaVenta.Name = "lblRecargoParaVenta"
        Me.lblRecargoParaVenta.Size = New System.Drawing.Size(103, 13)
        Me.lblRecargoParaVenta.TabIndex = 3
        Me.lblRecargoParaVenta.Text = "Recargo para Venta"
        '
        'mtbRecargoParaVenta
        '
        Me.mtbRecargoParaVenta.Location = New System.Drawing.Point(206, 87)
        Me.mtbRecargoParaVenta.Name = "mtbRecargoParaVenta"
        Me.mtbRecargoParaVenta.Size = New System.Drawing.Size(60, 20)
        Me.mtbRecargoParaVenta.TabIndex = 2
        Me.mtbRecargoParaVenta.Text = "0.00"
        Me.mtbRecargoParaVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDRparaCosto
        '
        Me.lblDRparaCosto.AutoSize = True
        Me.lblDRparaCosto.Location = New System.Drawing.Point(97, 45)
        Me.lblDRparaCosto.Name = "lblDRparaCosto"
        Me.lblDRparaCosto.Size = New System.Drawing.Size(82, 13)
        Me.lblDRparaCosto.TabIndex = 1
        Me.lblDRparaCosto.Text = "D/R para Costo"
        '
        'mtbDRparaCosto
        '
        Me.mtbDRparaCosto.Location = New System.Drawing.Point(206, 41)
        Me.mtbDRparaCosto.Name = "mtbDRparaCosto"
        Me.mtbDRparaCosto.Size = New System.Drawing.Size(60, 20)
        Me.mtbDRparaCosto.TabIndex = 0
        Me.mtbDRparaCosto.Text = "0.00"
        Me.mtbDRparaCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pgb
        '
        Me.pgb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgb.Location = New System.Drawing.Point(130, 526)
        Me.pgb.Name = "pgb"
        Me.pgb.Size = New System.Drawing.Size(714, 23)
        Me.pgb.TabIndex = 10
        '
        'CuentaDataGridViewTextBoxColumn
        '
        Me.CuentaDataGridViewTextBoxColumn.DataPropertyName = "cuenta"
        Me.CuentaDataGridViewTextBoxColumn.HeaderText = "cuenta"
        Me.CuentaDataGridViewTextBoxColumn.Name = "CuentaDataGridViewTextBoxColumn"
        Me.CuentaDataGridViewTextBoxColumn.ReadOnly = True
        Me.CuentaDataGridViewTextBoxColumn.Width = 50
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "nombre"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn.Width = 200
        '
        'DireccionDataGridViewTextBoxColumn
        '
        Me.DireccionDataGridViewTextBoxColumn.DataPropertyName = "direccion"
        Me.DireccionDataGridViewTextBoxColumn.HeaderText = "direccion"
        Me.DireccionDataGridViewTextBoxColumn.Name = "DireccionDataGridViewTextBoxColumn"
        Me.DireccionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PostalDataGridViewTextBoxColumn
        '
        Me.PostalDataGridViewTextBoxColumn.DataPropertyName = "postal"
        Me.PostalDataGridViewTextBoxColumn.HeaderText = "postal"
        Me.PostalDataGridViewTextBoxColumn.Name = "PostalDataGridViewTextBoxColumn"
        Me.PostalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CuitDataGridViewTextBoxColumn
        '
        Me.CuitDataGridViewTextBoxColumn.DataPropertyName = "cuit"
        Me.CuitDataGridViewTextBoxColumn.HeaderText = "cuit"
        Me.CuitDataGridViewTextBoxColumn.Name = "CuitDataGridViewTextBoxColumn"
        Me.CuitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TelefonoDataGridViewTextBoxColumn
        '
        Me.TelefonoDataGridViewTextBoxColumn.DataPropertyName = "telefono"
        Me.TelefonoDataGridViewTextBoxColumn.HeaderText = "telefono"
        Me.TelefonoDataGridViewTextBoxColumn.Name = "TelefonoDataGridViewTextBoxColumn"
        Me.TelefonoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CalificaDataGridViewTextBoxColumn
        '
        Me.CalificaDataGridViewTextBoxColumn.DataPropertyName = "califica"
        Me.CalificaDataGridViewTextBoxColumn.HeaderText = "califica"
        Me.CalificaDataGridViewTextBoxColumn.Name = "CalificaDataGridViewTextBoxColumn"
        Me.CalificaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CreditoDataGridViewTextBoxColumn
        '
        Me.CreditoDataGridViewTextBoxColumn.DataPropertyName = "credito"
        Me.CreditoDataGridViewTextBoxColumn.HeaderText = "credito"
        Me.CreditoDataGridViewTextBoxColumn.Name = "CreditoDataGridViewTextBoxColumn"
        Me.CreditoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TipoivaDataGridViewTextBoxColumn
        '
        Me.TipoivaDataGridViewTextBoxColumn.DataPropertyName = "tipoiva"
        Me.TipoivaDataGridViewTextBoxColumn.HeaderText = "tipoiva"
        Me.TipoivaDataGridViewTextBoxColumn.Name = "TipoivaDataGridViewTextBoxColumn"
        Me.TipoivaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CondvtaDataGridViewTextBoxColumn
        '
        Me.CondvtaDataGridViewTextBoxColumn.DataPropertyName = "condvta"
        Me.CondvtaDataGridViewTextBoxColumn.HeaderText = "condvta"
        Me.CondvtaDataGridViewTextBoxColumn.Name = "CondvtaDataGridViewTextBoxColumn"
        Me.CondvtaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FpagoDataGridViewTextBoxColumn
        '
        Me.FpagoDataGridViewTextBoxColumn.DataPropertyName = "fpago"
        Me.FpagoDataGridViewTextBoxColumn.HeaderText = "fpago"
        Me.FpagoDataGridViewTextBoxColumn.Name = "FpagoDataGridViewTextBoxColumn"
        Me.FpagoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VendedorDataGridViewTextBoxColumn
        '
        Me.VendedorDataGridViewTextBoxColumn.DataPropertyName = "vendedor"
        Me.VendedorDataGridViewTextBoxColumn.HeaderText = "vendedor"
        Me.VendedorDataGridViewTextBoxColumn.Name = "VendedorDataGridViewTextBoxColumn"
        Me.VendedorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RepartidorDataGridViewTextBoxColumn
        '
        Me.RepartidorDataGridViewTextBoxColumn.DataPropertyName = "repartidor"
        Me.RepartidorDataGridViewTextBoxColumn.HeaderText = "repartidor"
        Me.RepartidorDataGridViewTextBoxColumn.Name = "RepartidorDataGridViewTextBoxColumn"
        Me.RepartidorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ListaDataGridViewTextBoxColumn
        '
        Me.ListaDataGridViewTextBoxColumn.DataPropertyName = "lista"
        Me.ListaDataGridViewTextBoxColumn.HeaderText = "lista"
        Me.ListaDataGridViewTextBoxColumn.Name = "ListaDataGridViewTextBoxColumn"
        Me.ListaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ConvenioDataGridViewTextBoxColumn
        '
        Me.ConvenioDataGridViewTextBoxColumn.DataPropertyName = "convenio"
        Me.ConvenioDataGridViewTextBoxColumn.HeaderText = "convenio"
        Me.ConvenioDataGridViewTextBoxColumn.Name = "ConvenioDataGridViewTextBoxColumn"
        Me.ConvenioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FecultmovDataGridViewTextBoxColumn
        '
        Me.FecultmovDataGridViewTextBoxColumn.DataPropertyName = "fecultmov"
        Me.FecultmovDataGridViewTextBoxColumn.HeaderText = "fecultmov"
        Me.FecultmovDataGridViewTextBoxColumn.Name = "FecultmovDataGridViewTextBoxColumn"
        Me.FecultmovDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SaldoDataGridViewTextBoxColumn
        '
        Me.SaldoDataGridViewTextBoxColumn.DataPropertyName = "saldo"
        Me.SaldoDataGridViewTextBoxColumn.HeaderText = "saldo"
        Me.SaldoDataGridViewTextBoxColumn.Name = "SaldoDataGridViewTextBoxColumn"
        Me.SaldoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescuentoDataGridViewTextBoxColumn
        '
        Me.DescuentoDataGridViewTextBoxColumn.DataPropertyName = "descuento"
        Me.DescuentoDataGridViewTextBoxColumn.HeaderText = "descuento"
        Me.DescuentoDataGridViewTextBoxColumn.Name = "DescuentoDataGridViewTextBoxColumn"
        Me.DescuentoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TiponegDataGridViewTextBoxColumn
        '
        Me.TiponegDataGridViewTextBoxColumn.DataPropertyName = "tiponeg"
        Me.TiponegDataGridViewTextBoxColumn.HeaderText = "tiponeg"
        Me.TiponegDataGridViewTextBoxColumn.Name = "TiponegDataGridViewTextBoxColumn"
        Me.TiponegDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SectorDataGridViewTextBoxColumn
        '
        Me.SectorDataGridViewTextBoxColumn.DataPropertyName = "sector"
        Me.SectorDataGridViewTextBoxColumn.HeaderText = "sector"
        Me.SectorDataGridViewTextBoxColumn.Name = "SectorDataGridViewTextBoxColumn"
        Me.SectorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RubroDataGridViewTextBoxColumn
        '
        Me.RubroDataGridViewTextBoxColumn.DataPropertyName = "rubro"
        Me.RubroDataGridViewTextBoxColumn.HeaderText = "rubro"
        Me.RubroDataGridViewTextBoxColumn.Name = "RubroDataGridViewTextBoxColumn"
        Me.RubroDataGridViewTextBoxColumn.ReadOnly = True
        Me.RubroDataGridViewTextBoxColumn.Width = 50
        '
        'TituloDataGridViewTextBoxColumn
        '
        Me.TituloDataGridViewTextBoxColumn.DataPropertyName = "titulo"
        Me.TituloDataGridViewTextBoxColumn.HeaderText = "titulo"
        Me.TituloDataGridViewTextBoxColumn.Name = "TituloDataGridViewTextBoxColumn"
        Me.TituloDataGridViewTextBoxColumn.ReadOnly = True
        Me.TituloDataGridViewTextBoxColumn.Width = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "rubro"
        Me.DataGridViewTextBoxColumn1.HeaderText = "rubro"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'txtBaseFinal
        '
        Me.txtBaseFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseFinal.Location = New System.Drawing.Point(406, 53)
        Me.txtBaseFinal.Name = "txtBaseFinal"
        Me.txtBaseFinal.Size = New System.Drawing.Size(191, 22)
        Me.txtBaseFinal.TabIndex = 24
        Me.txtBaseFinal.Text = "SIGA"
        '
        'lblBaseFinal
        '
        Me.lblBaseFinal.BackColor = System.Drawing.SystemColors.Control
        Me.lblBaseFinal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseFinal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseFinal.Location = New System.Drawing.Point(300, 56)
        Me.lblBaseFinal.Name = "lblBaseFinal"
        Me.lblBaseFinal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseFinal.Size = New System.Drawing.Size(100, 19)
        Me.lblBaseFinal.TabIndex = 23
        Me.lblBaseFinal.Text = "Base Destino :"
        '
        'txtClave
        '
        Me.txtClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Location = New System.Drawing.Point(206, 52)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.Size = New System.Drawing.Size(85, 22)
        Me.txtClave.TabIndex = 22
        Me.txtClave.TabStop = False
        Me.txtClave.Text = "YOUR_PASSWORD"
        '
        'lblClave
        '
        Me.lblClave.BackColor = System.Drawing.SystemColors.Control
        Me.lblClave.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClave.Location = New System.Drawing.Point(151, 54)
        Me.lblClave.Name = "lblClave"
        Me.lblClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblClave.Size = New System.Drawing.Size(50, 19)
        Me.lblClave.TabIndex = 21
        Me.lblClave.Text = "Clave :"
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(96, 52)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(46, 22)
        Me.txtUsuario.TabIndex = 20
        Me.txtUsuario.TabStop = False
        Me.txtUsuario.Text = "usuario1"
        '
        'lblUsuario
        '
        Me.lblUsuario.BackColor = System.Drawing.SystemColors.Control
        Me.lblUsuario.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsuario.Location = New System.Drawing.Point(19, 54)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsuario.Size = New System.Drawing.Size(65, 19)
        Me.lblUsuario.TabIndex = 19
        Me.lblUsuario.Text = "Usuario :"
        '
        'txtServidor
        '
        Me.txtServidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServidor.Location = New System.Drawing.Point(96, 25)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(195, 22)
        Me.txtServidor.TabIndex = 16
        Me.txtServidor.TabStop = False
        Me.txtServidor.Text = ".\SQLEXPRESS"
        '
        'lblServidor
        '
        Me.lblServidor.BackColor = System.Drawing.SystemColors.Control
        Me.lblServidor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblServidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblServidor.Location = New System.Drawing.Point(17, 27)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblServidor.Size = New System.Drawing.Size(66, 19)
        Me.lblServidor.TabIndex = 15
        Me.lblServidor.Text = "Servidor :"
        '
        'txtBaseOrigen
        '
        Me.txtBaseOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseOrigen.Location = New System.Drawing.Point(406, 25)
        Me.txtBaseOrigen.Name = "txtBaseOrigen"
        Me.txtBaseOrigen.Size = New System.Drawing.Size(191, 22)
        Me.txtBaseOrigen.TabIndex = 18
        Me.txtBaseOrigen.Text = "LiveplanSE"
        '
        'lblBaseOrigen
        '
        Me.lblBaseOrigen.BackColor = System.Drawing.SystemColors.Control
        Me.lblBaseOrigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseOrigen.Location = New System.Drawing.Point(301, 27)
        Me.lblBaseOrigen.Name = "lblBaseOrigen"
        Me.lblBaseOrigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseOrigen.Size = New System.Drawing.Size(54, 19)
        Me.lblBaseOrigen.TabIndex = 17
        Me.lblBaseOrigen.Text = "Base Origen:"
        '
        'btnCargarInfo
        '
        Me.btnCargarInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCargarInfo.Image = My.Resources.Resources.server_to_client
        Me.btnCargarInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCargarInfo.Location = New System.Drawing.Point(678, 25)
        Me.btnCargarInfo.Name = "btnCargarInfo"
        Me.btnCargarInfo.Size = New System.Drawing.Size(110, 50)
        Me.btnCargarInfo.TabIndex = 14
        Me.btnCargarInfo.Text = "Consultar"
        Me.btnCargarInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCargarInfo.UseVisualStyleBackColor = True
        '
        'btnMigrarDatos
        '
        Me.btnMigrarDatos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMigrarDatos.Image = My.Resources.Resources.server_from_client
        Me.btnMigrarDatos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMigrarDatos.Location = New System.Drawing.Point(14, 508)
        Me.btnMigrarDatos.Name = "btnMigrarDatos"
        Me.btnMigrarDatos.Size = New System.Drawing.Size(110, 50)
        Me.btnMigrarDatos.TabIndex = 8
        Me.btnMigrarDatos.Text = "Migrar datos"
        Me.btnMigrarDatos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMigrarDatos.UseVisualStyleBackColor = True
        '
        'tbpPrecios
        '
        Me.tbpPrecios.BackColor = System.Drawing.SystemColors.Control
        Me.tbpPrecios.Controls.Add(Me.StatusStrip4)
        Me.tbpPrecios.Controls.Add(Me.dgvPrecios)
        Me.tbpPrecios.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrecios.Name = "tbpPrecios"
        Me.tbpPrecios.Size = New System.Drawing.Size(822, 376)
        Me.tbpPrecios.TabIndex = 17
        Me.tbpPrecios.Text = "Precios"
        '
        'dgvPrecios
        '
        Me.dgvPrecios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPrecios.Location = New System.Drawing.Point(2, 3)
        Me.dgvPrecios.Name = "dgvPrecios"
        Me.dgvPrecios.ReadOnly = True
        Me.dgvPrecios.Size = New System.Drawing.Size(816, 350)
        Me.dgvPrecios.TabIndex = 5
        '
        'StatusStrip4
        '
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.ToolStripProgressBar4, Me.tssPrecios})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 354)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Size = New System.Drawing.Size(822, 22)
        Me.StatusStrip4.TabIndex = 11
        Me.StatusStrip4.Text = "statusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(610, 17)
        Me.ToolStripStatusLabel3.Spring = True
        '
        'ToolStripProgressBar4
        '
        Me.ToolStripProgressBar4.Name = "ToolStripProgressBar4"
        Me.ToolStripProgressBar4.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar4.Visible = False
        '
        'tssPrecios
        '
        Me.tssPrecios.Name = "tssPrecios"
        Me.tssPrecios.Size = New System.Drawing.Size(64, 17)
        Me.tssPrecios.Text = "0 Registros"
        '
        'Migrador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 561)
        Me.Controls.Add(Me.txtBaseFinal)
        Me.Controls.Add(Me.lblBaseFinal)
        Me.Controls.Add(Me.txtClave)
        Me.Controls.Add(Me.lblClave)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.txtServidor)
        Me.Controls.Add(Me.lblServidor)
        Me.Controls.Add(Me.txtBaseOrigen)
        Me.Controls.Add(Me.lblBaseOrigen)
        Me.Controls.Add(Me.btnCargarInfo)
        Me.Controls.Add(Me.btnMigrarDatos)
        Me.Controls.Add(Me.pgb)
        Me.Controls.Add(Me.tbcPrincipal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Migrador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TellaTix - Migrador"
        Me.tbcPrincipal.ResumeLayout(False)
        Me.tbpRubros.ResumeLayout(False)
        Me.tbpRubros.PerformLayout()
        Me.stsEstadoRubros.ResumeLayout(False)
        Me.stsEstadoRubros.PerformLayout()
        CType(Me.dgvRubros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpListasDePrecios.ResumeLayout(False)
        Me.tbpListasDePrecios.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        CType(Me.dgvListasDePrecios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpProductos.ResumeLayout(False)
        Me.tbpProductos.PerformLayout()
        Me.stsEstadoProductos.ResumeLayout(False)
        Me.stsEstadoProductos.PerformLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpProveedores.ResumeLayout(False)
        Me.tbpProveedores.PerformLayout()
        Me.stsEstadoProveedores.ResumeLayout(False)
        Me.stsEstadoProveedores.PerformLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpZonas.ResumeLayout(False)
        Me.tbpZonas.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dgvZonasGeograficas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpCategorias.ResumeLayout(False)
        Me.tbpCategorias.PerformLayout()
        Me.stsEstadoCategorias.ResumeLayout(False)
        Me.stsEstadoCategorias.PerformLayout()
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpVendedores.ResumeLayout(False)
        Me.tbpVendedores.PerformLayout()
        Me.stsEstadoVendedores.ResumeLayout(False)
        Me.stsEstadoVendedores.PerformLayout()
        CType(Me.dgvVendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpTransportes.ResumeLayout(False)
        Me.tbpTransportes.PerformLayout()
        Me.stsEstadoTransportistas.ResumeLayout(False)
        Me.stsEstadoTransportistas.PerformLayout()
        CType(Me.dgvTransportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpClientes.ResumeLayout(False)
        Me.tbpClientes.PerformLayout()
        Me.stsEstadoClientes.ResumeLayout(False)
        Me.stsEstadoClientes.PerformLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpDescuentosRecargos.ResumeLayout(False)
        Me.tbpDescuentosRecargos.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        CType(Me.dgvProductosDescuentosRecargos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSeteos.ResumeLayout(False)
        Me.tbpSeteos.PerformLayout()
        Me.tbpPrecios.ResumeLayout(False)
        Me.tbpPrecios.PerformLayout()
        CType(Me.dgvPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip4.ResumeLayout(False)
        Me.StatusStrip4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbcPrincipal As System.Windows.Forms.TabControl
    Friend WithEvents tbpProductos As System.Windows.Forms.TabPage
    Friend WithEvents btnMigrarDatos As System.Windows.Forms.Button
    Friend WithEvents dgvProductos As System.Windows.Forms.DataGridView
    Friend WithEvents pgb As System.Windows.Forms.ProgressBar
    Friend WithEvents CLICODDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLINOMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLIDOMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLILOCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLICUIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLITELDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLITIPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLIDIADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLIMESDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUBCODDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUBDESDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUBCTADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUBCTDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROCODDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODESDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROCANDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROUNIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROCOSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROVENDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROMINDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRORUBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRORUDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRCODDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRNOMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRDOMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRLOCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRTELDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRCUIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVRMERDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected Friend WithEvents stsEstadoProductos As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoProductos As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraProductos As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosProductos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ClientesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents CuentaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DireccionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PostalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalificaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoivaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CondvtaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FpagoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VendedorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RepartidorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConvenioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FecultmovDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaldoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescuentoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TiponegDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RubroDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TituloDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbpSeteos As System.Windows.Forms.TabPage
    Friend WithEvents lblRecargoParaVenta As System.Windows.Forms.Label
    Friend WithEvents mtbRecargoParaVenta As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblDRparaCosto As System.Windows.Forms.Label
    Friend WithEvents mtbDRparaCosto As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnCargarInfo As System.Windows.Forms.Button
    Friend WithEvents fbdCarpeta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tbpCategorias As System.Windows.Forms.TabPage
    Friend WithEvents tbpRubros As System.Windows.Forms.TabPage
    Friend WithEvents tbpVendedores As System.Windows.Forms.TabPage
    Friend WithEvents tbpClientes As System.Windows.Forms.TabPage
    Friend WithEvents tbpProveedores As System.Windows.Forms.TabPage
    Friend WithEvents tbpTransportes As System.Windows.Forms.TabPage
    Friend WithEvents dgvCategorias As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRubros As System.Windows.Forms.DataGridView
    Friend WithEvents dgvVendedores As System.Windows.Forms.DataGridView
    Friend WithEvents dgvClientes As System.Windows.Forms.DataGridView
    Friend WithEvents dgvProveedores As System.Windows.Forms.DataGridView
    Friend WithEvents dgvTransportes As System.Windows.Forms.DataGridView
    Protected Friend WithEvents stsEstadoCategorias As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoCategorias As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraCategorias As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosCategorias As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoRubros As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoRubros As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraRubros As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosRubros As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoVendedores As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoVendedores As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraVendedores As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosVendedores As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoClientes As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoClientes As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraClientes As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosClientes As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoProveedores As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoProveedores As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraProveedores As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosProveedores As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoTransportistas As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoTransportes As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraTransportistas As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosTransportes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tbpZonas As System.Windows.Forms.TabPage
    Protected Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoZonas As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosZonas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvZonasGeograficas As System.Windows.Forms.DataGridView
    Friend WithEvents tbpDescuentosRecargos As System.Windows.Forms.TabPage
    Protected Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents ToolStripProgressBar2 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosProductosDescuentosRecargos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvProductosDescuentosRecargos As System.Windows.Forms.DataGridView
    Friend WithEvents chkMas15 As System.Windows.Forms.CheckBox
    Friend WithEvents txtBaseFinal As System.Windows.Forms.TextBox
    Public WithEvents lblBaseFinal As System.Windows.Forms.Label
    Friend WithEvents txtClave As System.Windows.Forms.TextBox
    Public WithEvents lblClave As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Public WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Public WithEvents lblServidor As System.Windows.Forms.Label
    Friend WithEvents txtBaseOrigen As System.Windows.Forms.TextBox
    Public WithEvents lblBaseOrigen As System.Windows.Forms.Label
    Friend WithEvents tbpListasDePrecios As System.Windows.Forms.TabPage
    Protected Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents ToolStripProgressBar3 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssListaDePrecios As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvListasDePrecios As System.Windows.Forms.DataGridView
    Friend WithEvents tbpPrecios As System.Windows.Forms.TabPage
    Friend WithEvents dgvPrecios As System.Windows.Forms.DataGridView
    Protected Friend WithEvents StatusStrip4 As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents ToolStripProgressBar4 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssPrecios As System.Windows.Forms.ToolStripStatusLabel

End Class
