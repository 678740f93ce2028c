<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Migrador
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Migrador))
        Me.tbcPrincipal = New System.Windows.Forms.TabControl
        Me.tbpRubros = New System.Windows.Forms.TabPage
        Me.stsEstadoRubros = New System.Windows.Forms.StatusStrip
        Me.tssInfoRubros = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraRubros = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosRubros = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvRubros = New System.Windows.Forms.DataGridView
        Me.tbpSubRubro = New System.Windows.Forms.TabPage
        Me.stsEstadoSubRubros = New System.Windows.Forms.StatusStrip
        Me.tssInfoSubRubros = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraSubRubros = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosSubRubros = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvSubRubros = New System.Windows.Forms.DataGridView
        Me.tbpMarca = New System.Windows.Forms.TabPage
        Me.stsEstadoMarca = New System.Windows.Forms.StatusStrip
        Me.tssInfoMarca = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraMarca = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosMarca = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvMarca = New System.Windows.Forms.DataGridView
        Me.tbpProductos = New System.Windows.Forms.TabPage
        Me.rdbProductosSoloTamaniosKG = New System.Windows.Forms.RadioButton
        Me.lblProductos = New System.Windows.Forms.Label
        Me.rdbProductos = New System.Windows.Forms.RadioButton
        Me.rdbProductosYRelacionados = New System.Windows.Forms.RadioButton
        Me.stsEstadoProductos = New System.Windows.Forms.StatusStrip
        Me.tssInfoProductos = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraProductos = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosProductos = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvProductos = New System.Windows.Forms.DataGridView
        Me.tbpListaPrecio = New System.Windows.Forms.TabPage
        Me.stsEstadoListaPrecio = New System.Windows.Forms.StatusStrip
        Me.tssInfoListaPrecio = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraListaPrecio = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosListaPrecio = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvListaPrecio = New System.Windows.Forms.DataGridView
        Me.tbpLocalidades = New System.Windows.Forms.TabPage
        Me.stsEstadoLocalidades = New System.Windows.Forms.StatusStrip
        Me.tssInfoLocalidades = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraLocalidades = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosLocalidades = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvLocalidades = New System.Windows.Forms.DataGridView
        Me.tbpClientes = New System.Windows.Forms.TabPage
        Me.stsEstadoClientes = New System.Windows.Forms.StatusStrip
        Me.tssInfoClientes = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraClientes = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosClientes = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvClientes = New System.Windows.Forms.DataGridView
        Me.tbpProveedores = New System.Windows.Forms.TabPage
        Me.stsEstadoProveedores = New System.Windows.Forms.StatusStrip
        Me.tssInfoProveedores = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarraProveedores = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistrosProveedores = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvProveedores = New System.Windows.Forms.DataGridView
        Me.pgb = New System.Windows.Forms.ProgressBar
        Me.CuentaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DireccionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PostalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CuitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelefonoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CalificaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoivaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CondvtaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FpagoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VendedorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RepartidorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ListaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConvenioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FecultmovDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaldoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescuentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TiponegDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SectorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RubroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TituloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtCarpeta = New System.Windows.Forms.TextBox
        Me.fbdCarpeta = New System.Windows.Forms.FolderBrowserDialog
        Me.btnCargarInfo = New System.Windows.Forms.Button
        Me.btnMigrarDatos = New System.Windows.Forms.Button
        Me.btnBuscarCarpeta = New System.Windows.Forms.Button
        Me.DSMigrador = New PetShop_MellaLin_Migrador.DSMigrador
        Me.txtBaseFinal = New System.Windows.Forms.TextBox
        Me.lblBaseFinal = New System.Windows.Forms.Label
        Me.txtClave = New System.Windows.Forms.TextBox
        Me.lblClave = New System.Windows.Forms.Label
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.txtServidor = New System.Windows.Forms.TextBox
        Me.lblServidor = New System.Windows.Forms.Label
        Me.TxtCarpetaGral = New System.Windows.Forms.TextBox
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog
        Me.lblListasPrecios = New System.Windows.Forms.Label
        Me.tbcPrincipal.SuspendLayout()
        Me.tbpRubros.SuspendLayout()
        Me.stsEstadoRubros.SuspendLayout()
        CType(Me.dgvRubros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSubRubro.SuspendLayout()
        Me.stsEstadoSubRubros.SuspendLayout()
        CType(Me.dgvSubRubros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpMarca.SuspendLayout()
        Me.stsEstadoMarca.SuspendLayout()
        CType(Me.dgvMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpProductos.SuspendLayout()
        Me.stsEstadoProductos.SuspendLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpListaPrecio.SuspendLayout()
        Me.stsEstadoListaPrecio.SuspendLayout()
        CType(Me.dgvListaPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpLocalidades.SuspendLayout()
        Me.stsEstadoLocalidades.SuspendLayout()
        CType(Me.dgvLocalidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpClientes.SuspendLayout()
        Me.stsEstadoClientes.SuspendLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpProveedores.SuspendLayout()
        Me.stsEstadoProveedores.SuspendLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSMigrador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcPrincipal
        '
        Me.tbcPrincipal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcPrincipal.Controls.Add(Me.tbpRubros)
        Me.tbcPrincipal.Controls.Add(Me.tbpSubRubro)
        Me.tbcPrincipal.Controls.Add(Me.tbpMarca)
        Me.tbcPrincipal.Controls.Add(Me.tbpProductos)
        Me.tbcPrincipal.Controls.Add(Me.tbpListaPrecio)
        Me.tbcPrincipal.Controls.Add(Me.tbpLocalidades)
        Me.tbcPrincipal.Controls.Add(Me.tbpClientes)
        Me.tbcPrincipal.Controls.Add(Me.tbpProveedores)
        Me.tbcPrincipal.Location = New System.Drawing.Point(14, 131)
        Me.tbcPrincipal.Name = "tbcPrincipal"
        Me.tbcPrincipal.SelectedIndex = 0
        Me.tbcPrincipal.Size = New System.Drawing.Size(733, 396)
        Me.tbcPrincipal.TabIndex = 9
        '
        'tbpRubros
        '
        Me.tbpRubros.Controls.Add(Me.stsEstadoRubros)
        Me.tbpRubros.Controls.Add(Me.dgvRubros)
        Me.tbpRubros.Location = New System.Drawing.Point(4, 22)
        Me.tbpRubros.Name = "tbpRubros"
        Me.tbpRubros.Size = New System.Drawing.Size(725, 370)
        Me.tbpRubros.TabIndex = 8
        Me.tbpRubros.Text = "Rubros"
        Me.tbpRubros.UseVisualStyleBackColor = True
        '
        'stsEstadoRubros
        '
        Me.stsEstadoRubros.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoRubros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoRubros, Me.tspBarraRubros, Me.tssRegistrosRubros})
        Me.stsEstadoRubros.Location = New System.Drawing.Point(0, 348)
        Me.stsEstadoRubros.Name = "stsEstadoRubros"
        Me.stsEstadoRubros.Size = New System.Drawing.Size(725, 22)
        Me.stsEstadoRubros.TabIndex = 10
        Me.stsEstadoRubros.Text = "statusStrip1"
        '
        'tssInfoRubros
        '
        Me.tssInfoRubros.Name = "tssInfoRubros"
        Me.tssInfoRubros.Size = New System.Drawing.Size(646, 17)
        Me.tssInfoRubros.Spring = True
        '
        'tspBarraRubros
        '
        Me.tspBarraRubros.Name = "tspBarraRubros"
        Me.tspBarraRubros.Size = New System.Drawing.Size(100, 24)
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
        Me.dgvRubros.Location = New System.Drawing.Point(0, 0)
        Me.dgvRubros.Name = "dgvRubros"
        Me.dgvRubros.ReadOnly = True
        Me.dgvRubros.Size = New System.Drawing.Size(725, 345)
        Me.dgvRubros.TabIndex = 4
        '
        'tbpSubRubro
        '
        Me.tbpSubRubro.Controls.Add(Me.stsEstadoSubRubros)
        Me.tbpSubRubro.Controls.Add(Me.dgvSubRubros)
        Me.tbpSubRubro.Location = New System.Drawing.Point(4, 22)
        Me.tbpSubRubro.Name = "tbpSubRubro"
        Me.tbpSubRubro.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpSubRubro.Size = New System.Drawing.Size(725, 370)
        Me.tbpSubRubro.TabIndex = 16
        Me.tbpSubRubro.Text = "SubRubro"
        Me.tbpSubRubro.UseVisualStyleBackColor = True
        '
        'stsEstadoSubRubros
        '
        Me.stsEstadoSubRubros.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoSubRubros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoSubRubros, Me.tspBarraSubRubros, Me.tssRegistrosSubRubros})
        Me.stsEstadoSubRubros.Location = New System.Drawing.Point(3, 345)
        Me.stsEstadoSubRubros.Name = "stsEstadoSubRubros"
        Me.stsEstadoSubRubros.Size = New System.Drawing.Size(719, 22)
        Me.stsEstadoSubRubros.TabIndex = 11
        Me.stsEstadoSubRubros.Text = "statusStrip1"
        '
        'tssInfoSubRubros
        '
        Me.tssInfoSubRubros.Name = "tssInfoSubRubros"
        Me.tssInfoSubRubros.Size = New System.Drawing.Size(640, 17)
        Me.tssInfoSubRubros.Spring = True
        '
        'tspBarraSubRubros
        '
        Me.tspBarraSubRubros.Name = "tspBarraSubRubros"
        Me.tspBarraSubRubros.Size = New System.Drawing.Size(100, 24)
        Me.tspBarraSubRubros.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraSubRubros.Visible = False
        '
        'tssRegistrosSubRubros
        '
        Me.tssRegistrosSubRubros.Name = "tssRegistrosSubRubros"
        Me.tssRegistrosSubRubros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosSubRubros.Text = "0 Registros"
        '
        'dgvSubRubros
        '
        Me.dgvSubRubros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSubRubros.Location = New System.Drawing.Point(0, 0)
        Me.dgvSubRubros.Name = "dgvSubRubros"
        Me.dgvSubRubros.ReadOnly = True
        Me.dgvSubRubros.Size = New System.Drawing.Size(725, 342)
        Me.dgvSubRubros.TabIndex = 5
        '
        'tbpMarca
        '
        Me.tbpMarca.Controls.Add(Me.stsEstadoMarca)
        Me.tbpMarca.Controls.Add(Me.dgvMarca)
        Me.tbpMarca.Location = New System.Drawing.Point(4, 22)
        Me.tbpMarca.Name = "tbpMarca"
        Me.tbpMarca.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpMarca.Size = New System.Drawing.Size(725, 370)
        Me.tbpMarca.TabIndex = 17
        Me.tbpMarca.Text = "Marca"
        Me.tbpMarca.UseVisualStyleBackColor = True
        '
        'stsEstadoMarca
        '
        Me.stsEstadoMarca.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoMarca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoMarca, Me.tspBarraMarca, Me.tssRegistrosMarca})
        Me.stsEstadoMarca.Location = New System.Drawing.Point(3, 345)
        Me.stsEstadoMarca.Name = "stsEstadoMarca"
        Me.stsEstadoMarca.Size = New System.Drawing.Size(719, 22)
        Me.stsEstadoMarca.TabIndex = 11
        Me.stsEstadoMarca.Text = "statusStrip1"
        '
        'tssInfoMarca
        '
        Me.tssInfoMarca.Name = "tssInfoMarca"
        Me.tssInfoMarca.Size = New System.Drawing.Size(640, 17)
        Me.tssInfoMarca.Spring = True
        '
        'tspBarraMarca
        '
        Me.tspBarraMarca.Name = "tspBarraMarca"
        Me.tspBarraMarca.Size = New System.Drawing.Size(100, 24)
        Me.tspBarraMarca.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraMarca.Visible = False
        '
        'tssRegistrosMarca
        '
        Me.tssRegistrosMarca.Name = "tssRegistrosMarca"
        Me.tssRegistrosMarca.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosMarca.Text = "0 Registros"
        '
        'dgvMarca
        '
        Me.dgvMarca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMarca.Location = New System.Drawing.Point(0, 3)
        Me.dgvMarca.Name = "dgvMarca"
        Me.dgvMarca.ReadOnly = True
        Me.dgvMarca.Size = New System.Drawing.Size(725, 339)
        Me.dgvMarca.TabIndex = 5
        '
        'tbpProductos
        '
        Me.tbpProductos.Controls.Add(Me.rdbProductosSoloTamaniosKG)
        Me.tbpProductos.Controls.Add(Me.lblProductos)
        Me.tbpProductos.Controls.Add(Me.rdbProductos)
        Me.tbpProductos.Controls.Add(Me.rdbProductosYRelacionados)
        Me.tbpProductos.Controls.Add(Me.stsEstadoProductos)
        Me.tbpProductos.Controls.Add(Me.dgvProductos)
        Me.tbpProductos.Location = New System.Drawing.Point(4, 22)
        Me.tbpProductos.Name = "tbpProductos"
        Me.tbpProductos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpProductos.Size = New System.Drawing.Size(725, 370)
        Me.tbpProductos.TabIndex = 6
        Me.tbpProductos.Text = "Productos"
        Me.tbpProductos.UseVisualStyleBackColor = True
        '
        'rdbProductosSoloTamaniosKG
        '
        Me.rdbProductosSoloTamaniosKG.AutoSize = True
        Me.rdbProductosSoloTamaniosKG.Location = New System.Drawing.Point(298, 391)
        Me.rdbProductosSoloTamaniosKG.Name = "rdbProductosSoloTamaniosKG"
        Me.rdbProductosSoloTamaniosKG.Size = New System.Drawing.Size(110, 17)
        Me.rdbProductosSoloTamaniosKG.TabIndex = 16
        Me.rdbProductosSoloTamaniosKG.Text = "Solo Tamaño/UM"
        Me.rdbProductosSoloTamaniosKG.UseVisualStyleBackColor = True
        '
        'lblProductos
        '
        Me.lblProductos.AutoSize = True
        Me.lblProductos.Location = New System.Drawing.Point(5, 441)
        Me.lblProductos.Name = "lblProductos"
        Me.lblProductos.Size = New System.Drawing.Size(39, 13)
        Me.lblProductos.TabIndex = 15
        Me.lblProductos.Text = "Migrar:"
        '
        'rdbProductos
        '
        Me.rdbProductos.AutoSize = True
        Me.rdbProductos.Location = New System.Drawing.Point(182, 391)
        Me.rdbProductos.Name = "rdbProductos"
        Me.rdbProductos.Size = New System.Drawing.Size(97, 17)
        Me.rdbProductos.TabIndex = 13
        Me.rdbProductos.Text = "Solo Productos"
        Me.rdbProductos.UseVisualStyleBackColor = True
        '
        'rdbProductosYRelacionados
        '
        Me.rdbProductosYRelacionados.AutoSize = True
        Me.rdbProductosYRelacionados.Checked = True
        Me.rdbProductosYRelacionados.Location = New System.Drawing.Point(8, 391)
        Me.rdbProductosYRelacionados.Name = "rdbProductosYRelacionados"
        Me.rdbProductosYRelacionados.Size = New System.Drawing.Size(150, 17)
        Me.rdbProductosYRelacionados.TabIndex = 14
        Me.rdbProductosYRelacionados.TabStop = True
        Me.rdbProductosYRelacionados.Text = "Todo: Productos y Precios"
        Me.rdbProductosYRelacionados.UseVisualStyleBackColor = True
        '
        'stsEstadoProductos
        '
        Me.stsEstadoProductos.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoProductos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoProductos, Me.tspBarraProductos, Me.tssRegistrosProductos})
        Me.stsEstadoProductos.Location = New System.Drawing.Point(3, 345)
        Me.stsEstadoProductos.Name = "stsEstadoProductos"
        Me.stsEstadoProductos.Size = New System.Drawing.Size(719, 22)
        Me.stsEstadoProductos.TabIndex = 9
        Me.stsEstadoProductos.Text = "statusStrip1"
        '
        'tssInfoProductos
        '
        Me.tssInfoProductos.Name = "tssInfoProductos"
        Me.tssInfoProductos.Size = New System.Drawing.Size(640, 17)
        Me.tssInfoProductos.Spring = True
        '
        'tspBarraProductos
        '
        Me.tspBarraProductos.Name = "tspBarraProductos"
        Me.tspBarraProductos.Size = New System.Drawing.Size(100, 24)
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
        Me.dgvProductos.Location = New System.Drawing.Point(3, 3)
        Me.dgvProductos.Name = "dgvProductos"
        Me.dgvProductos.ReadOnly = True
        Me.dgvProductos.Size = New System.Drawing.Size(719, 339)
        Me.dgvProductos.TabIndex = 3
        '
        'tbpListaPrecio
        '
        Me.tbpListaPrecio.Controls.Add(Me.stsEstadoListaPrecio)
        Me.tbpListaPrecio.Controls.Add(Me.dgvListaPrecio)
        Me.tbpListaPrecio.Location = New System.Drawing.Point(4, 22)
        Me.tbpListaPrecio.Name = "tbpListaPrecio"
        Me.tbpListaPrecio.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpListaPrecio.Size = New System.Drawing.Size(725, 370)
        Me.tbpListaPrecio.TabIndex = 18
        Me.tbpListaPrecio.Text = "Lista de Precio"
        Me.tbpListaPrecio.UseVisualStyleBackColor = True
        '
        'stsEstadoListaPrecio
        '
        Me.stsEstadoListaPrecio.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoListaPrecio.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoListaPrecio, Me.tspBarraListaPrecio, Me.tssRegistrosListaPrecio})
        Me.stsEstadoListaPrecio.Location = New System.Drawing.Point(3, 345)
        Me.stsEstadoListaPrecio.Name = "stsEstadoListaPrecio"
        Me.stsEstadoListaPrecio.Size = New System.Drawing.Size(719, 22)
        Me.stsEstadoListaPrecio.TabIndex = 10
        Me.stsEstadoListaPrecio.Text = "statusStrip1"
        '
        'tssInfoListaPrecio
        '
        Me.tssInfoListaPrecio.Name = "tssInfoListaPrecio"
        Me.tssInfoListaPrecio.Size = New System.Drawing.Size(640, 17)
        Me.tssInfoListaPrecio.Spring = True
        '
        'tspBarraListaPrecio
        '
        Me.tspBarraListaPrecio.Name = "tspBarraListaPrecio"
        Me.tspBarraListaPrecio.Size = New System.Drawing.Size(100, 24)
        Me.tspBarraListaPrecio.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraListaPrecio.Visible = False
        '
        'tssRegistrosListaPrecio
        '
        Me.tssRegistrosListaPrecio.Name = "tssRegistrosListaPrecio"
        Me.tssRegistrosListaPrecio.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosListaPrecio.Text = "0 Registros"
        '
        'dgvListaPrecio
        '
        Me.dgvListaPrecio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPrecio.Location = New System.Drawing.Point(3, 3)
        Me.dgvListaPrecio.Name = "dgvListaPrecio"
        Me.dgvListaPrecio.ReadOnly = True
        Me.dgvListaPrecio.Size = New System.Drawing.Size(719, 339)
        Me.dgvListaPrecio.TabIndex = 4
        '
        'tbpLocalidades
        '
        Me.tbpLocalidades.Controls.Add(Me.stsEstadoLocalidades)
        Me.tbpLocalidades.Controls.Add(Me.dgvLocalidades)
        Me.tbpLocalidades.Location = New System.Drawing.Point(4, 22)
        Me.tbpLocalidades.Name = "tbpLocalidades"
        Me.tbpLocalidades.Size = New System.Drawing.Size(725, 370)
        Me.tbpLocalidades.TabIndex = 10
        Me.tbpLocalidades.Text = "Localidades"
        Me.tbpLocalidades.UseVisualStyleBackColor = True
        '
        'stsEstadoLocalidades
        '
        Me.stsEstadoLocalidades.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoLocalidades.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoLocalidades, Me.tspBarraLocalidades, Me.tssRegistrosLocalidades})
        Me.stsEstadoLocalidades.Location = New System.Drawing.Point(0, 348)
        Me.stsEstadoLocalidades.Name = "stsEstadoLocalidades"
        Me.stsEstadoLocalidades.Size = New System.Drawing.Size(725, 22)
        Me.stsEstadoLocalidades.TabIndex = 10
        Me.stsEstadoLocalidades.Text = "statusStrip1"
        '
        'tssInfoLocalidades
        '
        Me.tssInfoLocalidades.Name = "tssInfoLocalidades"
        Me.tssInfoLocalidades.Size = New System.Drawing.Size(646, 17)
        Me.tssInfoLocalidades.Spring = True
        '
        'tspBarraLocalidades
        '
        Me.tspBarraLocalidades.Name = "tspBarraLocalidades"
        Me.tspBarraLocalidades.Size = New System.Drawing.Size(100, 24)
        Me.tspBarraLocalidades.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarraLocalidades.Visible = False
        '
        'tssRegistrosLocalidades
        '
        Me.tssRegistrosLocalidades.Name = "tssRegistrosLocalidades"
        Me.tssRegistrosLocalidades.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistrosLocalidades.Text = "0 Registros"
        '
        'dgvLocalidades
        '
        Me.dgvLocalidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLocalidades.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvLocalidades.Location = New System.Drawing.Point(0, 0)
        Me.dgvLocalidades.Name = "dgvLocalidades"
        Me.dgvLocalidades.ReadOnly = True
        Me.dgvLocalidades.Size = New System.Drawing.Size(725, 345)
        Me.dgvLocalidades.TabIndex = 4
        '
        'tbpClientes
        '
        Me.tbpClientes.Controls.Add(Me.stsEstadoClientes)
        Me.tbpClientes.Controls.Add(Me.dgvClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Size = New System.Drawing.Size(725, 370)
        Me.tbpClientes.TabIndex = 11
        Me.tbpClientes.Text = "Clientes"
        Me.tbpClientes.UseVisualStyleBackColor = True
        '
        'stsEstadoClientes
        '
        Me.stsEstadoClientes.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoClientes, Me.tspBarraClientes, Me.tssRegistrosClientes})
        Me.stsEstadoClientes.Location = New System.Drawing.Point(0, 348)
        Me.stsEstadoClientes.Name = "stsEstadoClientes"
        Me.stsEstadoClientes.Size = New System.Drawing.Size(725, 22)
        Me.stsEstadoClientes.TabIndex = 10
        Me.stsEstadoClientes.Text = "statusStrip1"
        '
        'tssInfoClientes
        '
        Me.tssInfoClientes.Name = "tssInfoClientes"
        Me.tssInfoClientes.Size = New System.Drawing.Size(646, 17)
        Me.tssInfoClientes.Spring = True
        '
        'tspBarraClientes
        '
        Me.tspBarraClientes.Name = "tspBarraClientes"
        Me.tspBarraClientes.Size = New System.Drawing.Size(100, 24)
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
        Me.dgvClientes.Location = New System.Drawing.Point(0, 0)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.ReadOnly = True
        Me.dgvClientes.Size = New System.Drawing.Size(725, 345)
        Me.dgvClientes.TabIndex = 4
        '
        'tbpProveedores
        '
        Me.tbpProveedores.Controls.Add(Me.stsEstadoProveedores)
        Me.tbpProveedores.Controls.Add(Me.dgvProveedores)
        Me.tbpProveedores.Location = New System.Drawing.Point(4, 22)
        Me.tbpProveedores.Name = "tbpProveedores"
        Me.tbpProveedores.Size = New System.Drawing.Size(725, 370)
        Me.tbpProveedores.TabIndex = 12
        Me.tbpProveedores.Text = "Proveedores"
        Me.tbpProveedores.UseVisualStyleBackColor = True
        '
        'stsEstadoProveedores
        '
        Me.stsEstadoProveedores.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.stsEstadoProveedores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfoProveedores, Me.tspBarraProveedores, Me.tssRegistrosProveedores})
        Me.stsEstadoProveedores.Location = New System.Drawing.Point(0, 348)
        Me.stsEstadoProveedores.Name = "stsEstadoProveedores"
        Me.stsEstadoProveedores.Size = New System.Drawing.Size(725, 22)
        Me.stsEstadoProveedores.TabIndex = 10
        Me.stsEstadoProveedores.Text = "statusStrip1"
        '
        'tssInfoProveedores
        '
        Me.tssInfoProveedores.Name = "tssInfoProveedores"
        Me.tssInfoProveedores.Size = New System.Drawing.Size(646, 17)
        Me.tssInfoProveedores.Spring = True
        '
        'tspBarraProveedores
        '
        Me.tspBarraProveedores.Name = "tspBarraProveedores"
        Me.tspBarraProveedores.Size = New System.Drawing.Size(100, 24)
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
        Me.dgvProveedores.Location = New System.Drawing.Point(0, 0)
        Me.dgvProveedores.Name = "dgvProveedores"
        Me.dgvProveedores.ReadOnly = True
        Me.dgvProveedores.Size = New System.Drawing.Size(725, 345)
        Me.dgvProveedores.TabIndex = 4
        '
        'pgb
        '
        Me.pgb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgb.Location = New System.Drawing.Point(113, 565)
        Me.pgb.Name = "pgb"
        Me.pgb.Size = New System.Drawing.Size(630, 23)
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
        'txtCarpeta
        '
        Me.txtCarpeta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCarpeta.Location = New System.Drawing.Point(133, 30)
        Me.txtCarpeta.Name = "txtCarpeta"
        Me.txtCarpeta.ReadOnly = True
        Me.txtCarpeta.Size = New System.Drawing.Size(467, 20)
        Me.txtCarpeta.TabIndex = 13
        '
        'btnCargarInfo
        '
        Me.btnCargarInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCargarInfo.Image = Global.PetShop_MellaLin_Migrador.My.Resources.Resources.table_sql_run
        Me.btnCargarInfo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCargarInfo.Location = New System.Drawing.Point(638, 5)
        Me.btnCargarInfo.Name = "btnCargarInfo"
        Me.btnCargarInfo.Size = New System.Drawing.Size(111, 54)
        Me.btnCargarInfo.TabIndex = 14
        Me.btnCargarInfo.Text = "Cargar Información"
        Me.btnCargarInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCargarInfo.UseVisualStyleBackColor = True
        '
        'btnMigrarDatos
        '
        Me.btnMigrarDatos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMigrarDatos.Enabled = False
        Me.btnMigrarDatos.Image = Global.PetShop_MellaLin_Migrador.My.Resources.Resources.data_into
        Me.btnMigrarDatos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMigrarDatos.Location = New System.Drawing.Point(14, 533)
        Me.btnMigrarDatos.Name = "btnMigrarDatos"
        Me.btnMigrarDatos.Size = New System.Drawing.Size(97, 56)
        Me.btnMigrarDatos.TabIndex = 8
        Me.btnMigrarDatos.Text = "Migrar datos"
        Me.btnMigrarDatos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMigrarDatos.UseVisualStyleBackColor = True
        '
        'btnBuscarCarpeta
        '
        Me.btnBuscarCarpeta.Image = Global.PetShop_MellaLin_Migrador.My.Resources.Resources.folder_view
        Me.btnBuscarCarpeta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscarCarpeta.Location = New System.Drawing.Point(14, 5)
        Me.btnBuscarCarpeta.Name = "btnBuscarCarpeta"
        Me.btnBuscarCarpeta.Size = New System.Drawing.Size(113, 54)
        Me.btnBuscarCarpeta.TabIndex = 12
        Me.btnBuscarCarpeta.Text = "Buscar Archivo ..."
        Me.btnBuscarCarpeta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscarCarpeta.UseVisualStyleBackColor = True
        '
        'DSMigrador
        '
        Me.DSMigrador.DataSetName = "DSMigrador"
        Me.DSMigrador.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtBaseFinal
        '
        Me.txtBaseFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseFinal.Location = New System.Drawing.Point(409, 102)
        Me.txtBaseFinal.Name = "txtBaseFinal"
        Me.txtBaseFinal.Size = New System.Drawing.Size(191, 22)
        Me.txtBaseFinal.TabIndex = 34
        Me.txtBaseFinal.Text = "SIGA"
        '
        'lblBaseFinal
        '
        Me.lblBaseFinal.BackColor = System.Drawing.SystemColors.Control
        Me.lblBaseFinal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseFinal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseFinal.Location = New System.Drawing.Point(308, 105)
        Me.lblBaseFinal.Name = "lblBaseFinal"
        Me.lblBaseFinal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseFinal.Size = New System.Drawing.Size(100, 19)
        Me.lblBaseFinal.TabIndex = 33
        Me.lblBaseFinal.Text = "Base Destino :"
        '
        'txtClave
        '
        Me.txtClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Location = New System.Drawing.Point(209, 101)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.Size = New System.Drawing.Size(95, 22)
        Me.txtClave.TabIndex = 32
        Me.txtClave.TabStop = False
        Me.txtClave.Text = "<password>"
        '
        'lblClave
        '
        Me.lblClave.BackColor = System.Drawing.SystemColors.Control
        Me.lblClave.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClave.Location = New System.Drawing.Point(154, 103)
        Me.lblClave.Name = "lblClave"
        Me.lblClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblClave.Size = New System.Drawing.Size(50, 19)
        Me.lblClave.TabIndex = 31
        Me.lblClave.Text = "Clave :"
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(99, 101)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(46, 22)
        Me.txtUsuario.TabIndex = 30
        Me.txtUsuario.TabStop = False
        Me.txtUsuario.Text = "migra"
        '
        'lblUsuario
        '
        Me.lblUsuario.BackColor = System.Drawing.SystemColors.Control
        Me.lblUsuario.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsuario.Location = New System.Drawing.Point(22, 103)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsuario.Size = New System.Drawing.Size(65, 19)
        Me.lblUsuario.TabIndex = 29
        Me.lblUsuario.Text = "Usuario :"
        '
        'txtServidor
        '
        Me.txtServidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServidor.Location = New System.Drawing.Point(99, 74)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(205, 22)
        Me.txtServidor.TabIndex = 26
        Me.txtServidor.TabStop = False
        Me.txtServidor.Text = ".\SQLEXPRESS"
        '
        'lblServidor
        '
        Me.lblServidor.BackColor = System.Drawing.SystemColors.Control
        Me.lblServidor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblServidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServidor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblServidor.Location = New System.Drawing.Point(20, 76)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblServidor.Size = New System.Drawing.Size(66, 19)
        Me.lblServidor.TabIndex = 25
        Me.lblServidor.Text = "Servidor :"
        '
        'TxtCarpetaGral
        '
        Me.TxtCarpetaGral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCarpetaGral.Location = New System.Drawing.Point(311, 30)
        Me.TxtCarpetaGral.Name = "TxtCarpetaGral"
        Me.TxtCarpetaGral.ReadOnly = True
        Me.TxtCarpetaGral.Size = New System.Drawing.Size(144, 20)
        Me.TxtCarpetaGral.TabIndex = 37
        Me.TxtCarpetaGral.Text = "c:\FactuSol\General.MDB"
        Me.TxtCarpetaGral.Visible = False
        '
        'lblListasPrecios
        '
        Me.lblListasPrecios.AutoSize = True
        Me.lblListasPrecios.Location = New System.Drawing.Point(113, 546)
        Me.lblListasPrecios.Name = "lblListasPrecios"
        Me.lblListasPrecios.Size = New System.Drawing.Size(252, 13)
        Me.lblListasPrecios.TabIndex = 38
        Me.lblListasPrecios.Text = "Las Listas de Precios se migrarán con los Productos"
        Me.lblListasPrecios.Visible = False
        '
        'Migrador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 592)
        Me.Controls.Add(Me.lblListasPrecios)
        Me.Controls.Add(Me.txtBaseFinal)
        Me.Controls.Add(Me.lblBaseFinal)
        Me.Controls.Add(Me.txtClave)
        Me.Controls.Add(Me.lblClave)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.txtServidor)
        Me.Controls.Add(Me.lblServidor)
        Me.Controls.Add(Me.btnCargarInfo)
        Me.Controls.Add(Me.btnMigrarDatos)
        Me.Controls.Add(Me.txtCarpeta)
        Me.Controls.Add(Me.btnBuscarCarpeta)
        Me.Controls.Add(Me.pgb)
        Me.Controls.Add(Me.tbcPrincipal)
        Me.Controls.Add(Me.TxtCarpetaGral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Migrador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pet Shop MellaLin - Migrador de Datos (SIGA v20.01.06.1)"
        Me.tbcPrincipal.ResumeLayout(False)
        Me.tbpRubros.ResumeLayout(False)
        Me.tbpRubros.PerformLayout()
        Me.stsEstadoRubros.ResumeLayout(False)
        Me.stsEstadoRubros.PerformLayout()
        CType(Me.dgvRubros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSubRubro.ResumeLayout(False)
        Me.tbpSubRubro.PerformLayout()
        Me.stsEstadoSubRubros.ResumeLayout(False)
        Me.stsEstadoSubRubros.PerformLayout()
        CType(Me.dgvSubRubros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpMarca.ResumeLayout(False)
        Me.tbpMarca.PerformLayout()
        Me.stsEstadoMarca.ResumeLayout(False)
        Me.stsEstadoMarca.PerformLayout()
        CType(Me.dgvMarca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpProductos.ResumeLayout(False)
        Me.tbpProductos.PerformLayout()
        Me.stsEstadoProductos.ResumeLayout(False)
        Me.stsEstadoProductos.PerformLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpListaPrecio.ResumeLayout(False)
        Me.tbpListaPrecio.PerformLayout()
        Me.stsEstadoListaPrecio.ResumeLayout(False)
        Me.stsEstadoListaPrecio.PerformLayout()
        CType(Me.dgvListaPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpLocalidades.ResumeLayout(False)
        Me.tbpLocalidades.PerformLayout()
        Me.stsEstadoLocalidades.ResumeLayout(False)
        Me.stsEstadoLocalidades.PerformLayout()
        CType(Me.dgvLocalidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpClientes.ResumeLayout(False)
        Me.tbpClientes.PerformLayout()
        Me.stsEstadoClientes.ResumeLayout(False)
        Me.stsEstadoClientes.PerformLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpProveedores.ResumeLayout(False)
        Me.tbpProveedores.PerformLayout()
        Me.stsEstadoProveedores.ResumeLayout(False)
        Me.stsEstadoProveedores.PerformLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSMigrador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbcPrincipal As System.Windows.Forms.TabControl
    Friend WithEvents tbpProductos As System.Windows.Forms.TabPage
    Friend WithEvents btnMigrarDatos As System.Windows.Forms.Button
    Friend WithEvents dgvProductos As System.Windows.Forms.DataGridView
    Friend WithEvents pgb As System.Windows.Forms.ProgressBar
    Friend WithEvents DSMigrador As PetShop_MellaLin_Migrador.DSMigrador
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
    Friend WithEvents btnBuscarCarpeta As System.Windows.Forms.Button
    Friend WithEvents txtCarpeta As System.Windows.Forms.TextBox
    Friend WithEvents btnCargarInfo As System.Windows.Forms.Button
    Friend WithEvents fbdCarpeta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tbpRubros As System.Windows.Forms.TabPage
    Friend WithEvents tbpLocalidades As System.Windows.Forms.TabPage
    Friend WithEvents tbpClientes As System.Windows.Forms.TabPage
    Friend WithEvents tbpProveedores As System.Windows.Forms.TabPage
    Friend WithEvents dgvRubros As System.Windows.Forms.DataGridView
    Friend WithEvents dgvLocalidades As System.Windows.Forms.DataGridView
    Friend WithEvents dgvClientes As System.Windows.Forms.DataGridView
    Friend WithEvents dgvProveedores As System.Windows.Forms.DataGridView
    Protected Friend WithEvents stsEstadoRubros As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoRubros As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraRubros As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosRubros As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoLocalidades As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoLocalidades As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraLocalidades As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosLocalidades As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoClientes As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoClientes As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraClientes As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosClientes As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents stsEstadoProveedores As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoProveedores As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraProveedores As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosProveedores As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rdbProductosSoloTamaniosKG As System.Windows.Forms.RadioButton
    Friend WithEvents lblProductos As System.Windows.Forms.Label
    Friend WithEvents rdbProductos As System.Windows.Forms.RadioButton
    Friend WithEvents rdbProductosYRelacionados As System.Windows.Forms.RadioButton
    Friend WithEvents txtBaseFinal As System.Windows.Forms.TextBox
    Public WithEvents lblBaseFinal As System.Windows.Forms.Label
    Friend WithEvents txtClave As System.Windows.Forms.TextBox
    Public WithEvents lblClave As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Public WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Public WithEvents lblServidor As System.Windows.Forms.Label
    Friend WithEvents tbpSubRubro As System.Windows.Forms.TabPage
    Friend WithEvents dgvSubRubros As System.Windows.Forms.DataGridView
    Protected Friend WithEvents stsEstadoSubRubros As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoSubRubros As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraSubRubros As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosSubRubros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxtCarpetaGral As System.Windows.Forms.TextBox
    Friend WithEvents tbpMarca As System.Windows.Forms.TabPage
    Protected Friend WithEvents stsEstadoMarca As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoMarca As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraMarca As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosMarca As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvMarca As System.Windows.Forms.DataGridView
    Friend WithEvents tbpListaPrecio As System.Windows.Forms.TabPage
    Protected Friend WithEvents stsEstadoListaPrecio As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfoListaPrecio As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarraListaPrecio As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistrosListaPrecio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvListaPrecio As System.Windows.Forms.DataGridView
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblListasPrecios As System.Windows.Forms.Label

End Class
