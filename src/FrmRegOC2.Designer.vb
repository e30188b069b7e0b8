Partial Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboFormaPago = New System.Windows.Forms.ComboBox()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtTotalOC = New System.Windows.Forms.TextBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DgvCompras = New System.Windows.Forms.DataGridView()
        Me.oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescribeOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Locallog = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpdetalles = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtPSinIgv = New System.Windows.Forms.TextBox()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnFinCot = New System.Windows.Forms.Button()
        Me.TxtCanSol = New System.Windows.Forms.TextBox()
        Me.txtdtp_id = New System.Windows.Forms.TextBox()
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView()
        Me.dtp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantsol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estadodetalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPrecios = New System.Windows.Forms.TextBox()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtCanCom = New System.Windows.Forms.TextBox()
        Me.TxtArticulos = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grpOC = New System.Windows.Forms.GroupBox()
        Me.BtnCreaCotiza = New System.Windows.Forms.Button()
        Me.TxtNroC = New System.Windows.Forms.TextBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtNroCuotas = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDetFrmPago = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNroPedido = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptSoles = New System.Windows.Forms.RadioButton()
        Me.OptDolar = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DgvPedidos = New System.Windows.Forms.DataGridView()
        Me.nrocompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnFacturados = New System.Windows.Forms.Button()
        Me.BtnResgistrados = New System.Windows.Forms.Button()
        Me.BtnAutorizados = New System.Windows.Forms.Button()
        Me.BtnOC = New System.Windows.Forms.Button()
        Me.BtnCotizados = New System.Windows.Forms.Button()
        Me.BtnPedidos = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnVerPed = New System.Windows.Forms.Button()
        Me.TxtVerPed = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtFin = New System.Windows.Forms.TextBox()
        Me.TxtInicio = New System.Windows.Forms.TextBox()
        Me.LblcomID = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblpedID = New System.Windows.Forms.Label()
        Me.DTFechaOC = New System.Windows.Forms.DateTimePicker()
        Me.btnmodifica = New System.Windows.Forms.Button()
        Me.BtnTodos = New System.Windows.Forms.Button()
        Me.BtnAddCotiza = New System.Windows.Forms.Button()
        Me.DgvDetPedTotal = New System.Windows.Forms.DataGridView()
        Me.dtp_id1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantsol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantcomp1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estadodetalle1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importe1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.art_id1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlDetalle1 = New System.Windows.Forms.Panel()
        Me.BtnEliminarArt = New System.Windows.Forms.Button()
        Me.LblDTPID = New System.Windows.Forms.Label()
        Me.BtnCerrarPnl = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDetPago = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtAdministrador = New System.Windows.Forms.TextBox()
        Me.BtnCopiar = New System.Windows.Forms.Button()
        Me.TxtObservOC = New System.Windows.Forms.TextBox()
        Me.btnActualizarped = New System.Windows.Forms.Button()
        Me.txtobservaped = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnOrdenes = New System.Windows.Forms.Button()
        Me.DgvDetallePedido = New System.Windows.Forms.DataGridView()
        Me.DgvCAutorizada = New System.Windows.Forms.DataGridView()
        Me.oc_id2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPedido2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuarioLog2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Locallog2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdetalles.SuspendLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOC.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DgvDetPedTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDetalle1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DgvDetallePedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCAutorizada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "NRO. RUC :"
        '
        'CboFormaPago
        '
        Me.CboFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormaPago.FormattingEnabled = True
        Me.CboFormaPago.Location = New System.Drawing.Point(416, 22)
        Me.CboFormaPago.Name = "CboFormaPago"
        Me.CboFormaPago.Size = New System.Drawing.Size(137, 26)
        Me.CboFormaPago.TabIndex = 48
        '
        'CboProveedor
        '
        Me.CboProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(110, 34)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(233, 26)
        Me.CboProveedor.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(945, 441)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Total Pedido"
        '
        'TxtTotalOC
        '
        Me.TxtTotalOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalOC.Location = New System.Drawing.Point(1016, 432)
        Me.TxtTotalOC.Name = "TxtTotalOC"
        Me.TxtTotalOC.Size = New System.Drawing.Size(182, 30)
        Me.TxtTotalOC.TabIndex = 66
        '
        'BtnExporta
        '
        Me.BtnExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta.Location = New System.Drawing.Point(9, 13)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(105, 30)
        Me.BtnExporta.TabIndex = 61
        Me.BtnExporta.Text = "Exportar Pedido"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(1125, 10)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(74, 30)
        Me.BtnCerrar.TabIndex = 63
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 17)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "PROVEEDOR :"
        '
        'DgvCompras
        '
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.AllowUserToOrderColumns = True
        Me.DgvCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oc_id, Me.NroPedido, Me.fechasol1, Me.CCostos1, Me.Unidad1, Me.Proveedor1, Me.NomTaller1, Me.Estado11, Me.importancia1, Me.DescribeOC, Me.Locallog, Me.Monto})
        Me.DgvCompras.Location = New System.Drawing.Point(607, 53)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersVisible = False
        Me.DgvCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Size = New System.Drawing.Size(592, 222)
        Me.DgvCompras.TabIndex = 88
        '
        'oc_id
        '
        Me.oc_id.DataPropertyName = "oc_id"
        Me.oc_id.HeaderText = "Orden"
        Me.oc_id.Name = "oc_id"
        Me.oc_id.ReadOnly = True
        Me.oc_id.Width = 50
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "NroPedido"
        Me.NroPedido.HeaderText = "Pedido"
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        Me.NroPedido.Width = 55
        '
        'fechasol1
        '
        Me.fechasol1.DataPropertyName = "fechasol"
        Me.fechasol1.HeaderText = "F. Solicita"
        Me.fechasol1.Name = "fechasol1"
        Me.fechasol1.ReadOnly = True
        '
        'CCostos1
        '
        Me.CCostos1.DataPropertyName = "CCostos"
        Me.CCostos1.HeaderText = "CCostos"
        Me.CCostos1.Name = "CCostos1"
        Me.CCostos1.ReadOnly = True
        Me.CCostos1.Visible = False
        '
        'Unidad1
        '
        Me.Unidad1.DataPropertyName = "Unidad"
        Me.Unidad1.HeaderText = "Unidad"
        Me.Unidad1.Name = "Unidad1"
        Me.Unidad1.ReadOnly = True
        Me.Unidad1.Visible = False
        Me.Unidad1.Width = 45
        '
        'Proveedor1
        '
        Me.Proveedor1.DataPropertyName = "Proveedor"
        Me.Proveedor1.HeaderText = "Proveedor"
        Me.Proveedor1.Name = "Proveedor1"
        Me.Proveedor1.ReadOnly = True
        Me.Proveedor1.Width = 220
        '
        'NomTaller1
        '
        Me.NomTaller1.DataPropertyName = "NomTaller"
        Me.NomTaller1.HeaderText = "Taller/Almacen"
        Me.NomTaller1.Name = "NomTaller1"
        Me.NomTaller1.ReadOnly = True
        Me.NomTaller1.Visible = False
        Me.NomTaller1.Width = 110
        '
        'Estado11
        '
        Me.Estado11.DataPropertyName = "Estado"
        Me.Estado11.HeaderText = "Estado"
        Me.Estado11.MinimumWidth = 2
        Me.Estado11.Name = "Estado11"
        Me.Estado11.ReadOnly = True
        Me.Estado11.Width = 60
        '
        'importancia1
        '
        Me.importancia1.DataPropertyName = "importancia"
        Me.importancia1.HeaderText = "Prioridad"
        Me.importancia1.MinimumWidth = 2
        Me.importancia1.Name = "importancia1"
        Me.importancia1.ReadOnly = True
        Me.importancia1.Visible = False
        Me.importancia1.Width = 2
        '
        'DescribeOC
        '
        Me.DescribeOC.DataPropertyName = "usuarioLog"
        Me.DescribeOC.HeaderText = "DescribeOC"
        Me.DescribeOC.Name = "DescribeOC"
        Me.DescribeOC.ReadOnly = True
        Me.DescribeOC.Visible = False
        '
        'Locallog
        '
        Me.Locallog.DataPropertyName = "Locallog"
        Me.Locallog.HeaderText = "Locallog"
        Me.Locallog.Name = "Locallog"
        Me.Locallog.ReadOnly = True
        Me.Locallog.Visible = False
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 50
        '
        'grpdetalles
        '
        Me.grpdetalles.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpdetalles.Controls.Add(Me.Label17)
        Me.grpdetalles.Controls.Add(Me.TxtPSinIgv)
        Me.grpdetalles.Controls.Add(Me.BtnAgregar)
        Me.grpdetalles.Controls.Add(Me.BtnFinCot)
        Me.grpdetalles.Controls.Add(Me.TxtCanSol)
        Me.grpdetalles.Controls.Add(Me.txtdtp_id)
        Me.grpdetalles.Controls.Add(Me.DgvDetPedidos)
        Me.grpdetalles.Controls.Add(Me.Label13)
        Me.grpdetalles.Controls.Add(Me.TxtPrecios)
        Me.grpdetalles.Controls.Add(Me.BtnAdd)
        Me.grpdetalles.Controls.Add(Me.Label9)
        Me.grpdetalles.Controls.Add(Me.TxtCanCom)
        Me.grpdetalles.Controls.Add(Me.TxtArticulos)
        Me.grpdetalles.Controls.Add(Me.Label8)
        Me.grpdetalles.Controls.Add(Me.Label7)
        Me.grpdetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpdetalles.Location = New System.Drawing.Point(625, 224)
        Me.grpdetalles.Name = "grpdetalles"
        Me.grpdetalles.Size = New System.Drawing.Size(559, 205)
        Me.grpdetalles.TabIndex = 76
        Me.grpdetalles.TabStop = False
        Me.grpdetalles.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(424, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "Sin Igv"
        '
        'TxtPSinIgv
        '
        Me.TxtPSinIgv.Location = New System.Drawing.Point(419, 26)
        Me.TxtPSinIgv.Name = "TxtPSinIgv"
        Me.TxtPSinIgv.Size = New System.Drawing.Size(50, 23)
        Me.TxtPSinIgv.TabIndex = 56
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.ForeColor = System.Drawing.Color.Red
        Me.BtnAgregar.Location = New System.Drawing.Point(199, 2)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(120, 23)
        Me.BtnAgregar.TabIndex = 55
        Me.BtnAgregar.Text = "Agregar Articulo..."
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'BtnFinCot
        '
        Me.BtnFinCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFinCot.ForeColor = System.Drawing.Color.Red
        Me.BtnFinCot.Location = New System.Drawing.Point(530, 0)
        Me.BtnFinCot.Name = "BtnFinCot"
        Me.BtnFinCot.Size = New System.Drawing.Size(23, 23)
        Me.BtnFinCot.TabIndex = 54
        Me.BtnFinCot.Text = "X"
        Me.BtnFinCot.UseVisualStyleBackColor = True
        '
        'TxtCanSol
        '
        Me.TxtCanSol.Location = New System.Drawing.Point(4, 26)
        Me.TxtCanSol.Name = "TxtCanSol"
        Me.TxtCanSol.Size = New System.Drawing.Size(48, 23)
        Me.TxtCanSol.TabIndex = 41
        '
        'txtdtp_id
        '
        Me.txtdtp_id.Location = New System.Drawing.Point(16, 28)
        Me.txtdtp_id.Name = "txtdtp_id"
        Me.txtdtp_id.Size = New System.Drawing.Size(16, 23)
        Me.txtdtp_id.TabIndex = 50
        Me.txtdtp_id.Text = "id"
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.AllowUserToOrderColumns = True
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtp_id, Me.articulo, Me.cantsol, Me.CantComp, Me.precio, Me.estadodetalle, Me.importe})
        Me.DgvDetPedidos.Location = New System.Drawing.Point(5, 51)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.ReadOnly = True
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(548, 147)
        Me.DgvDetPedidos.TabIndex = 49
        '
        'dtp_id
        '
        Me.dtp_id.DataPropertyName = "dtp_id"
        Me.dtp_id.HeaderText = "id"
        Me.dtp_id.MinimumWidth = 2
        Me.dtp_id.Name = "dtp_id"
        Me.dtp_id.ReadOnly = True
        Me.dtp_id.Width = 2
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        Me.articulo.Width = 240
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantsol"
        Me.cantsol.HeaderText = "Solicita"
        Me.cantsol.MinimumWidth = 40
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        Me.cantsol.Width = 60
        '
        'CantComp
        '
        Me.CantComp.DataPropertyName = "cantcomp"
        Me.CantComp.HeaderText = "Compra"
        Me.CantComp.MinimumWidth = 40
        Me.CantComp.Name = "CantComp"
        Me.CantComp.ReadOnly = True
        Me.CantComp.Width = 60
        '
        'precio
        '
        Me.precio.DataPropertyName = "precio"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "precio"
        Me.precio.ReadOnly = True
        Me.precio.Width = 60
        '
        'estadodetalle
        '
        Me.estadodetalle.DataPropertyName = "estadodetalle"
        Me.estadodetalle.HeaderText = "Estado"
        Me.estadodetalle.MinimumWidth = 2
        Me.estadodetalle.Name = "estadodetalle"
        Me.estadodetalle.ReadOnly = True
        Me.estadodetalle.Width = 2
        '
        'importe
        '
        Me.importe.DataPropertyName = "importe"
        Me.importe.HeaderText = "Importe"
        Me.importe.Name = "importe"
        Me.importe.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(471, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Con Igv"
        '
        'TxtPrecios
        '
        Me.TxtPrecios.Location = New System.Drawing.Point(468, 26)
        Me.TxtPrecios.Name = "TxtPrecios"
        Me.TxtPrecios.Size = New System.Drawing.Size(50, 23)
        Me.TxtPrecios.TabIndex = 47
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(518, 25)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(37, 25)
        Me.BtnAdd.TabIndex = 38
        Me.BtnAdd.Text = "<<"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(374, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Compra"
        '
        'TxtCanCom
        '
        Me.TxtCanCom.Location = New System.Drawing.Point(370, 26)
        Me.TxtCanCom.Name = "TxtCanCom"
        Me.TxtCanCom.Size = New System.Drawing.Size(50, 23)
        Me.TxtCanCom.TabIndex = 45
        '
        'TxtArticulos
        '
        Me.TxtArticulos.Location = New System.Drawing.Point(51, 26)
        Me.TxtArticulos.Name = "TxtArticulos"
        Me.TxtArticulos.Size = New System.Drawing.Size(320, 23)
        Me.TxtArticulos.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Solicita"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(55, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Articulos / Servicios"
        '
        'grpOC
        '
        Me.grpOC.Controls.Add(Me.BtnCreaCotiza)
        Me.grpOC.Controls.Add(Me.TxtNroC)
        Me.grpOC.Controls.Add(Me.TxtRuc)
        Me.grpOC.Controls.Add(Me.CboProveedor)
        Me.grpOC.Controls.Add(Me.Label12)
        Me.grpOC.Controls.Add(Me.TxtNroCuotas)
        Me.grpOC.Controls.Add(Me.Label15)
        Me.grpOC.Controls.Add(Me.Label5)
        Me.grpOC.Controls.Add(Me.TxtDetFrmPago)
        Me.grpOC.Controls.Add(Me.Label10)
        Me.grpOC.Controls.Add(Me.Label6)
        Me.grpOC.Controls.Add(Me.TxtNroPedido)
        Me.grpOC.Controls.Add(Me.GroupBox1)
        Me.grpOC.Controls.Add(Me.Label4)
        Me.grpOC.Controls.Add(Me.Label3)
        Me.grpOC.Controls.Add(Me.Label2)
        Me.grpOC.Controls.Add(Me.CboFormaPago)
        Me.grpOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOC.Location = New System.Drawing.Point(730, 78)
        Me.grpOC.Name = "grpOC"
        Me.grpOC.Size = New System.Drawing.Size(360, 117)
        Me.grpOC.TabIndex = 75
        Me.grpOC.TabStop = False
        Me.grpOC.Visible = False
        '
        'BtnCreaCotiza
        '
        Me.BtnCreaCotiza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreaCotiza.ForeColor = System.Drawing.Color.Black
        Me.BtnCreaCotiza.Location = New System.Drawing.Point(270, 89)
        Me.BtnCreaCotiza.Name = "BtnCreaCotiza"
        Me.BtnCreaCotiza.Size = New System.Drawing.Size(74, 23)
        Me.BtnCreaCotiza.TabIndex = 53
        Me.BtnCreaCotiza.Text = "Guardar"
        Me.BtnCreaCotiza.UseVisualStyleBackColor = True
        '
        'TxtNroC
        '
        Me.TxtNroC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroC.ForeColor = System.Drawing.Color.Red
        Me.TxtNroC.Location = New System.Drawing.Point(110, 9)
        Me.TxtNroC.Name = "TxtNroC"
        Me.TxtNroC.Size = New System.Drawing.Size(89, 23)
        Me.TxtNroC.TabIndex = 64
        Me.TxtNroC.Text = "(Automático)"
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(110, 62)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(233, 24)
        Me.TxtRuc.TabIndex = 47
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(554, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 17)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "Nro Cuotas"
        '
        'TxtNroCuotas
        '
        Me.TxtNroCuotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroCuotas.Location = New System.Drawing.Point(562, 22)
        Me.TxtNroCuotas.Name = "TxtNroCuotas"
        Me.TxtNroCuotas.Size = New System.Drawing.Size(44, 26)
        Me.TxtNroCuotas.TabIndex = 68
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(32, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 17)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "MONEDA :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 15)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Nro Cotización :"
        '
        'TxtDetFrmPago
        '
        Me.TxtDetFrmPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetFrmPago.Location = New System.Drawing.Point(416, 65)
        Me.TxtDetFrmPago.Multiline = True
        Me.TxtDetFrmPago.Name = "TxtDetFrmPago"
        Me.TxtDetFrmPago.Size = New System.Drawing.Size(195, 46)
        Me.TxtDetFrmPago.TabIndex = 57
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(416, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 17)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Detalle Formas de Pago"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(205, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 15)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "N° Pedido"
        '
        'TxtNroPedido
        '
        Me.TxtNroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroPedido.Location = New System.Drawing.Point(270, 9)
        Me.TxtNroPedido.Name = "TxtNroPedido"
        Me.TxtNroPedido.Size = New System.Drawing.Size(71, 23)
        Me.TxtNroPedido.TabIndex = 47
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OptSoles)
        Me.GroupBox1.Controls.Add(Me.OptDolar)
        Me.GroupBox1.Location = New System.Drawing.Point(94, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 36)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'OptSoles
        '
        Me.OptSoles.AutoSize = True
        Me.OptSoles.Checked = True
        Me.OptSoles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSoles.Location = New System.Drawing.Point(24, 13)
        Me.OptSoles.Name = "OptSoles"
        Me.OptSoles.Size = New System.Drawing.Size(56, 19)
        Me.OptSoles.TabIndex = 0
        Me.OptSoles.TabStop = True
        Me.OptSoles.Text = "Soles"
        Me.OptSoles.UseVisualStyleBackColor = True
        '
        'OptDolar
        '
        Me.OptDolar.AutoSize = True
        Me.OptDolar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDolar.Location = New System.Drawing.Point(93, 13)
        Me.OptDolar.Name = "OptDolar"
        Me.OptDolar.Size = New System.Drawing.Size(68, 19)
        Me.OptDolar.TabIndex = 1
        Me.OptDolar.Text = "Dolares"
        Me.OptDolar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(416, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "FORMA PAGO :"
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.AllowUserToOrderColumns = True
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nrocompra, Me.fechasol, Me.CCostos, Me.Unidad, Me.Placa, Me.EmpSol, Me.NomTaller, Me.Estado, Me.importancia, Me.TPedido, Me.DtFormaPago})
        Me.DgvPedidos.Location = New System.Drawing.Point(9, 81)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Size = New System.Drawing.Size(597, 383)
        Me.DgvPedidos.TabIndex = 87
        '
        'nrocompra
        '
        Me.nrocompra.DataPropertyName = "ped_id"
        Me.nrocompra.HeaderText = "N Pedido"
        Me.nrocompra.Name = "nrocompra"
        Me.nrocompra.ReadOnly = True
        Me.nrocompra.Width = 75
        '
        'fechasol
        '
        Me.fechasol.DataPropertyName = "fechasol"
        Me.fechasol.HeaderText = "Fecha"
        Me.fechasol.Name = "fechasol"
        Me.fechasol.ReadOnly = True
        Me.fechasol.Width = 75
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 70
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 45
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 65
        '
        'EmpSol
        '
        Me.EmpSol.DataPropertyName = "EmpSol"
        Me.EmpSol.HeaderText = "Solicitante"
        Me.EmpSol.Name = "EmpSol"
        Me.EmpSol.ReadOnly = True
        Me.EmpSol.Width = 200
        '
        'NomTaller
        '
        Me.NomTaller.DataPropertyName = "NomTaller"
        Me.NomTaller.HeaderText = "Taller / Almacen"
        Me.NomTaller.Name = "NomTaller"
        Me.NomTaller.ReadOnly = True
        Me.NomTaller.Visible = False
        Me.NomTaller.Width = 200
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 70
        '
        'importancia
        '
        Me.importancia.DataPropertyName = "importancia"
        Me.importancia.HeaderText = "Prioridad"
        Me.importancia.MinimumWidth = 2
        Me.importancia.Name = "importancia"
        Me.importancia.ReadOnly = True
        Me.importancia.Visible = False
        '
        'TPedido
        '
        Me.TPedido.DataPropertyName = "TPedido"
        Me.TPedido.HeaderText = "T Pedido"
        Me.TPedido.MinimumWidth = 2
        Me.TPedido.Name = "TPedido"
        Me.TPedido.ReadOnly = True
        Me.TPedido.Visible = False
        '
        'DtFormaPago
        '
        Me.DtFormaPago.DataPropertyName = "DtFormaPago"
        Me.DtFormaPago.HeaderText = "DtFormaPago"
        Me.DtFormaPago.Name = "DtFormaPago"
        Me.DtFormaPago.ReadOnly = True
        Me.DtFormaPago.Visible = False
        '
        'BtnFacturados
        '
        Me.BtnFacturados.Location = New System.Drawing.Point(427, 55)
        Me.BtnFacturados.Name = "BtnFacturados"
        Me.BtnFacturados.Size = New System.Drawing.Size(83, 23)
        Me.BtnFacturados.TabIndex = 85
        Me.BtnFacturados.Text = "Facturados"
        Me.BtnFacturados.UseVisualStyleBackColor = True
        '
        'BtnResgistrados
        '
        Me.BtnResgistrados.Location = New System.Drawing.Point(343, 55)
        Me.BtnResgistrados.Name = "BtnResgistrados"
        Me.BtnResgistrados.Size = New System.Drawing.Size(80, 23)
        Me.BtnResgistrados.TabIndex = 84
        Me.BtnResgistrados.Text = "Registrados"
        Me.BtnResgistrados.UseVisualStyleBackColor = True
        '
        'BtnAutorizados
        '
        Me.BtnAutorizados.Location = New System.Drawing.Point(257, 55)
        Me.BtnAutorizados.Name = "BtnAutorizados"
        Me.BtnAutorizados.Size = New System.Drawing.Size(83, 23)
        Me.BtnAutorizados.TabIndex = 83
        Me.BtnAutorizados.Text = "Autorizados"
        Me.BtnAutorizados.UseVisualStyleBackColor = True
        '
        'BtnOC
        '
        Me.BtnOC.Location = New System.Drawing.Point(172, 55)
        Me.BtnOC.Name = "BtnOC"
        Me.BtnOC.Size = New System.Drawing.Size(82, 23)
        Me.BtnOC.TabIndex = 82
        Me.BtnOC.Text = "OC"
        Me.BtnOC.UseVisualStyleBackColor = True
        '
        'BtnCotizados
        '
        Me.BtnCotizados.Location = New System.Drawing.Point(85, 55)
        Me.BtnCotizados.Name = "BtnCotizados"
        Me.BtnCotizados.Size = New System.Drawing.Size(84, 23)
        Me.BtnCotizados.TabIndex = 80
        Me.BtnCotizados.Text = "Cotizados"
        Me.BtnCotizados.UseVisualStyleBackColor = True
        '
        'BtnPedidos
        '
        Me.BtnPedidos.Location = New System.Drawing.Point(3, 55)
        Me.BtnPedidos.Name = "BtnPedidos"
        Me.BtnPedidos.Size = New System.Drawing.Size(81, 23)
        Me.BtnPedidos.TabIndex = 79
        Me.BtnPedidos.Text = "Pedidos"
        Me.BtnPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnVerPed)
        Me.GroupBox2.Controls.Add(Me.TxtVerPed)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TxtFin)
        Me.GroupBox2.Controls.Add(Me.TxtInicio)
        Me.GroupBox2.Controls.Add(Me.LblcomID)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.BtnExporta)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LblpedID)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 51)
        Me.GroupBox2.TabIndex = 77
        Me.GroupBox2.TabStop = False
        '
        'BtnVerPed
        '
        Me.BtnVerPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerPed.Location = New System.Drawing.Point(316, 31)
        Me.BtnVerPed.Name = "BtnVerPed"
        Me.BtnVerPed.Size = New System.Drawing.Size(101, 20)
        Me.BtnVerPed.TabIndex = 99
        Me.BtnVerPed.Text = "Mostrar Pedido"
        Me.BtnVerPed.UseVisualStyleBackColor = True
        '
        'TxtVerPed
        '
        Me.TxtVerPed.Location = New System.Drawing.Point(328, 7)
        Me.TxtVerPed.Name = "TxtVerPed"
        Me.TxtVerPed.Size = New System.Drawing.Size(80, 20)
        Me.TxtVerPed.TabIndex = 96
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(131, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 13)
        Me.Label19.TabIndex = 95
        Me.Label19.Text = "Inicio  --> Nro Pedido <-- Fin"
        '
        'TxtFin
        '
        Me.TxtFin.Location = New System.Drawing.Point(206, 25)
        Me.TxtFin.Name = "TxtFin"
        Me.TxtFin.Size = New System.Drawing.Size(80, 20)
        Me.TxtFin.TabIndex = 94
        '
        'TxtInicio
        '
        Me.TxtInicio.Location = New System.Drawing.Point(120, 25)
        Me.TxtInicio.Name = "TxtInicio"
        Me.TxtInicio.Size = New System.Drawing.Size(80, 20)
        Me.TxtInicio.TabIndex = 93
        '
        'LblcomID
        '
        Me.LblcomID.AutoSize = True
        Me.LblcomID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblcomID.Location = New System.Drawing.Point(549, 29)
        Me.LblcomID.Name = "LblcomID"
        Me.LblcomID.Size = New System.Drawing.Size(16, 17)
        Me.LblcomID.TabIndex = 54
        Me.LblcomID.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(461, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 17)
        Me.Label14.TabIndex = 92
        Me.Label14.Text = "Cotización :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(481, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Pedido :"
        '
        'LblpedID
        '
        Me.LblpedID.AutoSize = True
        Me.LblpedID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblpedID.Location = New System.Drawing.Point(550, 12)
        Me.LblpedID.Name = "LblpedID"
        Me.LblpedID.Size = New System.Drawing.Size(16, 17)
        Me.LblpedID.TabIndex = 90
        Me.LblpedID.Text = "0"
        '
        'DTFechaOC
        '
        Me.DTFechaOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFechaOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFechaOC.Location = New System.Drawing.Point(465, 16)
        Me.DTFechaOC.Name = "DTFechaOC"
        Me.DTFechaOC.Size = New System.Drawing.Size(123, 24)
        Me.DTFechaOC.TabIndex = 92
        '
        'btnmodifica
        '
        Me.btnmodifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmodifica.Location = New System.Drawing.Point(789, 10)
        Me.btnmodifica.Name = "btnmodifica"
        Me.btnmodifica.Size = New System.Drawing.Size(144, 30)
        Me.btnmodifica.TabIndex = 92
        Me.btnmodifica.Text = "&Modifica Cotización"
        Me.btnmodifica.UseVisualStyleBackColor = True
        '
        'BtnTodos
        '
        Me.BtnTodos.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnTodos.Location = New System.Drawing.Point(515, 55)
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Size = New System.Drawing.Size(73, 23)
        Me.BtnTodos.TabIndex = 86
        Me.BtnTodos.Text = "Todos"
        Me.BtnTodos.UseVisualStyleBackColor = False
        '
        'BtnAddCotiza
        '
        Me.BtnAddCotiza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddCotiza.Location = New System.Drawing.Point(621, 10)
        Me.BtnAddCotiza.Name = "BtnAddCotiza"
        Me.BtnAddCotiza.Size = New System.Drawing.Size(144, 30)
        Me.BtnAddCotiza.TabIndex = 64
        Me.BtnAddCotiza.Text = "&Registra Cotización"
        Me.BtnAddCotiza.UseVisualStyleBackColor = True
        '
        'DgvDetPedTotal
        '
        Me.DgvDetPedTotal.AllowUserToAddRows = False
        Me.DgvDetPedTotal.AllowUserToDeleteRows = False
        Me.DgvDetPedTotal.AllowUserToOrderColumns = True
        Me.DgvDetPedTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtp_id1, Me.Articulo1, Me.cantsol1, Me.cantcomp1, Me.precio1, Me.estadodetalle1, Me.importe1, Me.art_id1})
        Me.DgvDetPedTotal.Location = New System.Drawing.Point(3, 4)
        Me.DgvDetPedTotal.Name = "DgvDetPedTotal"
        Me.DgvDetPedTotal.ReadOnly = True
        Me.DgvDetPedTotal.RowHeadersVisible = False
        Me.DgvDetPedTotal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedTotal.Size = New System.Drawing.Size(550, 133)
        Me.DgvDetPedTotal.TabIndex = 51
        '
        'dtp_id1
        '
        Me.dtp_id1.DataPropertyName = "dtp_id"
        Me.dtp_id1.HeaderText = "Id"
        Me.dtp_id1.MinimumWidth = 2
        Me.dtp_id1.Name = "dtp_id1"
        Me.dtp_id1.ReadOnly = True
        Me.dtp_id1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtp_id1.Visible = False
        Me.dtp_id1.Width = 2
        '
        'Articulo1
        '
        Me.Articulo1.DataPropertyName = "Articulo"
        Me.Articulo1.HeaderText = "Articulo"
        Me.Articulo1.Name = "Articulo1"
        Me.Articulo1.ReadOnly = True
        Me.Articulo1.Width = 300
        '
        'cantsol1
        '
        Me.cantsol1.DataPropertyName = "cantsol"
        Me.cantsol1.HeaderText = "Solicita"
        Me.cantsol1.MinimumWidth = 40
        Me.cantsol1.Name = "cantsol1"
        Me.cantsol1.ReadOnly = True
        Me.cantsol1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cantsol1.Width = 60
        '
        'cantcomp1
        '
        Me.cantcomp1.DataPropertyName = "cantcomp"
        Me.cantcomp1.HeaderText = "Compra"
        Me.cantcomp1.MinimumWidth = 2
        Me.cantcomp1.Name = "cantcomp1"
        Me.cantcomp1.ReadOnly = True
        Me.cantcomp1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cantcomp1.Visible = False
        Me.cantcomp1.Width = 2
        '
        'precio1
        '
        Me.precio1.DataPropertyName = "precio"
        Me.precio1.HeaderText = "Precio"
        Me.precio1.MinimumWidth = 2
        Me.precio1.Name = "precio1"
        Me.precio1.ReadOnly = True
        Me.precio1.Width = 70
        '
        'estadodetalle1
        '
        Me.estadodetalle1.DataPropertyName = "estadodetalle"
        Me.estadodetalle1.HeaderText = "Estado"
        Me.estadodetalle1.MinimumWidth = 2
        Me.estadodetalle1.Name = "estadodetalle1"
        Me.estadodetalle1.ReadOnly = True
        Me.estadodetalle1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.estadodetalle1.Visible = False
        Me.estadodetalle1.Width = 2
        '
        'importe1
        '
        Me.importe1.DataPropertyName = "importe"
        Me.importe1.HeaderText = "Importe"
        Me.importe1.MinimumWidth = 2
        Me.importe1.Name = "importe1"
        Me.importe1.ReadOnly = True
        Me.importe1.Width = 80
        '
        'art_id1
        '
        Me.art_id1.DataPropertyName = "art_id"
        Me.art_id1.HeaderText = "Art_id"
        Me.art_id1.MinimumWidth = 2
        Me.art_id1.Name = "art_id1"
        Me.art_id1.ReadOnly = True
        Me.art_id1.Visible = False
        Me.art_id1.Width = 2
        '
        'PnlDetalle1
        '
        Me.PnlDetalle1.BackColor = System.Drawing.Color.Yellow
        Me.PnlDetalle1.Controls.Add(Me.BtnEliminarArt)
        Me.PnlDetalle1.Controls.Add(Me.LblDTPID)
        Me.PnlDetalle1.Controls.Add(Me.BtnCerrarPnl)
        Me.PnlDetalle1.Controls.Add(Me.DgvDetPedTotal)
        Me.PnlDetalle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlDetalle1.Location = New System.Drawing.Point(32, 281)
        Me.PnlDetalle1.Name = "PnlDetalle1"
        Me.PnlDetalle1.Size = New System.Drawing.Size(556, 141)
        Me.PnlDetalle1.TabIndex = 89
        Me.PnlDetalle1.Visible = False
        '
        'BtnEliminarArt
        '
        Me.BtnEliminarArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminarArt.ForeColor = System.Drawing.Color.Red
        Me.BtnEliminarArt.Location = New System.Drawing.Point(230, 6)
        Me.BtnEliminarArt.Name = "BtnEliminarArt"
        Me.BtnEliminarArt.Size = New System.Drawing.Size(68, 23)
        Me.BtnEliminarArt.TabIndex = 54
        Me.BtnEliminarArt.Text = "Eliminar"
        Me.BtnEliminarArt.UseVisualStyleBackColor = True
        '
        'LblDTPID
        '
        Me.LblDTPID.AutoSize = True
        Me.LblDTPID.Location = New System.Drawing.Point(301, 174)
        Me.LblDTPID.Name = "LblDTPID"
        Me.LblDTPID.Size = New System.Drawing.Size(59, 17)
        Me.LblDTPID.TabIndex = 53
        Me.LblDTPID.Text = "Label14"
        '
        'BtnCerrarPnl
        '
        Me.BtnCerrarPnl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrarPnl.ForeColor = System.Drawing.Color.Red
        Me.BtnCerrarPnl.Location = New System.Drawing.Point(527, 6)
        Me.BtnCerrarPnl.Name = "BtnCerrarPnl"
        Me.BtnCerrarPnl.Size = New System.Drawing.Size(23, 23)
        Me.BtnCerrarPnl.TabIndex = 52
        Me.BtnCerrarPnl.Text = "X"
        Me.BtnCerrarPnl.UseVisualStyleBackColor = True
        '
        'btnElimina
        '
        Me.btnElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.Location = New System.Drawing.Point(957, 10)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(144, 30)
        Me.btnElimina.TabIndex = 93
        Me.btnElimina.Text = "&Elimina Cotización"
        Me.btnElimina.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TxtDetPago)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.TxtAdministrador)
        Me.GroupBox3.Controls.Add(Me.BtnCopiar)
        Me.GroupBox3.Controls.Add(Me.TxtObservOC)
        Me.GroupBox3.Controls.Add(Me.btnActualizarped)
        Me.GroupBox3.Controls.Add(Me.txtobservaped)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 462)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1201, 105)
        Me.GroupBox3.TabIndex = 94
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Observaciones del Pedido"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(827, -1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 13)
        Me.Label20.TabIndex = 99
        Me.Label20.Text = "Detalles de Pago"
        '
        'TxtDetPago
        '
        Me.TxtDetPago.Location = New System.Drawing.Point(826, 15)
        Me.TxtDetPago.Multiline = True
        Me.TxtDetPago.Name = "TxtDetPago"
        Me.TxtDetPago.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDetPago.Size = New System.Drawing.Size(180, 83)
        Me.TxtDetPago.TabIndex = 98
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1016, -1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 13)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "Notas Administrador"
        '
        'TxtAdministrador
        '
        Me.TxtAdministrador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdministrador.Location = New System.Drawing.Point(1013, 14)
        Me.TxtAdministrador.Multiline = True
        Me.TxtAdministrador.Name = "TxtAdministrador"
        Me.TxtAdministrador.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAdministrador.Size = New System.Drawing.Size(180, 83)
        Me.TxtAdministrador.TabIndex = 4
        '
        'BtnCopiar
        '
        Me.BtnCopiar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopiar.Location = New System.Drawing.Point(368, 19)
        Me.BtnCopiar.Name = "BtnCopiar"
        Me.BtnCopiar.Size = New System.Drawing.Size(95, 32)
        Me.BtnCopiar.TabIndex = 3
        Me.BtnCopiar.Text = "Copiar -->"
        Me.BtnCopiar.UseVisualStyleBackColor = True
        '
        'TxtObservOC
        '
        Me.TxtObservOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservOC.Location = New System.Drawing.Point(469, 15)
        Me.TxtObservOC.Multiline = True
        Me.TxtObservOC.Name = "TxtObservOC"
        Me.TxtObservOC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObservOC.Size = New System.Drawing.Size(350, 83)
        Me.TxtObservOC.TabIndex = 2
        '
        'btnActualizarped
        '
        Me.btnActualizarped.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizarped.Location = New System.Drawing.Point(367, 54)
        Me.btnActualizarped.Name = "btnActualizarped"
        Me.btnActualizarped.Size = New System.Drawing.Size(95, 37)
        Me.btnActualizarped.TabIndex = 1
        Me.btnActualizarped.Text = "Actualizar"
        Me.btnActualizarped.UseVisualStyleBackColor = True
        '
        'txtobservaped
        '
        Me.txtobservaped.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobservaped.Location = New System.Drawing.Point(10, 14)
        Me.txtobservaped.Multiline = True
        Me.txtobservaped.Name = "txtobservaped"
        Me.txtobservaped.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtobservaped.Size = New System.Drawing.Size(350, 83)
        Me.txtobservaped.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(477, 463)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 13)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "Observaciones de la Orden "
        '
        'BtnOrdenes
        '
        Me.BtnOrdenes.Location = New System.Drawing.Point(612, 438)
        Me.BtnOrdenes.Name = "BtnOrdenes"
        Me.BtnOrdenes.Size = New System.Drawing.Size(216, 23)
        Me.BtnOrdenes.TabIndex = 96
        Me.BtnOrdenes.Text = "Mostrar Ordenes"
        Me.BtnOrdenes.UseVisualStyleBackColor = True
        '
        'DgvDetallePedido
        '
        Me.DgvDetallePedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetallePedido.Location = New System.Drawing.Point(16, 119)
        Me.DgvDetallePedido.Name = "DgvDetallePedido"
        Me.DgvDetallePedido.Size = New System.Drawing.Size(572, 150)
        Me.DgvDetallePedido.TabIndex = 97
        '
        'DgvCAutorizada
        '
        Me.DgvCAutorizada.AllowUserToAddRows = False
        Me.DgvCAutorizada.AllowUserToDeleteRows = False
        Me.DgvCAutorizada.AllowUserToOrderColumns = True
        Me.DgvCAutorizada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCAutorizada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oc_id2, Me.NroPedido2, Me.fechasol2, Me.CCostos2, Me.Unidad2, Me.Proveedor2, Me.NomTaller2, Me.Estado2, Me.importancia2, Me.usuarioLog2, Me.Locallog2, Me.Monto2})
        Me.DgvCAutorizada.Enabled = False
        Me.DgvCAutorizada.Location = New System.Drawing.Point(607, 276)
        Me.DgvCAutorizada.Name = "DgvCAutorizada"
        Me.DgvCAutorizada.ReadOnly = True
        Me.DgvCAutorizada.RowHeadersVisible = False
        Me.DgvCAutorizada.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCAutorizada.Size = New System.Drawing.Size(592, 155)
        Me.DgvCAutorizada.TabIndex = 98
        '
        'oc_id2
        '
        Me.oc_id2.DataPropertyName = "oc_id"
        Me.oc_id2.HeaderText = "Orden"
        Me.oc_id2.Name = "oc_id2"
        Me.oc_id2.ReadOnly = True
        Me.oc_id2.Width = 50
        '
        'NroPedido2
        '
        Me.NroPedido2.DataPropertyName = "NroPedido"
        Me.NroPedido2.HeaderText = "Pedido"
        Me.NroPedido2.Name = "NroPedido2"
        Me.NroPedido2.ReadOnly = True
        Me.NroPedido2.Width = 55
        '
        'fechasol2
        '
        Me.fechasol2.DataPropertyName = "fechasol"
        Me.fechasol2.HeaderText = "F. Solicita"
        Me.fechasol2.Name = "fechasol2"
        Me.fechasol2.ReadOnly = True
        '
        'CCostos2
        '
        Me.CCostos2.DataPropertyName = "CCostos"
        Me.CCostos2.HeaderText = "CCostos"
        Me.CCostos2.Name = "CCostos2"
        Me.CCostos2.ReadOnly = True
        Me.CCostos2.Visible = False
        '
        'Unidad2
        '
        Me.Unidad2.DataPropertyName = "Unidad"
        Me.Unidad2.HeaderText = "Unidad"
        Me.Unidad2.Name = "Unidad2"
        Me.Unidad2.ReadOnly = True
        Me.Unidad2.Visible = False
        Me.Unidad2.Width = 45
        '
        'Proveedor2
        '
        Me.Proveedor2.DataPropertyName = "Proveedor"
        Me.Proveedor2.HeaderText = "Proveedor"
        Me.Proveedor2.Name = "Proveedor2"
        Me.Proveedor2.ReadOnly = True
        Me.Proveedor2.Width = 220
        '
        'NomTaller2
        '
        Me.NomTaller2.DataPropertyName = "NomTaller"
        Me.NomTaller2.HeaderText = "Taller/Almacen"
        Me.NomTaller2.Name = "NomTaller2"
        Me.NomTaller2.ReadOnly = True
        Me.NomTaller2.Visible = False
        Me.NomTaller2.Width = 110
        '
        'Estado2
        '
        Me.Estado2.DataPropertyName = "Estado"
        Me.Estado2.HeaderText = "Estado"
        Me.Estado2.MinimumWidth = 2
        Me.Estado2.Name = "Estado2"
        Me.Estado2.ReadOnly = True
        Me.Estado2.Width = 60
        '
        'importancia2
        '
        Me.importancia2.DataPropertyName = "importancia"
        Me.importancia2.HeaderText = "Prioridad"
        Me.importancia2.MinimumWidth = 2
        Me.importancia2.Name = "importancia2"
        Me.importancia2.ReadOnly = True
        Me.importancia2.Visible = False
        Me.importancia2.Width = 2
        '
        'usuarioLog2
        '
        Me.usuarioLog2.DataPropertyName = "usuarioLog"
        Me.usuarioLog2.HeaderText = "DescribeOC"
        Me.usuarioLog2.Name = "usuarioLog2"
        Me.usuarioLog2.ReadOnly = True
        Me.usuarioLog2.Visible = False
        '
        'Locallog2
        '
        Me.Locallog2.DataPropertyName = "Locallog"
        Me.Locallog2.HeaderText = "Locallog"
        Me.Locallog2.Name = "Locallog2"
        Me.Locallog2.ReadOnly = True
        Me.Locallog2.Visible = False
        '
        'Monto2
        '
        Me.Monto2.DataPropertyName = "Monto"
        Me.Monto2.HeaderText = "Monto"
        Me.Monto2.Name = "Monto2"
        Me.Monto2.ReadOnly = True
        '
        'FrmRegOC2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1204, 561)
        Me.Controls.Add(Me.grpdetalles)
        Me.Controls.Add(Me.DgvCAutorizada)
        Me.Controls.Add(Me.BtnOrdenes)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnElimina)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DTFechaOC)
        Me.Controls.Add(Me.btnmodifica)
        Me.Controls.Add(Me.BtnAddCotiza)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.TxtTotalOC)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.grpOC)
        Me.Controls.Add(Me.PnlDetalle1)
        Me.Controls.Add(Me.BtnFacturados)
        Me.Controls.Add(Me.BtnResgistrados)
        Me.Controls.Add(Me.BtnAutorizados)
        Me.Controls.Add(Me.BtnOC)
        Me.Controls.Add(Me.BtnCotizados)
        Me.Controls.Add(Me.BtnPedidos)
        Me.Controls.Add(Me.BtnTodos)
        Me.Controls.Add(Me.DgvCompras)
        Me.Controls.Add(Me.DgvPedidos)
        Me.Controls.Add(Me.DgvDetallePedido)
        Me.Location = New System.Drawing.Point(119, 73)
        Me.Name = "FrmRegOC2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Registro de Cotizaciones"
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdetalles.ResumeLayout(False)
        Me.grpdetalles.PerformLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOC.ResumeLayout(False)
        Me.grpOC.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DgvDetPedTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDetalle1.ResumeLayout(False)
        Me.PnlDetalle1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DgvDetallePedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCAutorizada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
