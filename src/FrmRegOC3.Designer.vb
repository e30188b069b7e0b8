Partial Class FrmRegOC3
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        grpdetalles = New GroupBox()
        Label17 = New Label()
        TxtPSinIgv = New TextBox()
        BtnAgregar = New Button()
        BtnFinCot = New Button()
        TxtCanSol = New TextBox()
        txtdtp_id = New TextBox()
        DgvDetPedidos = New DataGridView()
        dtp_id = New DataGridViewTextBoxColumn()
        articulo = New DataGridViewTextBoxColumn()
        cantsol = New DataGridViewTextBoxColumn()
        CantComp = New DataGridViewTextBoxColumn()
        precio = New DataGridViewTextBoxColumn()
        estadodetalle = New DataGridViewTextBoxColumn()
        importe = New DataGridViewTextBoxColumn()
        Label13 = New Label()
        TxtPrecios = New TextBox()
        BtnAdd = New Button()
        Label9 = New Label()
        TxtCanCom = New TextBox()
        TxtArticulos = New TextBox()
        Label8 = New Label()
        Label7 = New Label()
        DgvCAutorizada = New DataGridView()
        oc_id2 = New DataGridViewTextBoxColumn()
        NroPedido2 = New DataGridViewTextBoxColumn()
        fechasol2 = New DataGridViewTextBoxColumn()
        CCostos2 = New DataGridViewTextBoxColumn()
        Unidad2 = New DataGridViewTextBoxColumn()
        Proveedor2 = New DataGridViewTextBoxColumn()
        NomTaller2 = New DataGridViewTextBoxColumn()
        Estado2 = New DataGridViewTextBoxColumn()
        importancia2 = New DataGridViewTextBoxColumn()
        usuarioLog2 = New DataGridViewTextBoxColumn()
        Locallog2 = New DataGridViewTextBoxColumn()
        Monto2 = New DataGridViewTextBoxColumn()
        BtnOrdenes = New Button()
        Label16 = New Label()
        GroupBox3 = New GroupBox()
        Label20 = New Label()
        TxtDetPago = New TextBox()
        Label18 = New Label()
        TxtAdministrador = New TextBox()
        BtnCopiar = New Button()
        TxtObservOC = New TextBox()
        btnActualizarped = New Button()
        txtobservaped = New TextBox()
        btnElimina = New Button()
        GroupBox2 = New GroupBox()
        BtnVerPed = New Button()
        TxtVerPed = New TextBox()
        Label19 = New Label()
        TxtFin = New TextBox()
        TxtInicio = New TextBox()
        LblcomID = New Label()
        Label14 = New Label()
        BtnExporta = New Button()
        Label1 = New Label()
        LblpedID = New Label()
        DTFechaOC = New DateTimePicker()
        btnmodifica = New Button()
        BtnAddCotiza = New Button()
        BtnCerrar = New Button()
        TxtTotalOC = New TextBox()
        Label11 = New Label()
        grpOC = New GroupBox()
        BtnCreaCotiza = New Button()
        TxtNroC = New TextBox()
        TxtRuc = New TextBox()
        CboProveedor = New ComboBox()
        Label12 = New Label()
        TxtNroCuotas = New TextBox()
        Label15 = New Label()
        Label5 = New Label()
        TxtDetFrmPago = New TextBox()
        Label10 = New Label()
        Label6 = New Label()
        TxtNroPedido = New TextBox()
        GroupBox1 = New GroupBox()
        OptSoles = New RadioButton()
        OptDolar = New RadioButton()
        Label4 = New Label()
        Label3 = New Label()
        Label2 = New Label()
        CboFormaPago = New ComboBox()
        PnlDetalle1 = New Panel()
        BtnEliminarArt = New Button()
        LblDTPID = New Label()
        BtnCerrarPnl = New Button()
        DgvDetPedTotal = New DataGridView()
        dtp_id1 = New DataGridViewTextBoxColumn()
        Articulo1 = New DataGridViewTextBoxColumn()
        cantsol1 = New DataGridViewTextBoxColumn()
        cantcomp1 = New DataGridViewTextBoxColumn()
        precio1 = New DataGridViewTextBoxColumn()
        estadodetalle1 = New DataGridViewTextBoxColumn()
        importe1 = New DataGridViewTextBoxColumn()
        art_id1 = New DataGridViewTextBoxColumn()
        BtnFacturados = New Button()
        BtnResgistrados = New Button()
        BtnAutorizados = New Button()
        BtnOC = New Button()
        BtnCotizados = New Button()
        BtnPedidos = New Button()
        BtnTodos = New Button()
        DgvCompras = New DataGridView()
        oc_id = New DataGridViewTextBoxColumn()
        NroPedido = New DataGridViewTextBoxColumn()
        fechasol1 = New DataGridViewTextBoxColumn()
        CCostos1 = New DataGridViewTextBoxColumn()
        Unidad1 = New DataGridViewTextBoxColumn()
        Proveedor1 = New DataGridViewTextBoxColumn()
        NomTaller1 = New DataGridViewTextBoxColumn()
        Estado11 = New DataGridViewTextBoxColumn()
        importancia1 = New DataGridViewTextBoxColumn()
        DescribeOC = New DataGridViewTextBoxColumn()
        Locallog = New DataGridViewTextBoxColumn()
        Monto = New DataGridViewTextBoxColumn()
        DgvPedidos = New DataGridView()
        nrocompra = New DataGridViewTextBoxColumn()
        fechasol = New DataGridViewTextBoxColumn()
        CCostos = New DataGridViewTextBoxColumn()
        Unidad = New DataGridViewTextBoxColumn()
        Placa = New DataGridViewTextBoxColumn()
        EmpSol = New DataGridViewTextBoxColumn()
        NomTaller = New DataGridViewTextBoxColumn()
        Estado = New DataGridViewTextBoxColumn()
        importancia = New DataGridViewTextBoxColumn()
        TPedido = New DataGridViewTextBoxColumn()
        DtFormaPago = New DataGridViewTextBoxColumn()
        DgvDetallePedido = New DataGridView()
        grpdetalles.SuspendLayout()
        CType(DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DgvCAutorizada, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox3.SuspendLayout()
        GroupBox2.SuspendLayout()
        grpOC.SuspendLayout()
        GroupBox1.SuspendLayout()
        PnlDetalle1.SuspendLayout()
        CType(DgvDetPedTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DgvDetallePedido, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' grpdetalles
        ' 
        grpdetalles.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        grpdetalles.Controls.Add(Label17)
        grpdetalles.Controls.Add(TxtPSinIgv)
        grpdetalles.Controls.Add(BtnAgregar)
        grpdetalles.Controls.Add(BtnFinCot)
        grpdetalles.Controls.Add(TxtCanSol)
        grpdetalles.Controls.Add(txtdtp_id)
        grpdetalles.Controls.Add(DgvDetPedidos)
        grpdetalles.Controls.Add(Label13)
        grpdetalles.Controls.Add(TxtPrecios)
        grpdetalles.Controls.Add(BtnAdd)
        grpdetalles.Controls.Add(Label9)
        grpdetalles.Controls.Add(TxtCanCom)
        grpdetalles.Controls.Add(TxtArticulos)
        grpdetalles.Controls.Add(Label8)
        grpdetalles.Controls.Add(Label7)
        grpdetalles.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        grpdetalles.Location = New Point(632, 218)
        grpdetalles.Name = "grpdetalles"
        grpdetalles.Size = New Size(559, 205)
        grpdetalles.TabIndex = 104
        grpdetalles.TabStop = False
        grpdetalles.Visible = False
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label17.Location = New Point(424, 11)
        Label17.Name = "Label17"
        Label17.Size = New Size(40, 13)
        Label17.TabIndex = 57
        Label17.Text = "Sin Igv"
        ' 
        ' TxtPSinIgv
        ' 
        TxtPSinIgv.Location = New Point(419, 26)
        TxtPSinIgv.Name = "TxtPSinIgv"
        TxtPSinIgv.Size = New Size(50, 23)
        TxtPSinIgv.TabIndex = 56
        ' 
        ' BtnAgregar
        ' 
        BtnAgregar.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAgregar.ForeColor = Color.Red
        BtnAgregar.Location = New Point(199, 2)
        BtnAgregar.Name = "BtnAgregar"
        BtnAgregar.Size = New Size(120, 23)
        BtnAgregar.TabIndex = 55
        BtnAgregar.Text = "Agregar Articulo..."
        BtnAgregar.UseVisualStyleBackColor = True
        ' 
        ' BtnFinCot
        ' 
        BtnFinCot.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnFinCot.ForeColor = Color.Red
        BtnFinCot.Location = New Point(530, 0)
        BtnFinCot.Name = "BtnFinCot"
        BtnFinCot.Size = New Size(23, 23)
        BtnFinCot.TabIndex = 54
        BtnFinCot.Text = "X"
        BtnFinCot.UseVisualStyleBackColor = True
        ' 
        ' TxtCanSol
        ' 
        TxtCanSol.Location = New Point(4, 26)
        TxtCanSol.Name = "TxtCanSol"
        TxtCanSol.Size = New Size(48, 23)
        TxtCanSol.TabIndex = 41
        ' 
        ' txtdtp_id
        ' 
        txtdtp_id.Location = New Point(16, 28)
        txtdtp_id.Name = "txtdtp_id"
        txtdtp_id.Size = New Size(16, 23)
        txtdtp_id.TabIndex = 50
        txtdtp_id.Text = "id"
        ' 
        ' DgvDetPedidos
        ' 
        DgvDetPedidos.AllowUserToAddRows = False
        DgvDetPedidos.AllowUserToDeleteRows = False
        DgvDetPedidos.AllowUserToOrderColumns = True
        DgvDetPedidos.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvDetPedidos.Columns.AddRange(New DataGridViewColumn() {dtp_id, articulo, cantsol, CantComp, precio, estadodetalle, importe})
        DgvDetPedidos.Location = New Point(5, 51)
        DgvDetPedidos.Name = "DgvDetPedidos"
        DgvDetPedidos.ReadOnly = True
        DgvDetPedidos.RowHeadersVisible = False
        DgvDetPedidos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DgvDetPedidos.Size = New Size(548, 147)
        DgvDetPedidos.TabIndex = 49
        ' 
        ' dtp_id
        ' 
        dtp_id.DataPropertyName = "dtp_id"
        dtp_id.HeaderText = "id"
        dtp_id.MinimumWidth = 2
        dtp_id.Name = "dtp_id"
        dtp_id.ReadOnly = True
        dtp_id.Width = 2
        ' 
        ' articulo
        ' 
        articulo.DataPropertyName = "Articulo"
        articulo.HeaderText = "Articulo"
        articulo.Name = "articulo"
        articulo.ReadOnly = True
        articulo.Width = 240
        ' 
        ' cantsol
        ' 
        cantsol.DataPropertyName = "cantsol"
        cantsol.HeaderText = "Solicita"
        cantsol.MinimumWidth = 40
        cantsol.Name = "cantsol"
        cantsol.ReadOnly = True
        cantsol.Width = 60
        ' 
        ' CantComp
        ' 
        CantComp.DataPropertyName = "cantcomp"
        CantComp.HeaderText = "Compra"
        CantComp.MinimumWidth = 40
        CantComp.Name = "CantComp"
        CantComp.ReadOnly = True
        CantComp.Width = 60
        ' 
        ' precio
        ' 
        precio.DataPropertyName = "precio"
        precio.HeaderText = "Precio"
        precio.Name = "precio"
        precio.ReadOnly = True
        precio.Width = 60
        ' 
        ' estadodetalle
        ' 
        estadodetalle.DataPropertyName = "estadodetalle"
        estadodetalle.HeaderText = "Estado"
        estadodetalle.MinimumWidth = 2
        estadodetalle.Name = "estadodetalle"
        estadodetalle.ReadOnly = True
        estadodetalle.Width = 2
        ' 
        ' importe
        ' 
        importe.DataPropertyName = "importe"
        importe.HeaderText = "Importe"
        importe.Name = "importe"
        importe.ReadOnly = True
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.Location = New Point(471, 11)
        Label13.Name = "Label13"
        Label13.Size = New Size(44, 13)
        Label13.TabIndex = 48
        Label13.Text = "Con Igv"
        ' 
        ' TxtPrecios
        ' 
        TxtPrecios.Location = New Point(468, 26)
        TxtPrecios.Name = "TxtPrecios"
        TxtPrecios.Size = New Size(50, 23)
        TxtPrecios.TabIndex = 47
        ' 
        ' BtnAdd
        ' 
        BtnAdd.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAdd.Location = New Point(518, 25)
        BtnAdd.Name = "BtnAdd"
        BtnAdd.Size = New Size(37, 25)
        BtnAdd.TabIndex = 38
        BtnAdd.Text = "<<"
        BtnAdd.UseVisualStyleBackColor = True
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label9.Location = New Point(374, 11)
        Label9.Name = "Label9"
        Label9.Size = New Size(43, 13)
        Label9.TabIndex = 46
        Label9.Text = "Compra"
        ' 
        ' TxtCanCom
        ' 
        TxtCanCom.Location = New Point(370, 26)
        TxtCanCom.Name = "TxtCanCom"
        TxtCanCom.Size = New Size(50, 23)
        TxtCanCom.TabIndex = 45
        ' 
        ' TxtArticulos
        ' 
        TxtArticulos.Location = New Point(51, 26)
        TxtArticulos.Name = "TxtArticulos"
        TxtArticulos.Size = New Size(320, 23)
        TxtArticulos.TabIndex = 44
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label8.Location = New Point(8, 11)
        Label8.Name = "Label8"
        Label8.Size = New Size(41, 13)
        Label8.TabIndex = 42
        Label8.Text = "Solicita"
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label7.Location = New Point(55, 11)
        Label7.Name = "Label7"
        Label7.Size = New Size(101, 13)
        Label7.TabIndex = 43
        Label7.Text = "Articulos / Servicios"
        ' 
        ' DgvCAutorizada
        ' 
        DgvCAutorizada.AllowUserToAddRows = False
        DgvCAutorizada.AllowUserToDeleteRows = False
        DgvCAutorizada.AllowUserToOrderColumns = True
        DgvCAutorizada.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvCAutorizada.Columns.AddRange(New DataGridViewColumn() {oc_id2, NroPedido2, fechasol2, CCostos2, Unidad2, Proveedor2, NomTaller2, Estado2, importancia2, usuarioLog2, Locallog2, Monto2})
        DgvCAutorizada.Enabled = False
        DgvCAutorizada.Location = New Point(614, 270)
        DgvCAutorizada.Name = "DgvCAutorizada"
        DgvCAutorizada.ReadOnly = True
        DgvCAutorizada.RowHeadersVisible = False
        DgvCAutorizada.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DgvCAutorizada.Size = New Size(592, 155)
        DgvCAutorizada.TabIndex = 123
        ' 
        ' oc_id2
        ' 
        oc_id2.DataPropertyName = "oc_id"
        oc_id2.HeaderText = "Orden"
        oc_id2.Name = "oc_id2"
        oc_id2.ReadOnly = True
        oc_id2.Width = 50
        ' 
        ' NroPedido2
        ' 
        NroPedido2.DataPropertyName = "NroPedido"
        NroPedido2.HeaderText = "Pedido"
        NroPedido2.Name = "NroPedido2"
        NroPedido2.ReadOnly = True
        NroPedido2.Width = 55
        ' 
        ' fechasol2
        ' 
        fechasol2.DataPropertyName = "fechasol"
        fechasol2.HeaderText = "F. Solicita"
        fechasol2.Name = "fechasol2"
        fechasol2.ReadOnly = True
        ' 
        ' CCostos2
        ' 
        CCostos2.DataPropertyName = "CCostos"
        CCostos2.HeaderText = "CCostos"
        CCostos2.Name = "CCostos2"
        CCostos2.ReadOnly = True
        CCostos2.Visible = False
        ' 
        ' Unidad2
        ' 
        Unidad2.DataPropertyName = "Unidad"
        Unidad2.HeaderText = "Unidad"
        Unidad2.Name = "Unidad2"
        Unidad2.ReadOnly = True
        Unidad2.Visible = False
        Unidad2.Width = 45
        ' 
        ' Proveedor2
        ' 
        Proveedor2.DataPropertyName = "Proveedor"
        Proveedor2.HeaderText = "Proveedor"
        Proveedor2.Name = "Proveedor2"
        Proveedor2.ReadOnly = True
        Proveedor2.Width = 220
        ' 
        ' NomTaller2
        ' 
        NomTaller2.DataPropertyName = "NomTaller"
        NomTaller2.HeaderText = "Taller/Almacen"
        NomTaller2.Name = "NomTaller2"
        NomTaller2.ReadOnly = True
        NomTaller2.Visible = False
        NomTaller2.Width = 110
        ' 
        ' Estado2
        ' 
        Estado2.DataPropertyName = "Estado"
        Estado2.HeaderText = "Estado"
        Estado2.MinimumWidth = 2
        Estado2.Name = "Estado2"
        Estado2.ReadOnly = True
        Estado2.Width = 60
        ' 
        ' importancia2
        ' 
        importancia2.DataPropertyName = "importancia"
        importancia2.HeaderText = "Prioridad"
        importancia2.MinimumWidth = 2
        importancia2.Name = "importancia2"
        importancia2.ReadOnly = True
        importancia2.Visible = False
        importancia2.Width = 2
        ' 
        ' usuarioLog2
        ' 
        usuarioLog2.DataPropertyName = "usuarioLog"
        usuarioLog2.HeaderText = "DescribeOC"
        usuarioLog2.Name = "usuarioLog2"
        usuarioLog2.ReadOnly = True
        usuarioLog2.Visible = False
        ' 
        ' Locallog2
        ' 
        Locallog2.DataPropertyName = "Locallog"
        Locallog2.HeaderText = "Locallog"
        Locallog2.Name = "Locallog2"
        Locallog2.ReadOnly = True
        Locallog2.Visible = False
        ' 
        ' Monto2
        ' 
        Monto2.DataPropertyName = "Monto"
        Monto2.HeaderText = "Monto"
        Monto2.Name = "Monto2"
        Monto2.ReadOnly = True
        ' 
        ' BtnOrdenes
        ' 
        BtnOrdenes.Location = New Point(619, 432)
        BtnOrdenes.Name = "BtnOrdenes"
        BtnOrdenes.Size = New Size(216, 23)
        BtnOrdenes.TabIndex = 121
        BtnOrdenes.Text = "Mostrar Ordenes"
        BtnOrdenes.UseVisualStyleBackColor = True
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(485, 461)
        Label16.Name = "Label16"
        Label16.Size = New Size(139, 13)
        Label16.TabIndex = 120
        Label16.Text = "Observaciones de la Orden "
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Controls.Add(Label20)
        GroupBox3.Controls.Add(TxtDetPago)
        GroupBox3.Controls.Add(Label18)
        GroupBox3.Controls.Add(TxtAdministrador)
        GroupBox3.Controls.Add(BtnCopiar)
        GroupBox3.Controls.Add(TxtObservOC)
        GroupBox3.Controls.Add(btnActualizarped)
        GroupBox3.Controls.Add(txtobservaped)
        GroupBox3.Location = New Point(13, 460)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(1201, 105)
        GroupBox3.TabIndex = 119
        GroupBox3.TabStop = False
        GroupBox3.Text = "Observaciones del Pedido"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(827, -1)
        Label20.Name = "Label20"
        Label20.Size = New Size(88, 13)
        Label20.TabIndex = 99
        Label20.Text = "Detalles de Pago"
        ' 
        ' TxtDetPago
        ' 
        TxtDetPago.Location = New Point(826, 15)
        TxtDetPago.Multiline = True
        TxtDetPago.Name = "TxtDetPago"
        TxtDetPago.ScrollBars = ScrollBars.Vertical
        TxtDetPago.Size = New Size(180, 83)
        TxtDetPago.TabIndex = 98
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(1016, -1)
        Label18.Name = "Label18"
        Label18.Size = New Size(101, 13)
        Label18.TabIndex = 97
        Label18.Text = "Notas Administrador"
        ' 
        ' TxtAdministrador
        ' 
        TxtAdministrador.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtAdministrador.Location = New Point(1013, 14)
        TxtAdministrador.Multiline = True
        TxtAdministrador.Name = "TxtAdministrador"
        TxtAdministrador.ScrollBars = ScrollBars.Vertical
        TxtAdministrador.Size = New Size(180, 83)
        TxtAdministrador.TabIndex = 4
        ' 
        ' BtnCopiar
        ' 
        BtnCopiar.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCopiar.Location = New Point(368, 19)
        BtnCopiar.Name = "BtnCopiar"
        BtnCopiar.Size = New Size(95, 32)
        BtnCopiar.TabIndex = 3
        BtnCopiar.Text = "Copiar -->"
        BtnCopiar.UseVisualStyleBackColor = True
        ' 
        ' TxtObservOC
        ' 
        TxtObservOC.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtObservOC.Location = New Point(469, 15)
        TxtObservOC.Multiline = True
        TxtObservOC.Name = "TxtObservOC"
        TxtObservOC.ScrollBars = ScrollBars.Vertical
        TxtObservOC.Size = New Size(350, 83)
        TxtObservOC.TabIndex = 2
        ' 
        ' btnActualizarped
        ' 
        btnActualizarped.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnActualizarped.Location = New Point(367, 54)
        btnActualizarped.Name = "btnActualizarped"
        btnActualizarped.Size = New Size(95, 37)
        btnActualizarped.TabIndex = 1
        btnActualizarped.Text = "Actualizar"
        btnActualizarped.UseVisualStyleBackColor = True
        ' 
        ' txtobservaped
        ' 
        txtobservaped.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtobservaped.Location = New Point(10, 14)
        txtobservaped.Multiline = True
        txtobservaped.Name = "txtobservaped"
        txtobservaped.ScrollBars = ScrollBars.Vertical
        txtobservaped.Size = New Size(350, 83)
        txtobservaped.TabIndex = 0
        ' 
        ' btnElimina
        ' 
        btnElimina.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnElimina.Location = New Point(964, 4)
        btnElimina.Name = "btnElimina"
        btnElimina.Size = New Size(144, 30)
        btnElimina.TabIndex = 118
        btnElimina.Text = "&Elimina Cotización"
        btnElimina.UseVisualStyleBackColor = True
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Controls.Add(BtnVerPed)
        GroupBox2.Controls.Add(TxtVerPed)
        GroupBox2.Controls.Add(Label19)
        GroupBox2.Controls.Add(TxtFin)
        GroupBox2.Controls.Add(TxtInicio)
        GroupBox2.Controls.Add(LblcomID)
        GroupBox2.Controls.Add(Label14)
        GroupBox2.Controls.Add(BtnExporta)
        GroupBox2.Controls.Add(Label1)
        GroupBox2.Controls.Add(LblpedID)
        GroupBox2.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GroupBox2.Location = New Point(10, -7)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(600, 51)
        GroupBox2.TabIndex = 105
        GroupBox2.TabStop = False
        ' 
        ' BtnVerPed
        ' 
        BtnVerPed.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnVerPed.Location = New Point(316, 31)
        BtnVerPed.Name = "BtnVerPed"
        BtnVerPed.Size = New Size(101, 20)
        BtnVerPed.TabIndex = 99
        BtnVerPed.Text = "Mostrar Pedido"
        BtnVerPed.UseVisualStyleBackColor = True
        ' 
        ' TxtVerPed
        ' 
        TxtVerPed.Location = New Point(328, 7)
        TxtVerPed.Name = "TxtVerPed"
        TxtVerPed.Size = New Size(80, 20)
        TxtVerPed.TabIndex = 96
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(131, 10)
        Label19.Name = "Label19"
        Label19.Size = New Size(138, 13)
        Label19.TabIndex = 95
        Label19.Text = "Inicio  --> Nro Pedido <-- Fin"
        ' 
        ' TxtFin
        ' 
        TxtFin.Location = New Point(206, 25)
        TxtFin.Name = "TxtFin"
        TxtFin.Size = New Size(80, 20)
        TxtFin.TabIndex = 94
        ' 
        ' TxtInicio
        ' 
        TxtInicio.Location = New Point(120, 25)
        TxtInicio.Name = "TxtInicio"
        TxtInicio.Size = New Size(80, 20)
        TxtInicio.TabIndex = 93
        ' 
        ' LblcomID
        ' 
        LblcomID.AutoSize = True
        LblcomID.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblcomID.Location = New Point(549, 29)
        LblcomID.Name = "LblcomID"
        LblcomID.Size = New Size(16, 17)
        LblcomID.TabIndex = 54
        LblcomID.Text = "0"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label14.Location = New Point(461, 29)
        Label14.Name = "Label14"
        Label14.Size = New Size(81, 17)
        Label14.TabIndex = 92
        Label14.Text = "Cotización :"
        ' 
        ' BtnExporta
        ' 
        BtnExporta.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnExporta.Location = New Point(9, 13)
        BtnExporta.Name = "BtnExporta"
        BtnExporta.Size = New Size(105, 30)
        BtnExporta.TabIndex = 61
        BtnExporta.Text = "Exportar Pedido"
        BtnExporta.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(481, 12)
        Label1.Name = "Label1"
        Label1.Size = New Size(60, 17)
        Label1.TabIndex = 91
        Label1.Text = "Pedido :"
        ' 
        ' LblpedID
        ' 
        LblpedID.AutoSize = True
        LblpedID.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblpedID.Location = New Point(550, 12)
        LblpedID.Name = "LblpedID"
        LblpedID.Size = New Size(16, 17)
        LblpedID.TabIndex = 90
        LblpedID.Text = "0"
        ' 
        ' DTFechaOC
        ' 
        DTFechaOC.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DTFechaOC.Format = DateTimePickerFormat.[Short]
        DTFechaOC.Location = New Point(472, 10)
        DTFechaOC.Name = "DTFechaOC"
        DTFechaOC.Size = New Size(123, 24)
        DTFechaOC.TabIndex = 117
        ' 
        ' btnmodifica
        ' 
        btnmodifica.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnmodifica.Location = New Point(796, 4)
        btnmodifica.Name = "btnmodifica"
        btnmodifica.Size = New Size(144, 30)
        btnmodifica.TabIndex = 116
        btnmodifica.Text = "&Modifica Cotización"
        btnmodifica.UseVisualStyleBackColor = True
        ' 
        ' BtnAddCotiza
        ' 
        BtnAddCotiza.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnAddCotiza.Location = New Point(628, 4)
        BtnAddCotiza.Name = "BtnAddCotiza"
        BtnAddCotiza.Size = New Size(144, 30)
        BtnAddCotiza.TabIndex = 100
        BtnAddCotiza.Text = "&Registra Cotización"
        BtnAddCotiza.UseVisualStyleBackColor = True
        ' 
        ' BtnCerrar
        ' 
        BtnCerrar.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCerrar.Location = New Point(1132, 4)
        BtnCerrar.Name = "BtnCerrar"
        BtnCerrar.Size = New Size(74, 30)
        BtnCerrar.TabIndex = 99
        BtnCerrar.Text = "&Cerrar"
        BtnCerrar.UseVisualStyleBackColor = True
        ' 
        ' TxtTotalOC
        ' 
        TxtTotalOC.Font = New Font("Microsoft Sans Serif", 15F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtTotalOC.Location = New Point(1023, 426)
        TxtTotalOC.Name = "TxtTotalOC"
        TxtTotalOC.Size = New Size(182, 30)
        TxtTotalOC.TabIndex = 101
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(952, 435)
        Label11.Name = "Label11"
        Label11.Size = New Size(67, 13)
        Label11.TabIndex = 102
        Label11.Text = "Total Pedido"
        ' 
        ' grpOC
        ' 
        grpOC.Controls.Add(BtnCreaCotiza)
        grpOC.Controls.Add(TxtNroC)
        grpOC.Controls.Add(TxtRuc)
        grpOC.Controls.Add(CboProveedor)
        grpOC.Controls.Add(Label12)
        grpOC.Controls.Add(TxtNroCuotas)
        grpOC.Controls.Add(Label15)
        grpOC.Controls.Add(Label5)
        grpOC.Controls.Add(TxtDetFrmPago)
        grpOC.Controls.Add(Label10)
        grpOC.Controls.Add(Label6)
        grpOC.Controls.Add(TxtNroPedido)
        grpOC.Controls.Add(GroupBox1)
        grpOC.Controls.Add(Label4)
        grpOC.Controls.Add(Label3)
        grpOC.Controls.Add(Label2)
        grpOC.Controls.Add(CboFormaPago)
        grpOC.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        grpOC.Location = New Point(737, 72)
        grpOC.Name = "grpOC"
        grpOC.Size = New Size(360, 117)
        grpOC.TabIndex = 103
        grpOC.TabStop = False
        grpOC.Visible = False
        ' 
        ' BtnCreaCotiza
        ' 
        BtnCreaCotiza.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCreaCotiza.ForeColor = Color.Black
        BtnCreaCotiza.Location = New Point(270, 89)
        BtnCreaCotiza.Name = "BtnCreaCotiza"
        BtnCreaCotiza.Size = New Size(74, 23)
        BtnCreaCotiza.TabIndex = 53
        BtnCreaCotiza.Text = "Guardar"
        BtnCreaCotiza.UseVisualStyleBackColor = True
        ' 
        ' TxtNroC
        ' 
        TxtNroC.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtNroC.ForeColor = Color.Red
        TxtNroC.Location = New Point(110, 9)
        TxtNroC.Name = "TxtNroC"
        TxtNroC.Size = New Size(89, 23)
        TxtNroC.TabIndex = 64
        TxtNroC.Text = "(Automático)"
        ' 
        ' TxtRuc
        ' 
        TxtRuc.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtRuc.Location = New Point(110, 62)
        TxtRuc.Name = "TxtRuc"
        TxtRuc.Size = New Size(233, 24)
        TxtRuc.TabIndex = 47
        ' 
        ' CboProveedor
        ' 
        CboProveedor.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboProveedor.FormattingEnabled = True
        CboProveedor.Location = New Point(110, 34)
        CboProveedor.Name = "CboProveedor"
        CboProveedor.Size = New Size(233, 26)
        CboProveedor.TabIndex = 33
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(554, 6)
        Label12.Name = "Label12"
        Label12.Size = New Size(79, 17)
        Label12.TabIndex = 69
        Label12.Text = "Nro Cuotas"
        ' 
        ' TxtNroCuotas
        ' 
        TxtNroCuotas.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtNroCuotas.Location = New Point(562, 22)
        TxtNroCuotas.Name = "TxtNroCuotas"
        TxtNroCuotas.Size = New Size(44, 26)
        TxtNroCuotas.TabIndex = 68
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(32, 92)
        Label15.Name = "Label15"
        Label15.Size = New Size(76, 17)
        Label15.TabIndex = 66
        Label15.Text = "MONEDA :"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label5.Location = New Point(15, 13)
        Label5.Name = "Label5"
        Label5.Size = New Size(93, 15)
        Label5.TabIndex = 65
        Label5.Text = "Nro Cotización :"
        ' 
        ' TxtDetFrmPago
        ' 
        TxtDetFrmPago.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtDetFrmPago.Location = New Point(416, 65)
        TxtDetFrmPago.Multiline = True
        TxtDetFrmPago.Name = "TxtDetFrmPago"
        TxtDetFrmPago.Size = New Size(195, 46)
        TxtDetFrmPago.TabIndex = 57
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(416, 50)
        Label10.Name = "Label10"
        Label10.Size = New Size(160, 17)
        Label10.TabIndex = 56
        Label10.Text = "Detalle Formas de Pago"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label6.Location = New Point(205, 13)
        Label6.Name = "Label6"
        Label6.Size = New Size(63, 15)
        Label6.TabIndex = 54
        Label6.Text = "N° Pedido"
        ' 
        ' TxtNroPedido
        ' 
        TxtNroPedido.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtNroPedido.Location = New Point(270, 9)
        TxtNroPedido.Name = "TxtNroPedido"
        TxtNroPedido.Size = New Size(71, 23)
        TxtNroPedido.TabIndex = 47
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(OptSoles)
        GroupBox1.Controls.Add(OptDolar)
        GroupBox1.Location = New Point(94, 81)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(158, 36)
        GroupBox1.TabIndex = 53
        GroupBox1.TabStop = False
        ' 
        ' OptSoles
        ' 
        OptSoles.AutoSize = True
        OptSoles.Checked = True
        OptSoles.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OptSoles.Location = New Point(24, 13)
        OptSoles.Name = "OptSoles"
        OptSoles.Size = New Size(56, 19)
        OptSoles.TabIndex = 0
        OptSoles.TabStop = True
        OptSoles.Text = "Soles"
        OptSoles.UseVisualStyleBackColor = True
        ' 
        ' OptDolar
        ' 
        OptDolar.AutoSize = True
        OptDolar.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OptDolar.Location = New Point(93, 13)
        OptDolar.Name = "OptDolar"
        OptDolar.Size = New Size(68, 19)
        OptDolar.TabIndex = 1
        OptDolar.Text = "Dolares"
        OptDolar.UseVisualStyleBackColor = True
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(416, 9)
        Label4.Name = "Label4"
        Label4.Size = New Size(109, 17)
        Label4.TabIndex = 51
        Label4.Text = "FORMA PAGO :"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(24, 68)
        Label3.Name = "Label3"
        Label3.Size = New Size(84, 17)
        Label3.TabIndex = 50
        Label3.Text = "NRO. RUC :"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(4, 41)
        Label2.Name = "Label2"
        Label2.Size = New Size(104, 17)
        Label2.TabIndex = 49
        Label2.Text = "PROVEEDOR :"
        ' 
        ' CboFormaPago
        ' 
        CboFormaPago.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboFormaPago.FormattingEnabled = True
        CboFormaPago.Location = New Point(416, 22)
        CboFormaPago.Name = "CboFormaPago"
        CboFormaPago.Size = New Size(137, 26)
        CboFormaPago.TabIndex = 48
        ' 
        ' PnlDetalle1
        ' 
        PnlDetalle1.BackColor = Color.Yellow
        PnlDetalle1.Controls.Add(BtnEliminarArt)
        PnlDetalle1.Controls.Add(LblDTPID)
        PnlDetalle1.Controls.Add(BtnCerrarPnl)
        PnlDetalle1.Controls.Add(DgvDetPedTotal)
        PnlDetalle1.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        PnlDetalle1.Location = New Point(39, 275)
        PnlDetalle1.Name = "PnlDetalle1"
        PnlDetalle1.Size = New Size(556, 141)
        PnlDetalle1.TabIndex = 115
        PnlDetalle1.Visible = False
        ' 
        ' BtnEliminarArt
        ' 
        BtnEliminarArt.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnEliminarArt.ForeColor = Color.Red
        BtnEliminarArt.Location = New Point(230, 6)
        BtnEliminarArt.Name = "BtnEliminarArt"
        BtnEliminarArt.Size = New Size(68, 23)
        BtnEliminarArt.TabIndex = 54
        BtnEliminarArt.Text = "Eliminar"
        BtnEliminarArt.UseVisualStyleBackColor = True
        ' 
        ' LblDTPID
        ' 
        LblDTPID.AutoSize = True
        LblDTPID.Location = New Point(301, 174)
        LblDTPID.Name = "LblDTPID"
        LblDTPID.Size = New Size(59, 17)
        LblDTPID.TabIndex = 53
        LblDTPID.Text = "Label14"
        ' 
        ' BtnCerrarPnl
        ' 
        BtnCerrarPnl.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCerrarPnl.ForeColor = Color.Red
        BtnCerrarPnl.Location = New Point(527, 6)
        BtnCerrarPnl.Name = "BtnCerrarPnl"
        BtnCerrarPnl.Size = New Size(23, 23)
        BtnCerrarPnl.TabIndex = 52
        BtnCerrarPnl.Text = "X"
        BtnCerrarPnl.UseVisualStyleBackColor = True
        ' 
        ' DgvDetPedTotal
        ' 
        DgvDetPedTotal.AllowUserToAddRows = False
        DgvDetPedTotal.AllowUserToDeleteRows = False
        DgvDetPedTotal.AllowUserToOrderColumns = True
        DgvDetPedTotal.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvDetPedTotal.Columns.AddRange(New DataGridViewColumn() {dtp_id1, Articulo1, cantsol1, cantcomp1, precio1, estadodetalle1, importe1, art_id1})
        DgvDetPedTotal.Location = New Point(3, 4)
        DgvDetPedTotal.Name = "DgvDetPedTotal"
        DgvDetPedTotal.ReadOnly = True
        DgvDetPedTotal.RowHeadersVisible = False
        DgvDetPedTotal.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DgvDetPedTotal.Size = New Size(550, 133)
        DgvDetPedTotal.TabIndex = 51
        ' 
        ' dtp_id1
        ' 
        dtp_id1.DataPropertyName = "dtp_id"
        dtp_id1.HeaderText = "Id"
        dtp_id1.MinimumWidth = 2
        dtp_id1.Name = "dtp_id1"
        dtp_id1.ReadOnly = True
        dtp_id1.Resizable = DataGridViewTriState.[False]
        dtp_id1.Visible = False
        dtp_id1.Width = 2
        ' 
        ' Articulo1
        ' 
        Articulo1.DataPropertyName = "Articulo"
        Articulo1.HeaderText = "Articulo"
        Articulo1.Name = "Articulo1"
        Articulo1.ReadOnly = True
        Articulo1.Width = 300
        ' 
        ' cantsol1
        ' 
        cantsol1.DataPropertyName = "cantsol"
        cantsol1.HeaderText = "Solicita"
        cantsol1.MinimumWidth = 40
        cantsol1.Name = "cantsol1"
        cantsol1.ReadOnly = True
        cantsol1.Resizable = DataGridViewTriState.[False]
        cantsol1.Width = 60
        ' 
        ' cantcomp1
        ' 
        cantcomp1.DataPropertyName = "cantcomp"
        cantcomp1.HeaderText = "Compra"
        cantcomp1.MinimumWidth = 2
        cantcomp1.Name = "cantcomp1"
        cantcomp1.ReadOnly = True
        cantcomp1.Resizable = DataGridViewTriState.[False]
        cantcomp1.Visible = False
        cantcomp1.Width = 2
        ' 
        ' precio1
        ' 
        precio1.DataPropertyName = "precio"
        precio1.HeaderText = "Precio"
        precio1.MinimumWidth = 2
        precio1.Name = "precio1"
        precio1.ReadOnly = True
        precio1.Width = 70
        ' 
        ' estadodetalle1
        ' 
        estadodetalle1.DataPropertyName = "estadodetalle"
        estadodetalle1.HeaderText = "Estado"
        estadodetalle1.MinimumWidth = 2
        estadodetalle1.Name = "estadodetalle1"
        estadodetalle1.ReadOnly = True
        estadodetalle1.Resizable = DataGridViewTriState.[False]
        estadodetalle1.Visible = False
        estadodetalle1.Width = 2
        ' 
        ' importe1
        ' 
        importe1.DataPropertyName = "importe"
        importe1.HeaderText = "Importe"
        importe1.MinimumWidth = 2
        importe1.Name = "importe1"
        importe1.ReadOnly = True
        importe1.Width = 80
        ' 
        ' art_id1
        ' 
        art_id1.DataPropertyName = "art_id"
        art_id1.HeaderText = "Art_id"
        art_id1.MinimumWidth = 2
        art_id1.Name = "art_id1"
        art_id1.ReadOnly = True
        art_id1.Visible = False
        art_id1.Width = 2
        ' 
        ' BtnFacturados
        ' 
        BtnFacturados.Location = New Point(434, 49)
        BtnFacturados.Name = "BtnFacturados"
        BtnFacturados.Size = New Size(83, 23)
        BtnFacturados.TabIndex = 111
        BtnFacturados.Text = "Facturados"
        BtnFacturados.UseVisualStyleBackColor = True
        ' 
        ' BtnResgistrados
        ' 
        BtnResgistrados.Location = New Point(350, 49)
        BtnResgistrados.Name = "BtnResgistrados"
        BtnResgistrados.Size = New Size(80, 23)
        BtnResgistrados.TabIndex = 110
        BtnResgistrados.Text = "Registrados"
        BtnResgistrados.UseVisualStyleBackColor = True
        ' 
        ' BtnAutorizados
        ' 
        BtnAutorizados.Location = New Point(264, 49)
        BtnAutorizados.Name = "BtnAutorizados"
        BtnAutorizados.Size = New Size(83, 23)
        BtnAutorizados.TabIndex = 109
        BtnAutorizados.Text = "Autorizados"
        BtnAutorizados.UseVisualStyleBackColor = True
        ' 
        ' BtnOC
        ' 
        BtnOC.Location = New Point(179, 49)
        BtnOC.Name = "BtnOC"
        BtnOC.Size = New Size(82, 23)
        BtnOC.TabIndex = 108
        BtnOC.Text = "OC"
        BtnOC.UseVisualStyleBackColor = True
        ' 
        ' BtnCotizados
        ' 
        BtnCotizados.Location = New Point(92, 49)
        BtnCotizados.Name = "BtnCotizados"
        BtnCotizados.Size = New Size(84, 23)
        BtnCotizados.TabIndex = 107
        BtnCotizados.Text = "Cotizados"
        BtnCotizados.UseVisualStyleBackColor = True
        ' 
        ' BtnPedidos
        ' 
        BtnPedidos.Location = New Point(10, 49)
        BtnPedidos.Name = "BtnPedidos"
        BtnPedidos.Size = New Size(81, 23)
        BtnPedidos.TabIndex = 106
        BtnPedidos.Text = "Pedidos"
        BtnPedidos.UseVisualStyleBackColor = True
        ' 
        ' BtnTodos
        ' 
        BtnTodos.BackColor = SystemColors.ActiveCaption
        BtnTodos.Location = New Point(522, 49)
        BtnTodos.Name = "BtnTodos"
        BtnTodos.Size = New Size(73, 23)
        BtnTodos.TabIndex = 112
        BtnTodos.Text = "Todos"
        BtnTodos.UseVisualStyleBackColor = False
        ' 
        ' DgvCompras
        ' 
        DgvCompras.AllowUserToAddRows = False
        DgvCompras.AllowUserToDeleteRows = False
        DgvCompras.AllowUserToOrderColumns = True
        DgvCompras.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvCompras.Columns.AddRange(New DataGridViewColumn() {oc_id, NroPedido, fechasol1, CCostos1, Unidad1, Proveedor1, NomTaller1, Estado11, importancia1, DescribeOC, Locallog, Monto})
        DgvCompras.Location = New Point(614, 47)
        DgvCompras.Name = "DgvCompras"
        DgvCompras.ReadOnly = True
        DgvCompras.RowHeadersVisible = False
        DgvCompras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DgvCompras.Size = New Size(592, 222)
        DgvCompras.TabIndex = 114
        ' 
        ' oc_id
        ' 
        oc_id.DataPropertyName = "oc_id"
        oc_id.HeaderText = "Orden"
        oc_id.Name = "oc_id"
        oc_id.ReadOnly = True
        oc_id.Width = 50
        ' 
        ' NroPedido
        ' 
        NroPedido.DataPropertyName = "NroPedido"
        NroPedido.HeaderText = "Pedido"
        NroPedido.Name = "NroPedido"
        NroPedido.ReadOnly = True
        NroPedido.Width = 55
        ' 
        ' fechasol1
        ' 
        fechasol1.DataPropertyName = "fechasol"
        fechasol1.HeaderText = "F. Solicita"
        fechasol1.Name = "fechasol1"
        fechasol1.ReadOnly = True
        ' 
        ' CCostos1
        ' 
        CCostos1.DataPropertyName = "CCostos"
        CCostos1.HeaderText = "CCostos"
        CCostos1.Name = "CCostos1"
        CCostos1.ReadOnly = True
        CCostos1.Visible = False
        ' 
        ' Unidad1
        ' 
        Unidad1.DataPropertyName = "Unidad"
        Unidad1.HeaderText = "Unidad"
        Unidad1.Name = "Unidad1"
        Unidad1.ReadOnly = True
        Unidad1.Visible = False
        Unidad1.Width = 45
        ' 
        ' Proveedor1
        ' 
        Proveedor1.DataPropertyName = "Proveedor"
        Proveedor1.HeaderText = "Proveedor"
        Proveedor1.Name = "Proveedor1"
        Proveedor1.ReadOnly = True
        Proveedor1.Width = 220
        ' 
        ' NomTaller1
        ' 
        NomTaller1.DataPropertyName = "NomTaller"
        NomTaller1.HeaderText = "Taller/Almacen"
        NomTaller1.Name = "NomTaller1"
        NomTaller1.ReadOnly = True
        NomTaller1.Visible = False
        NomTaller1.Width = 110
        ' 
        ' Estado11
        ' 
        Estado11.DataPropertyName = "Estado"
        Estado11.HeaderText = "Estado"
        Estado11.MinimumWidth = 2
        Estado11.Name = "Estado11"
        Estado11.ReadOnly = True
        Estado11.Width = 60
        ' 
        ' importancia1
        ' 
        importancia1.DataPropertyName = "importancia"
        importancia1.HeaderText = "Prioridad"
        importancia1.MinimumWidth = 2
        importancia1.Name = "importancia1"
        importancia1.ReadOnly = True
        importancia1.Visible = False
        importancia1.Width = 2
        ' 
        ' DescribeOC
        ' 
        DescribeOC.DataPropertyName = "usuarioLog"
        DescribeOC.HeaderText = "DescribeOC"
        DescribeOC.Name = "DescribeOC"
        DescribeOC.ReadOnly = True
        DescribeOC.Visible = False
        ' 
        ' Locallog
        ' 
        Locallog.DataPropertyName = "Locallog"
        Locallog.HeaderText = "Locallog"
        Locallog.Name = "Locallog"
        Locallog.ReadOnly = True
        Locallog.Visible = False
        ' 
        ' Monto
        ' 
        Monto.DataPropertyName = "Monto"
        Monto.HeaderText = "Monto"
        Monto.Name = "Monto"
        Monto.ReadOnly = True
        Monto.Width = 50
        ' 
        ' DgvPedidos
        ' 
        DgvPedidos.AllowUserToAddRows = False
        DgvPedidos.AllowUserToDeleteRows = False
        DgvPedidos.AllowUserToOrderColumns = True
        DgvPedidos.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvPedidos.Columns.AddRange(New DataGridViewColumn() {nrocompra, fechasol, CCostos, Unidad, Placa, EmpSol, NomTaller, Estado, importancia, TPedido, DtFormaPago})
        DgvPedidos.Location = New Point(16, 75)
        DgvPedidos.Name = "DgvPedidos"
        DgvPedidos.ReadOnly = True
        DgvPedidos.RowHeadersVisible = False
        DgvPedidos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DgvPedidos.Size = New Size(597, 383)
        DgvPedidos.TabIndex = 113
        ' 
        ' nrocompra
        ' 
        nrocompra.DataPropertyName = "ped_id"
        nrocompra.HeaderText = "N Pedido"
        nrocompra.Name = "nrocompra"
        nrocompra.ReadOnly = True
        nrocompra.Width = 75
        ' 
        ' fechasol
        ' 
        fechasol.DataPropertyName = "fechasol"
        fechasol.HeaderText = "Fecha"
        fechasol.Name = "fechasol"
        fechasol.ReadOnly = True
        fechasol.Width = 75
        ' 
        ' CCostos
        ' 
        CCostos.DataPropertyName = "CCostos"
        CCostos.HeaderText = "CCostos"
        CCostos.Name = "CCostos"
        CCostos.ReadOnly = True
        CCostos.Width = 70
        ' 
        ' Unidad
        ' 
        Unidad.DataPropertyName = "Unidad"
        Unidad.HeaderText = "Unidad"
        Unidad.Name = "Unidad"
        Unidad.ReadOnly = True
        Unidad.Width = 45
        ' 
        ' Placa
        ' 
        Placa.DataPropertyName = "placa"
        Placa.HeaderText = "Placa"
        Placa.Name = "Placa"
        Placa.ReadOnly = True
        Placa.Width = 65
        ' 
        ' EmpSol
        ' 
        EmpSol.DataPropertyName = "EmpSol"
        EmpSol.HeaderText = "Solicitante"
        EmpSol.Name = "EmpSol"
        EmpSol.ReadOnly = True
        EmpSol.Width = 200
        ' 
        ' NomTaller
        ' 
        NomTaller.DataPropertyName = "NomTaller"
        NomTaller.HeaderText = "Taller / Almacen"
        NomTaller.Name = "NomTaller"
        NomTaller.ReadOnly = True
        NomTaller.Visible = False
        NomTaller.Width = 200
        ' 
        ' Estado
        ' 
        Estado.DataPropertyName = "Estado"
        Estado.HeaderText = "Estado"
        Estado.Name = "Estado"
        Estado.ReadOnly = True
        Estado.Width = 70
        ' 
        ' importancia
        ' 
        importancia.DataPropertyName = "importancia"
        importancia.HeaderText = "Prioridad"
        importancia.MinimumWidth = 2
        importancia.Name = "importancia"
        importancia.ReadOnly = True
        importancia.Visible = False
        ' 
        ' TPedido
        ' 
        TPedido.DataPropertyName = "TPedido"
        TPedido.HeaderText = "T Pedido"
        TPedido.MinimumWidth = 2
        TPedido.Name = "TPedido"
        TPedido.ReadOnly = True
        TPedido.Visible = False
        ' 
        ' DtFormaPago
        ' 
        DtFormaPago.DataPropertyName = "DtFormaPago"
        DtFormaPago.HeaderText = "DtFormaPago"
        DtFormaPago.Name = "DtFormaPago"
        DtFormaPago.ReadOnly = True
        DtFormaPago.Visible = False
        ' 
        ' DgvDetallePedido
        ' 
        DgvDetallePedido.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvDetallePedido.Location = New Point(23, 113)
        DgvDetallePedido.Name = "DgvDetallePedido"
        DgvDetallePedido.Size = New Size(572, 150)
        DgvDetallePedido.TabIndex = 122
        ' 
        ' FrmRegOC3
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1214, 564)
        Controls.Add(grpdetalles)
        Controls.Add(DgvCAutorizada)
        Controls.Add(BtnOrdenes)
        Controls.Add(Label16)
        Controls.Add(GroupBox3)
        Controls.Add(btnElimina)
        Controls.Add(GroupBox2)
        Controls.Add(DTFechaOC)
        Controls.Add(btnmodifica)
        Controls.Add(BtnAddCotiza)
        Controls.Add(BtnCerrar)
        Controls.Add(TxtTotalOC)
        Controls.Add(Label11)
        Controls.Add(grpOC)
        Controls.Add(PnlDetalle1)
        Controls.Add(BtnFacturados)
        Controls.Add(BtnResgistrados)
        Controls.Add(BtnAutorizados)
        Controls.Add(BtnOC)
        Controls.Add(BtnCotizados)
        Controls.Add(BtnPedidos)
        Controls.Add(BtnTodos)
        Controls.Add(DgvCompras)
        Controls.Add(DgvPedidos)
        Controls.Add(DgvDetallePedido)
        Location = New Point(119, 73)
        Name = "FrmRegOC3"
        StartPosition = FormStartPosition.Manual
        Text = "Generar Orden de Directa"
        grpdetalles.ResumeLayout(False)
        grpdetalles.PerformLayout()
        CType(DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DgvCAutorizada, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        grpOC.ResumeLayout(False)
        grpOC.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        PnlDetalle1.ResumeLayout(False)
        PnlDetalle1.PerformLayout()
        CType(DgvDetPedTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DgvDetallePedido, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
