Partial Class FrmRegOC
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpdetalles = New System.Windows.Forms.GroupBox()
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
        Me.TxtAdministrador = New System.Windows.Forms.TextBox()
        Me.lblformapago = New System.Windows.Forms.Label()
        Me.lblestado = New System.Windows.Forms.Label()
        Me.lblusuario = New System.Windows.Forms.Label()
        Me.btnverProvision = New System.Windows.Forms.Button()
        Me.BtnGuardaOC = New System.Windows.Forms.Button()
        Me.TxtTC = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNroCuotas = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDetFrmPago = New System.Windows.Forms.TextBox()
        Me.CboFormaPago = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptDolar = New System.Windows.Forms.RadioButton()
        Me.OptSoles = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.TxtCotizaProv = New System.Windows.Forms.TextBox()
        Me.TxtTotalOC = New System.Windows.Forms.TextBox()
        Me.TxtIdOC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtNroC = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNroPedido = New System.Windows.Forms.TextBox()
        Me.DTFechaOC = New System.Windows.Forms.DateTimePicker()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnGenOC = New System.Windows.Forms.Button()
        Me.BtnAnulaOC = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnExp = New System.Windows.Forms.Button()
        Me.cmdcerrar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnCotizados = New System.Windows.Forms.Button()
        Me.BtnOC = New System.Windows.Forms.Button()
        Me.BtnAutorizados = New System.Windows.Forms.Button()
        Me.BtnResgistrados = New System.Windows.Forms.Button()
        Me.BtnFacturados = New System.Windows.Forms.Button()
        Me.BtnTodos = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BtnBuscaPed = New System.Windows.Forms.Button()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.BtnBPedido = New System.Windows.Forms.Button()
        Me.TxtCorreOC = New System.Windows.Forms.TextBox()
        Me.BtnCorreOC = New System.Windows.Forms.Button()
        Me.BtnNroCotiza = New System.Windows.Forms.Button()
        Me.BtnContado = New System.Windows.Forms.Button()
        Me.BtnCredito = New System.Windows.Forms.Button()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtReg = New System.Windows.Forms.TextBox()
        Me.ChkReg = New System.Windows.Forms.CheckBox()
        Me.TxtDescribe = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvDetPedidos2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlFechaCambio = New System.Windows.Forms.Panel()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.btnCierra = New System.Windows.Forms.Button()
        Me.DgvProPagos = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaVcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DgvRegMov = New System.Windows.Forms.DataGridView()
        Me.DgvRegMovDet = New System.Windows.Forms.DataGridView()
        Me.DgvDetConsulta = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnAnulado = New System.Windows.Forms.Button()
        Me.BtnOCD = New System.Windows.Forms.Button()
        Me.BtnLetras = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.BtnXPlaca = New System.Windows.Forms.Button()
        Me.grpdetalles.SuspendLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOC.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvDetPedidos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFechaCambio.SuspendLayout()
        CType(Me.DgvProPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvRegMov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvRegMovDet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDetConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpdetalles
        '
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
        Me.grpdetalles.Enabled = False
        Me.grpdetalles.Location = New System.Drawing.Point(95, 289)
        Me.grpdetalles.Name = "grpdetalles"
        Me.grpdetalles.Size = New System.Drawing.Size(44, 186)
        Me.grpdetalles.TabIndex = 5
        Me.grpdetalles.TabStop = False
        Me.grpdetalles.Visible = False
        '
        'TxtCanSol
        '
        Me.TxtCanSol.Location = New System.Drawing.Point(5, 23)
        Me.TxtCanSol.Name = "TxtCanSol"
        Me.TxtCanSol.Size = New System.Drawing.Size(41, 20)
        Me.TxtCanSol.TabIndex = 41
        '
        'txtdtp_id
        '
        Me.txtdtp_id.Location = New System.Drawing.Point(16, 23)
        Me.txtdtp_id.Name = "txtdtp_id"
        Me.txtdtp_id.Size = New System.Drawing.Size(16, 20)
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
        Me.DgvDetPedidos.Location = New System.Drawing.Point(7, 49)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.ReadOnly = True
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(203, 427)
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
        Me.articulo.Width = 120
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantsol"
        Me.cantsol.HeaderText = "Solicita"
        Me.cantsol.MinimumWidth = 40
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        Me.cantsol.Width = 45
        '
        'CantComp
        '
        Me.CantComp.DataPropertyName = "cantcomp"
        Me.CantComp.HeaderText = "Compra"
        Me.CantComp.MinimumWidth = 40
        Me.CantComp.Name = "CantComp"
        Me.CantComp.ReadOnly = True
        Me.CantComp.Width = 45
        '
        'precio
        '
        Me.precio.DataPropertyName = "precio"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "precio"
        Me.precio.ReadOnly = True
        Me.precio.Width = 45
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
        Me.importe.Width = 60
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(260, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Precio"
        '
        'TxtPrecios
        '
        Me.TxtPrecios.Location = New System.Drawing.Point(259, 23)
        Me.TxtPrecios.Name = "TxtPrecios"
        Me.TxtPrecios.Size = New System.Drawing.Size(40, 20)
        Me.TxtPrecios.TabIndex = 47
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(224, 23)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(204, 110)
        Me.BtnAdd.TabIndex = 38
        Me.BtnAdd.Text = "ergrg"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(218, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Compra"
        '
        'TxtCanCom
        '
        Me.TxtCanCom.Location = New System.Drawing.Point(218, 23)
        Me.TxtCanCom.Name = "TxtCanCom"
        Me.TxtCanCom.Size = New System.Drawing.Size(41, 20)
        Me.TxtCanCom.TabIndex = 45
        '
        'TxtArticulos
        '
        Me.TxtArticulos.Location = New System.Drawing.Point(46, 23)
        Me.TxtArticulos.Name = "TxtArticulos"
        Me.TxtArticulos.Size = New System.Drawing.Size(172, 20)
        Me.TxtArticulos.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Solicita"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Articulos / Servicios"
        '
        'grpOC
        '
        Me.grpOC.Controls.Add(Me.TxtAdministrador)
        Me.grpOC.Controls.Add(Me.lblformapago)
        Me.grpOC.Controls.Add(Me.lblestado)
        Me.grpOC.Controls.Add(Me.lblusuario)
        Me.grpOC.Controls.Add(Me.btnverProvision)
        Me.grpOC.Controls.Add(Me.BtnGuardaOC)
        Me.grpOC.Controls.Add(Me.TxtTC)
        Me.grpOC.Controls.Add(Me.Label18)
        Me.grpOC.Controls.Add(Me.GroupBox2)
        Me.grpOC.Controls.Add(Me.Label11)
        Me.grpOC.Controls.Add(Me.Label15)
        Me.grpOC.Controls.Add(Me.TxtRuc)
        Me.grpOC.Controls.Add(Me.GroupBox1)
        Me.grpOC.Controls.Add(Me.Label3)
        Me.grpOC.Controls.Add(Me.Label2)
        Me.grpOC.Controls.Add(Me.CboProveedor)
        Me.grpOC.Enabled = False
        Me.grpOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOC.Location = New System.Drawing.Point(8, 29)
        Me.grpOC.Name = "grpOC"
        Me.grpOC.Size = New System.Drawing.Size(928, 121)
        Me.grpOC.TabIndex = 4
        Me.grpOC.TabStop = False
        '
        'TxtAdministrador
        '
        Me.TxtAdministrador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdministrador.Location = New System.Drawing.Point(755, 64)
        Me.TxtAdministrador.Multiline = True
        Me.TxtAdministrador.Name = "TxtAdministrador"
        Me.TxtAdministrador.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAdministrador.Size = New System.Drawing.Size(172, 45)
        Me.TxtAdministrador.TabIndex = 73
        '
        'lblformapago
        '
        Me.lblformapago.AutoSize = True
        Me.lblformapago.Location = New System.Drawing.Point(860, 91)
        Me.lblformapago.Name = "lblformapago"
        Me.lblformapago.Size = New System.Drawing.Size(67, 13)
        Me.lblformapago.TabIndex = 89
        Me.lblformapago.Text = "lblformapago"
        '
        'lblestado
        '
        Me.lblestado.AutoSize = True
        Me.lblestado.Location = New System.Drawing.Point(805, 80)
        Me.lblestado.Name = "lblestado"
        Me.lblestado.Size = New System.Drawing.Size(49, 13)
        Me.lblestado.TabIndex = 88
        Me.lblestado.Text = "lblestado"
        '
        'lblusuario
        '
        Me.lblusuario.AutoSize = True
        Me.lblusuario.Location = New System.Drawing.Point(755, 66)
        Me.lblusuario.Name = "lblusuario"
        Me.lblusuario.Size = New System.Drawing.Size(51, 13)
        Me.lblusuario.TabIndex = 87
        Me.lblusuario.Text = "lblusuario"
        '
        'btnverProvision
        '
        Me.btnverProvision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnverProvision.Location = New System.Drawing.Point(855, 12)
        Me.btnverProvision.Name = "btnverProvision"
        Me.btnverProvision.Size = New System.Drawing.Size(69, 39)
        Me.btnverProvision.TabIndex = 64
        Me.btnverProvision.Text = "Recalcular Provision"
        Me.btnverProvision.UseVisualStyleBackColor = True
        '
        'BtnGuardaOC
        '
        Me.BtnGuardaOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardaOC.Location = New System.Drawing.Point(749, 12)
        Me.BtnGuardaOC.Name = "BtnGuardaOC"
        Me.BtnGuardaOC.Size = New System.Drawing.Size(104, 36)
        Me.BtnGuardaOC.TabIndex = 55
        Me.BtnGuardaOC.Text = "Guardar OC"
        Me.BtnGuardaOC.UseVisualStyleBackColor = True
        '
        'TxtTC
        '
        Me.TxtTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTC.Location = New System.Drawing.Point(254, 82)
        Me.TxtTC.Name = "TxtTC"
        Me.TxtTC.Size = New System.Drawing.Size(60, 26)
        Me.TxtTC.TabIndex = 72
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(752, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 13)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "Notas Administrador"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtNroCuotas)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TxtDetFrmPago)
        Me.GroupBox2.Controls.Add(Me.CboFormaPago)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(323, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(423, 105)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Condiciones de Pago"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(276, 73)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(50, 26)
        Me.TextBox2.TabIndex = 71
        Me.TextBox2.Text = "BBBB"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(326, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "--"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(220, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "Nro DOC:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Forma Pago :"
        '
        'TxtNroCuotas
        '
        Me.TxtNroCuotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroCuotas.Location = New System.Drawing.Point(82, 73)
        Me.TxtNroCuotas.Name = "TxtNroCuotas"
        Me.TxtNroCuotas.Size = New System.Drawing.Size(111, 26)
        Me.TxtNroCuotas.TabIndex = 68
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "Nro Cuotas :"
        '
        'TxtDetFrmPago
        '
        Me.TxtDetFrmPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetFrmPago.Location = New System.Drawing.Point(220, 25)
        Me.TxtDetFrmPago.Multiline = True
        Me.TxtDetFrmPago.Name = "TxtDetFrmPago"
        Me.TxtDetFrmPago.Size = New System.Drawing.Size(197, 45)
        Me.TxtDetFrmPago.TabIndex = 57
        '
        'CboFormaPago
        '
        Me.CboFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormaPago.FormattingEnabled = True
        Me.CboFormaPago.Location = New System.Drawing.Point(82, 44)
        Me.CboFormaPago.Name = "CboFormaPago"
        Me.CboFormaPago.Size = New System.Drawing.Size(132, 26)
        Me.CboFormaPago.TabIndex = 48
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(217, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Detalle Formas de Pago"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(339, 73)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(78, 26)
        Me.TextBox1.TabIndex = 70
        Me.TextBox1.Text = "0000000"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(225, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "TC:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "MONEDA :"
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(89, 49)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(225, 24)
        Me.TxtRuc.TabIndex = 47
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OptDolar)
        Me.GroupBox1.Controls.Add(Me.OptSoles)
        Me.GroupBox1.Location = New System.Drawing.Point(90, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(129, 35)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'OptDolar
        '
        Me.OptDolar.AutoSize = True
        Me.OptDolar.Location = New System.Drawing.Point(63, 11)
        Me.OptDolar.Name = "OptDolar"
        Me.OptDolar.Size = New System.Drawing.Size(61, 17)
        Me.OptDolar.TabIndex = 1
        Me.OptDolar.TabStop = True
        Me.OptDolar.Text = "Dolares"
        Me.OptDolar.UseVisualStyleBackColor = True
        '
        'OptSoles
        '
        Me.OptSoles.AutoSize = True
        Me.OptSoles.Location = New System.Drawing.Point(6, 11)
        Me.OptSoles.Name = "OptSoles"
        Me.OptSoles.Size = New System.Drawing.Size(51, 17)
        Me.OptSoles.TabIndex = 0
        Me.OptSoles.TabStop = True
        Me.OptSoles.Text = "Soles"
        Me.OptSoles.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "NRO. RUC :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "PROVEEDOR :"
        '
        'CboProveedor
        '
        Me.CboProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(89, 14)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(225, 26)
        Me.CboProveedor.TabIndex = 33
        '
        'TxtCotizaProv
        '
        Me.TxtCotizaProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCotizaProv.Location = New System.Drawing.Point(429, 53)
        Me.TxtCotizaProv.Name = "TxtCotizaProv"
        Me.TxtCotizaProv.Size = New System.Drawing.Size(117, 26)
        Me.TxtCotizaProv.TabIndex = 70
        '
        'TxtTotalOC
        '
        Me.TxtTotalOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalOC.Location = New System.Drawing.Point(421, 4)
        Me.TxtTotalOC.Name = "TxtTotalOC"
        Me.TxtTotalOC.Size = New System.Drawing.Size(103, 30)
        Me.TxtTotalOC.TabIndex = 66
        '
        'TxtIdOC
        '
        Me.TxtIdOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdOC.ForeColor = System.Drawing.Color.Red
        Me.TxtIdOC.Location = New System.Drawing.Point(1091, 5)
        Me.TxtIdOC.Name = "TxtIdOC"
        Me.TxtIdOC.Size = New System.Drawing.Size(53, 23)
        Me.TxtIdOC.TabIndex = 70
        Me.TxtIdOC.Text = "(Automático)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 15)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "OC Sistema :"
        '
        'TxtNroC
        '
        Me.TxtNroC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroC.ForeColor = System.Drawing.Color.Red
        Me.TxtNroC.Location = New System.Drawing.Point(240, 8)
        Me.TxtNroC.Name = "TxtNroC"
        Me.TxtNroC.Size = New System.Drawing.Size(82, 23)
        Me.TxtNroC.TabIndex = 64
        Me.TxtNroC.Text = "(Automático)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 15)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "N° Pedido:"
        '
        'TxtNroPedido
        '
        Me.TxtNroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroPedido.Location = New System.Drawing.Point(72, 8)
        Me.TxtNroPedido.Name = "TxtNroPedido"
        Me.TxtNroPedido.Size = New System.Drawing.Size(84, 23)
        Me.TxtNroPedido.TabIndex = 47
        '
        'DTFechaOC
        '
        Me.DTFechaOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFechaOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFechaOC.Location = New System.Drawing.Point(595, 7)
        Me.DTFechaOC.Name = "DTFechaOC"
        Me.DTFechaOC.Size = New System.Drawing.Size(109, 24)
        Me.DTFechaOC.TabIndex = 34
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.Location = New System.Drawing.Point(4, 62)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(100, 25)
        Me.BtnImprimir.TabIndex = 60
        Me.BtnImprimir.Text = "Imprimir OC"
        Me.BtnImprimir.UseVisualStyleBackColor = True
        '
        'BtnGenOC
        '
        Me.BtnGenOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenOC.Location = New System.Drawing.Point(4, 10)
        Me.BtnGenOC.Name = "BtnGenOC"
        Me.BtnGenOC.Size = New System.Drawing.Size(100, 25)
        Me.BtnGenOC.TabIndex = 58
        Me.BtnGenOC.Text = "Edita OC"
        Me.BtnGenOC.UseVisualStyleBackColor = True
        '
        'BtnAnulaOC
        '
        Me.BtnAnulaOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnulaOC.Location = New System.Drawing.Point(4, 36)
        Me.BtnAnulaOC.Name = "BtnAnulaOC"
        Me.BtnAnulaOC.Size = New System.Drawing.Size(100, 25)
        Me.BtnAnulaOC.TabIndex = 62
        Me.BtnAnulaOC.Text = "Anular OC"
        Me.BtnAnulaOC.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnExporta)
        Me.GroupBox3.Controls.Add(Me.BtnExp)
        Me.GroupBox3.Controls.Add(Me.cmdcerrar)
        Me.GroupBox3.Controls.Add(Me.BtnAnulaOC)
        Me.GroupBox3.Controls.Add(Me.BtnImprimir)
        Me.GroupBox3.Controls.Add(Me.BtnGenOC)
        Me.GroupBox3.Controls.Add(Me.BtnCerrar)
        Me.GroupBox3.Controls.Add(Me.grpdetalles)
        Me.GroupBox3.Location = New System.Drawing.Point(1104, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(111, 147)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        '
        'BtnExporta
        '
        Me.BtnExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta.Location = New System.Drawing.Point(3, 88)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(100, 25)
        Me.BtnExporta.TabIndex = 65
        Me.BtnExporta.Text = "Exporta Oc's"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnExp
        '
        Me.BtnExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExp.Location = New System.Drawing.Point(3, 88)
        Me.BtnExp.Name = "BtnExp"
        Me.BtnExp.Size = New System.Drawing.Size(100, 25)
        Me.BtnExp.TabIndex = 74
        Me.BtnExp.Text = "Exportar OC"
        Me.BtnExp.UseVisualStyleBackColor = True
        '
        'cmdcerrar
        '
        Me.cmdcerrar.Location = New System.Drawing.Point(4, 114)
        Me.cmdcerrar.Name = "cmdcerrar"
        Me.cmdcerrar.Size = New System.Drawing.Size(100, 25)
        Me.cmdcerrar.TabIndex = 64
        Me.cmdcerrar.Text = "Cerrar"
        Me.cmdcerrar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(254, 13)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(74, 30)
        Me.BtnCerrar.TabIndex = 63
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnCotizados
        '
        Me.BtnCotizados.Location = New System.Drawing.Point(3, 12)
        Me.BtnCotizados.Name = "BtnCotizados"
        Me.BtnCotizados.Size = New System.Drawing.Size(66, 23)
        Me.BtnCotizados.TabIndex = 67
        Me.BtnCotizados.Text = "Cotizados"
        Me.BtnCotizados.UseVisualStyleBackColor = True
        '
        'BtnOC
        '
        Me.BtnOC.Location = New System.Drawing.Point(69, 12)
        Me.BtnOC.Name = "BtnOC"
        Me.BtnOC.Size = New System.Drawing.Size(66, 23)
        Me.BtnOC.TabIndex = 68
        Me.BtnOC.Text = "OC"
        Me.BtnOC.UseVisualStyleBackColor = True
        '
        'BtnAutorizados
        '
        Me.BtnAutorizados.Location = New System.Drawing.Point(201, 12)
        Me.BtnAutorizados.Name = "BtnAutorizados"
        Me.BtnAutorizados.Size = New System.Drawing.Size(66, 23)
        Me.BtnAutorizados.TabIndex = 69
        Me.BtnAutorizados.Text = "Autorizado"
        Me.BtnAutorizados.UseVisualStyleBackColor = True
        '
        'BtnResgistrados
        '
        Me.BtnResgistrados.Location = New System.Drawing.Point(465, 12)
        Me.BtnResgistrados.Name = "BtnResgistrados"
        Me.BtnResgistrados.Size = New System.Drawing.Size(66, 23)
        Me.BtnResgistrados.TabIndex = 70
        Me.BtnResgistrados.Text = "Registrado"
        Me.BtnResgistrados.UseVisualStyleBackColor = True
        '
        'BtnFacturados
        '
        Me.BtnFacturados.Location = New System.Drawing.Point(531, 12)
        Me.BtnFacturados.Name = "BtnFacturados"
        Me.BtnFacturados.Size = New System.Drawing.Size(66, 23)
        Me.BtnFacturados.TabIndex = 71
        Me.BtnFacturados.Text = "Facturado"
        Me.BtnFacturados.UseVisualStyleBackColor = True
        '
        'BtnTodos
        '
        Me.BtnTodos.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnTodos.Location = New System.Drawing.Point(663, 12)
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Size = New System.Drawing.Size(66, 23)
        Me.BtnTodos.TabIndex = 72
        Me.BtnTodos.Text = "Todos"
        Me.BtnTodos.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(330, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 15)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Importe de OC:"
        '
        'BtnBuscaPed
        '
        Me.BtnBuscaPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscaPed.Location = New System.Drawing.Point(729, 6)
        Me.BtnBuscaPed.Name = "BtnBuscaPed"
        Me.BtnBuscaPed.Size = New System.Drawing.Size(75, 34)
        Me.BtnBuscaPed.TabIndex = 74
        Me.BtnBuscaPed.Text = "Mostrar Por Fecha"
        Me.BtnBuscaPed.UseVisualStyleBackColor = True
        '
        'DtpDesde
        '
        Me.DtpDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(804, 17)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(86, 23)
        Me.DtpDesde.TabIndex = 78
        '
        'TxtPedido
        '
        Me.TxtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPedido.Location = New System.Drawing.Point(1103, 17)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.Size = New System.Drawing.Size(55, 23)
        Me.TxtPedido.TabIndex = 80
        '
        'BtnBPedido
        '
        Me.BtnBPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBPedido.Location = New System.Drawing.Point(1158, 6)
        Me.BtnBPedido.Name = "BtnBPedido"
        Me.BtnBPedido.Size = New System.Drawing.Size(57, 34)
        Me.BtnBPedido.TabIndex = 81
        Me.BtnBPedido.Text = "Buscar Pedido"
        Me.BtnBPedido.UseVisualStyleBackColor = True
        '
        'TxtCorreOC
        '
        Me.TxtCorreOC.Enabled = False
        Me.TxtCorreOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorreOC.ForeColor = System.Drawing.Color.Red
        Me.TxtCorreOC.Location = New System.Drawing.Point(851, 8)
        Me.TxtCorreOC.Name = "TxtCorreOC"
        Me.TxtCorreOC.Size = New System.Drawing.Size(86, 23)
        Me.TxtCorreOC.TabIndex = 82
        '
        'BtnCorreOC
        '
        Me.BtnCorreOC.Location = New System.Drawing.Point(724, 8)
        Me.BtnCorreOC.Name = "BtnCorreOC"
        Me.BtnCorreOC.Size = New System.Drawing.Size(65, 23)
        Me.BtnCorreOC.TabIndex = 65
        Me.BtnCorreOC.Text = "Correlativo"
        Me.BtnCorreOC.UseVisualStyleBackColor = True
        '
        'BtnNroCotiza
        '
        Me.BtnNroCotiza.Location = New System.Drawing.Point(338, 54)
        Me.BtnNroCotiza.Name = "BtnNroCotiza"
        Me.BtnNroCotiza.Size = New System.Drawing.Size(89, 23)
        Me.BtnNroCotiza.TabIndex = 83
        Me.BtnNroCotiza.Text = "Cotiza Prov :"
        Me.BtnNroCotiza.UseVisualStyleBackColor = True
        '
        'BtnContado
        '
        Me.BtnContado.Location = New System.Drawing.Point(267, 12)
        Me.BtnContado.Name = "BtnContado"
        Me.BtnContado.Size = New System.Drawing.Size(66, 23)
        Me.BtnContado.TabIndex = 84
        Me.BtnContado.Text = "Contado"
        Me.BtnContado.UseVisualStyleBackColor = True
        '
        'BtnCredito
        '
        Me.BtnCredito.Location = New System.Drawing.Point(333, 12)
        Me.BtnCredito.Name = "BtnCredito"
        Me.BtnCredito.Size = New System.Drawing.Size(66, 23)
        Me.BtnCredito.TabIndex = 85
        Me.BtnCredito.Text = "Crédito"
        Me.BtnCredito.UseVisualStyleBackColor = True
        '
        'TxtSerie
        '
        Me.TxtSerie.Enabled = False
        Me.TxtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.ForeColor = System.Drawing.Color.Red
        Me.TxtSerie.Location = New System.Drawing.Point(788, 8)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(64, 23)
        Me.TxtSerie.TabIndex = 86
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtReg)
        Me.Panel1.Controls.Add(Me.ChkReg)
        Me.Panel1.Controls.Add(Me.TxtDescribe)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.DTFechaOC)
        Me.Panel1.Controls.Add(Me.TxtNroC)
        Me.Panel1.Controls.Add(Me.TxtSerie)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TxtNroPedido)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.BtnNroCotiza)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtCotizaProv)
        Me.Panel1.Controls.Add(Me.BtnCorreOC)
        Me.Panel1.Controls.Add(Me.TxtCorreOC)
        Me.Panel1.Controls.Add(Me.TxtTotalOC)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.grpOC)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1222, 151)
        Me.Panel1.TabIndex = 87
        '
        'TxtReg
        '
        Me.TxtReg.Enabled = False
        Me.TxtReg.Location = New System.Drawing.Point(986, 127)
        Me.TxtReg.Name = "TxtReg"
        Me.TxtReg.Size = New System.Drawing.Size(44, 20)
        Me.TxtReg.TabIndex = 92
        Me.TxtReg.Text = "500"
        '
        'ChkReg
        '
        Me.ChkReg.AutoSize = True
        Me.ChkReg.Location = New System.Drawing.Point(947, 129)
        Me.ChkReg.Name = "ChkReg"
        Me.ChkReg.Size = New System.Drawing.Size(149, 17)
        Me.ChkReg.TabIndex = 91
        Me.ChkReg.Text = "Ver                  ultimos reg."
        Me.ChkReg.UseVisualStyleBackColor = True
        '
        'TxtDescribe
        '
        Me.TxtDescribe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescribe.Location = New System.Drawing.Point(947, 16)
        Me.TxtDescribe.Multiline = True
        Me.TxtDescribe.Name = "TxtDescribe"
        Me.TxtDescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescribe.Size = New System.Drawing.Size(148, 104)
        Me.TxtDescribe.TabIndex = 90
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(941, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 126)
        Me.GroupBox4.TabIndex = 87
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ob. De Orden"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(551, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Fecha :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvDetPedidos2)
        Me.Panel2.Controls.Add(Me.PnlFechaCambio)
        Me.Panel2.Controls.Add(Me.DgvRegMov)
        Me.Panel2.Controls.Add(Me.DgvRegMovDet)
        Me.Panel2.Controls.Add(Me.DgvDetConsulta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 151)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1222, 410)
        Me.Panel2.TabIndex = 88
        '
        'DgvDetPedidos2
        '
        Me.DgvDetPedidos2.AllowUserToAddRows = False
        Me.DgvDetPedidos2.AllowUserToDeleteRows = False
        Me.DgvDetPedidos2.AllowUserToOrderColumns = True
        Me.DgvDetPedidos2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DgvDetPedidos2.Location = New System.Drawing.Point(907, 0)
        Me.DgvDetPedidos2.Name = "DgvDetPedidos2"
        Me.DgvDetPedidos2.ReadOnly = True
        Me.DgvDetPedidos2.RowHeadersVisible = False
        Me.DgvDetPedidos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos2.Size = New System.Drawing.Size(311, 364)
        Me.DgvDetPedidos2.TabIndex = 93
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "dtp_id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "id"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "cantsol"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cant"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Articulo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "precio"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Importe"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "estadodetalle"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 2
        '
        'PnlFechaCambio
        '
        Me.PnlFechaCambio.Controls.Add(Me.LblProveedor)
        Me.PnlFechaCambio.Controls.Add(Me.btnCierra)
        Me.PnlFechaCambio.Controls.Add(Me.DgvProPagos)
        Me.PnlFechaCambio.Controls.Add(Me.Label23)
        Me.PnlFechaCambio.Location = New System.Drawing.Point(462, 94)
        Me.PnlFechaCambio.Name = "PnlFechaCambio"
        Me.PnlFechaCambio.Size = New System.Drawing.Size(300, 178)
        Me.PnlFechaCambio.TabIndex = 92
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.Color.Red
        Me.LblProveedor.Location = New System.Drawing.Point(10, 33)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(0, 15)
        Me.LblProveedor.TabIndex = 3
        '
        'btnCierra
        '
        Me.btnCierra.BackColor = System.Drawing.Color.Red
        Me.btnCierra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCierra.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnCierra.Location = New System.Drawing.Point(272, 6)
        Me.btnCierra.Name = "btnCierra"
        Me.btnCierra.Size = New System.Drawing.Size(24, 23)
        Me.btnCierra.TabIndex = 1
        Me.btnCierra.Text = "X"
        Me.btnCierra.UseVisualStyleBackColor = False
        '
        'DgvProPagos
        '
        Me.DgvProPagos.AllowUserToAddRows = False
        Me.DgvProPagos.AllowUserToDeleteRows = False
        Me.DgvProPagos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProPagos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.FechaVcto, Me.Monto, Me.NroCuota, Me.FormaPago, Me.Proveedor})
        Me.DgvProPagos.Location = New System.Drawing.Point(10, 56)
        Me.DgvProPagos.Name = "DgvProPagos"
        Me.DgvProPagos.RowHeadersVisible = False
        Me.DgvProPagos.Size = New System.Drawing.Size(280, 114)
        Me.DgvProPagos.TabIndex = 0
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'FechaVcto
        '
        Me.FechaVcto.DataPropertyName = "FechaVcto"
        Me.FechaVcto.HeaderText = "Vencimiento"
        Me.FechaVcto.Name = "FechaVcto"
        Me.FechaVcto.Width = 80
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 60
        '
        'NroCuota
        '
        Me.NroCuota.DataPropertyName = "NroCuota"
        Me.NroCuota.HeaderText = "Cuota"
        Me.NroCuota.Name = "NroCuota"
        Me.NroCuota.ReadOnly = True
        Me.NroCuota.Width = 40
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        Me.FormaPago.HeaderText = "Forma Pago"
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.Width = 90
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.MinimumWidth = 2
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Visible = False
        Me.Proveedor.Width = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(291, 18)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "  Consulta y Asignacion de Pagos      "
        '
        'DgvRegMov
        '
        Me.DgvRegMov.AllowUserToAddRows = False
        Me.DgvRegMov.AllowUserToDeleteRows = False
        Me.DgvRegMov.AllowUserToOrderColumns = True
        Me.DgvRegMov.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvRegMov.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegMov.Location = New System.Drawing.Point(3, 0)
        Me.DgvRegMov.Name = "DgvRegMov"
        Me.DgvRegMov.RowHeadersVisible = False
        Me.DgvRegMov.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRegMov.Size = New System.Drawing.Size(906, 364)
        Me.DgvRegMov.TabIndex = 80
        '
        'DgvRegMovDet
        '
        Me.DgvRegMovDet.AllowUserToAddRows = False
        Me.DgvRegMovDet.AllowUserToDeleteRows = False
        Me.DgvRegMovDet.AllowUserToOrderColumns = True
        Me.DgvRegMovDet.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvRegMovDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegMovDet.Location = New System.Drawing.Point(53, 259)
        Me.DgvRegMovDet.Name = "DgvRegMovDet"
        Me.DgvRegMovDet.ReadOnly = True
        Me.DgvRegMovDet.RowHeadersVisible = False
        Me.DgvRegMovDet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRegMovDet.Size = New System.Drawing.Size(837, 99)
        Me.DgvRegMovDet.TabIndex = 91
        '
        'DgvDetConsulta
        '
        Me.DgvDetConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetConsulta.Location = New System.Drawing.Point(53, 154)
        Me.DgvDetConsulta.Name = "DgvDetConsulta"
        Me.DgvDetConsulta.Size = New System.Drawing.Size(837, 99)
        Me.DgvDetConsulta.TabIndex = 90
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnAnulado)
        Me.Panel3.Controls.Add(Me.BtnOCD)
        Me.Panel3.Controls.Add(Me.BtnLetras)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.DtpHasta)
        Me.Panel3.Controls.Add(Me.TxtPlaca)
        Me.Panel3.Controls.Add(Me.BtnXPlaca)
        Me.Panel3.Controls.Add(Me.BtnCotizados)
        Me.Panel3.Controls.Add(Me.BtnOC)
        Me.Panel3.Controls.Add(Me.BtnResgistrados)
        Me.Panel3.Controls.Add(Me.BtnAutorizados)
        Me.Panel3.Controls.Add(Me.BtnCredito)
        Me.Panel3.Controls.Add(Me.BtnFacturados)
        Me.Panel3.Controls.Add(Me.BtnContado)
        Me.Panel3.Controls.Add(Me.BtnTodos)
        Me.Panel3.Controls.Add(Me.BtnBPedido)
        Me.Panel3.Controls.Add(Me.BtnBuscaPed)
        Me.Panel3.Controls.Add(Me.TxtPedido)
        Me.Panel3.Controls.Add(Me.DtpDesde)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 515)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1222, 46)
        Me.Panel3.TabIndex = 89
        '
        'BtnAnulado
        '
        Me.BtnAnulado.Location = New System.Drawing.Point(597, 12)
        Me.BtnAnulado.Name = "BtnAnulado"
        Me.BtnAnulado.Size = New System.Drawing.Size(66, 23)
        Me.BtnAnulado.TabIndex = 94
        Me.BtnAnulado.Text = "Anulado"
        Me.BtnAnulado.UseVisualStyleBackColor = True
        '
        'BtnOCD
        '
        Me.BtnOCD.Location = New System.Drawing.Point(135, 12)
        Me.BtnOCD.Name = "BtnOCD"
        Me.BtnOCD.Size = New System.Drawing.Size(66, 23)
        Me.BtnOCD.TabIndex = 93
        Me.BtnOCD.Text = "OCD"
        Me.BtnOCD.UseVisualStyleBackColor = True
        '
        'BtnLetras
        '
        Me.BtnLetras.Location = New System.Drawing.Point(399, 12)
        Me.BtnLetras.Name = "BtnLetras"
        Me.BtnLetras.Size = New System.Drawing.Size(66, 23)
        Me.BtnLetras.TabIndex = 92
        Me.BtnLetras.Text = "Letras"
        Me.BtnLetras.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(1103, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "N° Pedido"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(980, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "Nro Placa"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(890, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "Hasta"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(804, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "Desde"
        '
        'DtpHasta
        '
        Me.DtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(890, 17)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(85, 23)
        Me.DtpHasta.TabIndex = 88
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlaca.Location = New System.Drawing.Point(975, 17)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(65, 23)
        Me.TxtPlaca.TabIndex = 87
        Me.TxtPlaca.Text = "BBB-8888"
        '
        'BtnXPlaca
        '
        Me.BtnXPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnXPlaca.Location = New System.Drawing.Point(1040, 6)
        Me.BtnXPlaca.Name = "BtnXPlaca"
        Me.BtnXPlaca.Size = New System.Drawing.Size(63, 34)
        Me.BtnXPlaca.TabIndex = 86
        Me.BtnXPlaca.Text = "Filtrar Placa"
        Me.BtnXPlaca.UseVisualStyleBackColor = True
        '
        'FrmRegOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1222, 561)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxtIdOC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(119, 73)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRegOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Registro Condiciones Orden de Compra"
        Me.grpdetalles.ResumeLayout(False)
        Me.grpdetalles.PerformLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOC.ResumeLayout(False)
        Me.grpOC.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvDetPedidos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFechaCambio.ResumeLayout(False)
        Me.PnlFechaCambio.PerformLayout()
        CType(Me.DgvProPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvRegMov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvRegMovDet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDetConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
