<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmConsultaOC
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DTFecOC = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnAutorizar = New System.Windows.Forms.Button()
        Me.BtnPendiente = New System.Windows.Forms.Button()
        Me.BtnAutorizadas = New System.Windows.Forms.Button()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.TxtProveedor = New System.Windows.Forms.TextBox()
        Me.TxtCondicion = New System.Windows.Forms.TextBox()
        Me.TxtMontoOC = New System.Windows.Forms.TextBox()
        Me.TxtMoneda = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtMontoPedido = New System.Windows.Forms.TextBox()
        Me.TxtNroPedido = New System.Windows.Forms.TextBox()
        Me.LblNroComp = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtpFecAprov = New System.Windows.Forms.DateTimePicker()
        Me.PnlNotas = New System.Windows.Forms.Panel()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.TxtNotasAdmin = New System.Windows.Forms.TextBox()
        Me.TxtDetalleOT = New System.Windows.Forms.TextBox()
        Me.TxtObservaciones = New System.Windows.Forms.TextBox()
        Me.LblOT = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView()
        Me.cantsol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnTodas = New System.Windows.Forms.Button()
        Me.DgvCompras = New System.Windows.Forms.DataGridView()
        Me.oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nrocompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rucprov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFormapago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipomoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuariolog = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaorden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.formapago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.locallog = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAutoriza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvPedidos = New System.Windows.Forms.DataGridView()
        Me.ped_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidadped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.placaped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasolped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccostoped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomtallerped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importanciaped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpedidoped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nroot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estadoped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnCombustible = New System.Windows.Forms.Button()
        Me.BtnVerificarOC = New System.Windows.Forms.Button()
        Me.BtnAnuladas = New System.Windows.Forms.Button()
        Me.BtnAnular = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GrpCombustible = New System.Windows.Forms.GroupBox()
        Me.DgvCombustible = New System.Windows.Forms.DataGridView()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblNroUnidades = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtMax = New System.Windows.Forms.TextBox()
        Me.TxtMin = New System.Windows.Forms.TextBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DgvExpPet = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtAdministrador = New System.Windows.Forms.TextBox()
        Me.PnlNotas.SuspendLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GrpCombustible.SuspendLayout()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvExpPet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DTFecOC
        '
        Me.DTFecOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFecOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFecOC.Location = New System.Drawing.Point(604, 13)
        Me.DTFecOC.Name = "DTFecOC"
        Me.DTFecOC.Size = New System.Drawing.Size(102, 24)
        Me.DTFecOC.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(486, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Fecha de autorización :"
        '
        'BtnAutorizar
        '
        Me.BtnAutorizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutorizar.Location = New System.Drawing.Point(706, 10)
        Me.BtnAutorizar.Name = "BtnAutorizar"
        Me.BtnAutorizar.Size = New System.Drawing.Size(100, 30)
        Me.BtnAutorizar.TabIndex = 62
        Me.BtnAutorizar.Text = "Autorizar OC:::"
        Me.BtnAutorizar.UseVisualStyleBackColor = True
        '
        'BtnPendiente
        '
        Me.BtnPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPendiente.Location = New System.Drawing.Point(126, 10)
        Me.BtnPendiente.Name = "BtnPendiente"
        Me.BtnPendiente.Size = New System.Drawing.Size(120, 30)
        Me.BtnPendiente.TabIndex = 64
        Me.BtnPendiente.Text = "Ordenes Pendientes"
        Me.BtnPendiente.UseVisualStyleBackColor = True
        '
        'BtnAutorizadas
        '
        Me.BtnAutorizadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutorizadas.Location = New System.Drawing.Point(246, 10)
        Me.BtnAutorizadas.Name = "BtnAutorizadas"
        Me.BtnAutorizadas.Size = New System.Drawing.Size(120, 30)
        Me.BtnAutorizadas.TabIndex = 65
        Me.BtnAutorizadas.Text = "Ordenes Autorizadas"
        Me.BtnAutorizadas.UseVisualStyleBackColor = True
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(572, 37)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(98, 23)
        Me.TxtRuc.TabIndex = 76
        Me.TxtRuc.Text = "88888888888"
        '
        'TxtProveedor
        '
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.Location = New System.Drawing.Point(216, 7)
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.Size = New System.Drawing.Size(455, 23)
        Me.TxtProveedor.TabIndex = 74
        '
        'TxtCondicion
        '
        Me.TxtCondicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCondicion.Location = New System.Drawing.Point(517, 135)
        Me.TxtCondicion.Multiline = True
        Me.TxtCondicion.Name = "TxtCondicion"
        Me.TxtCondicion.Size = New System.Drawing.Size(153, 64)
        Me.TxtCondicion.TabIndex = 82
        '
        'TxtMontoOC
        '
        Me.TxtMontoOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMontoOC.Location = New System.Drawing.Point(583, 97)
        Me.TxtMontoOC.Name = "TxtMontoOC"
        Me.TxtMontoOC.Size = New System.Drawing.Size(87, 23)
        Me.TxtMontoOC.TabIndex = 80
        '
        'TxtMoneda
        '
        Me.TxtMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMoneda.Location = New System.Drawing.Point(572, 67)
        Me.TxtMoneda.Name = "TxtMoneda"
        Me.TxtMoneda.Size = New System.Drawing.Size(98, 23)
        Me.TxtMoneda.TabIndex = 78
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(516, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "Cond. Pago:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(521, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "Moneda:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(512, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Importe OC:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(520, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Nro Doc:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(160, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Proveedor:"
        '
        'TxtMontoPedido
        '
        Me.TxtMontoPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMontoPedido.ForeColor = System.Drawing.Color.Maroon
        Me.TxtMontoPedido.Location = New System.Drawing.Point(551, 151)
        Me.TxtMontoPedido.Name = "TxtMontoPedido"
        Me.TxtMontoPedido.Size = New System.Drawing.Size(111, 30)
        Me.TxtMontoPedido.TabIndex = 1
        Me.TxtMontoPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtNroPedido
        '
        Me.TxtNroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroPedido.ForeColor = System.Drawing.Color.Maroon
        Me.TxtNroPedido.Location = New System.Drawing.Point(87, 6)
        Me.TxtNroPedido.Name = "TxtNroPedido"
        Me.TxtNroPedido.Size = New System.Drawing.Size(61, 24)
        Me.TxtNroPedido.TabIndex = 5
        Me.TxtNroPedido.Text = "8888888"
        Me.TxtNroPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblNroComp
        '
        Me.LblNroComp.AutoSize = True
        Me.LblNroComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroComp.Location = New System.Drawing.Point(529, 151)
        Me.LblNroComp.Name = "LblNroComp"
        Me.LblNroComp.Size = New System.Drawing.Size(16, 17)
        Me.LblNroComp.TabIndex = 6
        Me.LblNroComp.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 17)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Nro Pedido"
        '
        'DtpFecAprov
        '
        Me.DtpFecAprov.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecAprov.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecAprov.Location = New System.Drawing.Point(544, 168)
        Me.DtpFecAprov.Name = "DtpFecAprov"
        Me.DtpFecAprov.Size = New System.Drawing.Size(111, 23)
        Me.DtpFecAprov.TabIndex = 3
        '
        'PnlNotas
        '
        Me.PnlNotas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PnlNotas.Controls.Add(Me.BtnCancelar)
        Me.PnlNotas.Controls.Add(Me.BtnAceptar)
        Me.PnlNotas.Controls.Add(Me.TxtNotasAdmin)
        Me.PnlNotas.Location = New System.Drawing.Point(81, 3)
        Me.PnlNotas.Name = "PnlNotas"
        Me.PnlNotas.Size = New System.Drawing.Size(311, 124)
        Me.PnlNotas.TabIndex = 77
        Me.PnlNotas.Visible = False
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.ForeColor = System.Drawing.Color.Red
        Me.BtnCancelar.Location = New System.Drawing.Point(171, 88)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(112, 27)
        Me.BtnCancelar.TabIndex = 80
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.Color.Red
        Me.BtnAceptar.Location = New System.Drawing.Point(37, 88)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(112, 27)
        Me.BtnAceptar.TabIndex = 79
        Me.BtnAceptar.Text = "Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'TxtNotasAdmin
        '
        Me.TxtNotasAdmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNotasAdmin.Location = New System.Drawing.Point(8, 7)
        Me.TxtNotasAdmin.Multiline = True
        Me.TxtNotasAdmin.Name = "TxtNotasAdmin"
        Me.TxtNotasAdmin.Size = New System.Drawing.Size(297, 75)
        Me.TxtNotasAdmin.TabIndex = 0
        '
        'TxtDetalleOT
        '
        Me.TxtDetalleOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetalleOT.Location = New System.Drawing.Point(1005, 273)
        Me.TxtDetalleOT.Multiline = True
        Me.TxtDetalleOT.Name = "TxtDetalleOT"
        Me.TxtDetalleOT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDetalleOT.Size = New System.Drawing.Size(199, 88)
        Me.TxtDetalleOT.TabIndex = 89
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.Location = New System.Drawing.Point(1005, 381)
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObservaciones.Size = New System.Drawing.Size(199, 90)
        Me.TxtObservaciones.TabIndex = 85
        '
        'LblOT
        '
        Me.LblOT.AutoSize = True
        Me.LblOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblOT.Location = New System.Drawing.Point(1096, 254)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(24, 13)
        Me.LblOT.TabIndex = 90
        Me.LblOT.Text = "OT"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1004, 254)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 15)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = "Motivo Ingreso:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1005, 364)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 15)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Motivo Pedido:"
        '
        'BtnCerrar
        '
        Me.BtnCerrar.ForeColor = System.Drawing.Color.Red
        Me.BtnCerrar.Location = New System.Drawing.Point(1006, 10)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(92, 30)
        Me.BtnCerrar.TabIndex = 71
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AccessibleDescription = "5*"
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.AllowUserToOrderColumns = True
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cantsol, Me.articulo, Me.precio, Me.importe})
        Me.DgvDetPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetPedidos.Location = New System.Drawing.Point(0, 0)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.ReadOnly = True
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(477, 307)
        Me.DgvDetPedidos.TabIndex = 72
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantcomp"
        Me.cantsol.HeaderText = "Cant"
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        Me.cantsol.Width = 50
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        Me.articulo.Width = 250
        '
        'precio
        '
        Me.precio.DataPropertyName = "precio"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "precio"
        Me.precio.ReadOnly = True
        Me.precio.Width = 70
        '
        'importe
        '
        Me.importe.DataPropertyName = "importe"
        Me.importe.HeaderText = "Importe"
        Me.importe.Name = "importe"
        Me.importe.ReadOnly = True
        Me.importe.Width = 80
        '
        'BtnTodas
        '
        Me.BtnTodas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTodas.Location = New System.Drawing.Point(6, 10)
        Me.BtnTodas.Name = "BtnTodas"
        Me.BtnTodas.Size = New System.Drawing.Size(120, 30)
        Me.BtnTodas.TabIndex = 75
        Me.BtnTodas.Text = "Todas"
        Me.BtnTodas.UseVisualStyleBackColor = True
        '
        'DgvCompras
        '
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.AllowUserToOrderColumns = True
        Me.DgvCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oc_id, Me.nrocompra, Me.monto, Me.Proveedor, Me.rucprov, Me.DTFormapago, Me.Tipomoneda, Me.TPedido, Me.NroPedido, Me.Estado, Me.usuariolog, Me.fechaorden, Me.formapago, Me.locallog, Me.FechaAutoriza})
        Me.DgvCompras.Location = New System.Drawing.Point(6, 36)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersVisible = False
        Me.DgvCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Size = New System.Drawing.Size(465, 163)
        Me.DgvCompras.TabIndex = 76
        '
        'oc_id
        '
        Me.oc_id.DataPropertyName = "oc_id"
        Me.oc_id.HeaderText = "OCID"
        Me.oc_id.MinimumWidth = 2
        Me.oc_id.Name = "oc_id"
        Me.oc_id.ReadOnly = True
        Me.oc_id.Width = 2
        '
        'nrocompra
        '
        Me.nrocompra.DataPropertyName = "NroOrden"
        Me.nrocompra.HeaderText = "Nro OC"
        Me.nrocompra.Name = "nrocompra"
        Me.nrocompra.ReadOnly = True
        Me.nrocompra.Width = 80
        '
        'monto
        '
        Me.monto.DataPropertyName = "monto"
        Me.monto.HeaderText = "Monto"
        Me.monto.MinimumWidth = 2
        Me.monto.Name = "monto"
        Me.monto.ReadOnly = True
        Me.monto.Width = 70
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Visible = False
        Me.Proveedor.Width = 150
        '
        'rucprov
        '
        Me.rucprov.DataPropertyName = "rucprov"
        Me.rucprov.HeaderText = "Ruc"
        Me.rucprov.MinimumWidth = 2
        Me.rucprov.Name = "rucprov"
        Me.rucprov.ReadOnly = True
        Me.rucprov.Visible = False
        '
        'DTFormapago
        '
        Me.DTFormapago.DataPropertyName = "DTFormapago"
        Me.DTFormapago.HeaderText = "Forma Pago"
        Me.DTFormapago.MinimumWidth = 2
        Me.DTFormapago.Name = "DTFormapago"
        Me.DTFormapago.ReadOnly = True
        Me.DTFormapago.Visible = False
        Me.DTFormapago.Width = 60
        '
        'Tipomoneda
        '
        Me.Tipomoneda.DataPropertyName = "Tipomoneda"
        Me.Tipomoneda.HeaderText = "Moneda"
        Me.Tipomoneda.MinimumWidth = 2
        Me.Tipomoneda.Name = "Tipomoneda"
        Me.Tipomoneda.ReadOnly = True
        Me.Tipomoneda.Visible = False
        Me.Tipomoneda.Width = 2
        '
        'TPedido
        '
        Me.TPedido.DataPropertyName = "TPedido"
        Me.TPedido.HeaderText = "TPedido"
        Me.TPedido.MinimumWidth = 2
        Me.TPedido.Name = "TPedido"
        Me.TPedido.ReadOnly = True
        Me.TPedido.Visible = False
        Me.TPedido.Width = 2
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "NroPedido"
        Me.NroPedido.HeaderText = "NroPedido"
        Me.NroPedido.MinimumWidth = 2
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        Me.NroPedido.Visible = False
        Me.NroPedido.Width = 30
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 2
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'usuariolog
        '
        Me.usuariolog.DataPropertyName = "usuariolog"
        Me.usuariolog.HeaderText = "usuariolog"
        Me.usuariolog.Name = "usuariolog"
        Me.usuariolog.ReadOnly = True
        Me.usuariolog.Visible = False
        '
        'fechaorden
        '
        Me.fechaorden.DataPropertyName = "fechaorden"
        Me.fechaorden.HeaderText = "fechaorden"
        Me.fechaorden.Name = "fechaorden"
        Me.fechaorden.ReadOnly = True
        Me.fechaorden.Visible = False
        '
        'formapago
        '
        Me.formapago.DataPropertyName = "formapago"
        Me.formapago.HeaderText = "F. Pago"
        Me.formapago.Name = "formapago"
        Me.formapago.ReadOnly = True
        '
        'locallog
        '
        Me.locallog.DataPropertyName = "locallog"
        Me.locallog.HeaderText = "locallog"
        Me.locallog.Name = "locallog"
        Me.locallog.ReadOnly = True
        Me.locallog.Visible = False
        '
        'FechaAutoriza
        '
        Me.FechaAutoriza.DataPropertyName = "FechaAutoriza"
        Me.FechaAutoriza.HeaderText = "FechaAutoriza"
        Me.FechaAutoriza.Name = "FechaAutoriza"
        Me.FechaAutoriza.ReadOnly = True
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.AllowUserToOrderColumns = True
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ped_id, Me.unidadped, Me.placaped, Me.fechasolped, Me.ccostoped, Me.nomtallerped, Me.observacion, Me.importanciaped, Me.tpedidoped, Me.nroot, Me.estadoped, Me.Observaciones, Me.Cliente})
        Me.DgvPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPedidos.Location = New System.Drawing.Point(0, 0)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Size = New System.Drawing.Size(521, 512)
        Me.DgvPedidos.TabIndex = 77
        '
        'ped_id
        '
        Me.ped_id.DataPropertyName = "ped_id"
        Me.ped_id.HeaderText = "Nº Ped"
        Me.ped_id.Name = "ped_id"
        Me.ped_id.ReadOnly = True
        Me.ped_id.Width = 70
        '
        'unidadped
        '
        Me.unidadped.DataPropertyName = "unidad"
        Me.unidadped.HeaderText = "Unidad"
        Me.unidadped.Name = "unidadped"
        Me.unidadped.ReadOnly = True
        Me.unidadped.Width = 60
        '
        'placaped
        '
        Me.placaped.DataPropertyName = "placa"
        Me.placaped.HeaderText = "Placa"
        Me.placaped.Name = "placaped"
        Me.placaped.ReadOnly = True
        Me.placaped.Width = 70
        '
        'fechasolped
        '
        Me.fechasolped.DataPropertyName = "fechasol"
        Me.fechasolped.HeaderText = "Fecha Sol"
        Me.fechasolped.Name = "fechasolped"
        Me.fechasolped.ReadOnly = True
        Me.fechasolped.Width = 110
        '
        'ccostoped
        '
        Me.ccostoped.DataPropertyName = "ccostos"
        Me.ccostoped.HeaderText = "Sede"
        Me.ccostoped.MinimumWidth = 2
        Me.ccostoped.Name = "ccostoped"
        Me.ccostoped.ReadOnly = True
        Me.ccostoped.Width = 2
        '
        'nomtallerped
        '
        Me.nomtallerped.DataPropertyName = "NomTaller"
        Me.nomtallerped.HeaderText = "Taller"
        Me.nomtallerped.Name = "nomtallerped"
        Me.nomtallerped.ReadOnly = True
        Me.nomtallerped.Visible = False
        Me.nomtallerped.Width = 120
        '
        'observacion
        '
        Me.observacion.DataPropertyName = "Observacion"
        Me.observacion.HeaderText = "Observacion"
        Me.observacion.Name = "observacion"
        Me.observacion.ReadOnly = True
        Me.observacion.Visible = False
        Me.observacion.Width = 150
        '
        'importanciaped
        '
        Me.importanciaped.DataPropertyName = "importancia"
        Me.importanciaped.HeaderText = "Importancia"
        Me.importanciaped.Name = "importanciaped"
        Me.importanciaped.ReadOnly = True
        Me.importanciaped.Visible = False
        '
        'tpedidoped
        '
        Me.tpedidoped.DataPropertyName = "tpedido"
        Me.tpedidoped.HeaderText = "TPedido"
        Me.tpedidoped.Name = "tpedidoped"
        Me.tpedidoped.ReadOnly = True
        Me.tpedidoped.Visible = False
        '
        'nroot
        '
        Me.nroot.DataPropertyName = "NroCompra"
        Me.nroot.HeaderText = "NroOt"
        Me.nroot.Name = "nroot"
        Me.nroot.ReadOnly = True
        Me.nroot.Visible = False
        '
        'estadoped
        '
        Me.estadoped.DataPropertyName = "Estado"
        Me.estadoped.HeaderText = "Estado"
        Me.estadoped.MinimumWidth = 2
        Me.estadoped.Name = "estadoped"
        Me.estadoped.ReadOnly = True
        Me.estadoped.Width = 2
        '
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.Visible = False
        '
        'Cliente
        '
        Me.Cliente.DataPropertyName = "Cliente"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.MinimumWidth = 2
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnCombustible)
        Me.Panel1.Controls.Add(Me.BtnVerificarOC)
        Me.Panel1.Controls.Add(Me.BtnAnuladas)
        Me.Panel1.Controls.Add(Me.BtnAnular)
        Me.Panel1.Controls.Add(Me.BtnTodas)
        Me.Panel1.Controls.Add(Me.DTFecOC)
        Me.Panel1.Controls.Add(Me.BtnCerrar)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnAutorizar)
        Me.Panel1.Controls.Add(Me.BtnPendiente)
        Me.Panel1.Controls.Add(Me.BtnAutorizadas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1370, 49)
        Me.Panel1.TabIndex = 78
        '
        'BtnCombustible
        '
        Me.BtnCombustible.Location = New System.Drawing.Point(1104, 5)
        Me.BtnCombustible.Name = "BtnCombustible"
        Me.BtnCombustible.Size = New System.Drawing.Size(89, 37)
        Me.BtnCombustible.TabIndex = 93
        Me.BtnCombustible.Text = "Ver Registros" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combustible"
        Me.BtnCombustible.UseVisualStyleBackColor = True
        '
        'BtnVerificarOC
        '
        Me.BtnVerificarOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerificarOC.Location = New System.Drawing.Point(806, 10)
        Me.BtnVerificarOC.Name = "BtnVerificarOC"
        Me.BtnVerificarOC.Size = New System.Drawing.Size(100, 30)
        Me.BtnVerificarOC.TabIndex = 78
        Me.BtnVerificarOC.Text = "Verificar OC :::"
        Me.BtnVerificarOC.UseVisualStyleBackColor = True
        '
        'BtnAnuladas
        '
        Me.BtnAnuladas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnuladas.Location = New System.Drawing.Point(366, 10)
        Me.BtnAnuladas.Name = "BtnAnuladas"
        Me.BtnAnuladas.Size = New System.Drawing.Size(120, 30)
        Me.BtnAnuladas.TabIndex = 77
        Me.BtnAnuladas.Text = "Ordenes Anuladas"
        Me.BtnAnuladas.UseVisualStyleBackColor = True
        '
        'BtnAnular
        '
        Me.BtnAnular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnular.Location = New System.Drawing.Point(906, 10)
        Me.BtnAnular.Name = "BtnAnular"
        Me.BtnAnular.Size = New System.Drawing.Size(100, 30)
        Me.BtnAnular.TabIndex = 76
        Me.BtnAnular.Text = "Anular OC :::"
        Me.BtnAnular.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvPedidos)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(521, 512)
        Me.Panel2.TabIndex = 79
        '
        'GrpCombustible
        '
        Me.GrpCombustible.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrpCombustible.Controls.Add(Me.DgvCombustible)
        Me.GrpCombustible.Controls.Add(Me.BtnExport)
        Me.GrpCombustible.Controls.Add(Me.Label4)
        Me.GrpCombustible.Controls.Add(Me.LblNroUnidades)
        Me.GrpCombustible.Controls.Add(Me.Label3)
        Me.GrpCombustible.Controls.Add(Me.Label2)
        Me.GrpCombustible.Controls.Add(Me.TxtMax)
        Me.GrpCombustible.Controls.Add(Me.TxtMin)
        Me.GrpCombustible.Controls.Add(Me.BtnVer)
        Me.GrpCombustible.Controls.Add(Me.Button3)
        Me.GrpCombustible.Controls.Add(Me.DgvExpPet)
        Me.GrpCombustible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCombustible.Location = New System.Drawing.Point(1208, 56)
        Me.GrpCombustible.Name = "GrpCombustible"
        Me.GrpCombustible.Size = New System.Drawing.Size(215, 472)
        Me.GrpCombustible.TabIndex = 78
        Me.GrpCombustible.TabStop = False
        Me.GrpCombustible.Visible = False
        '
        'DgvCombustible
        '
        Me.DgvCombustible.AllowUserToAddRows = False
        Me.DgvCombustible.AllowUserToDeleteRows = False
        Me.DgvCombustible.AllowUserToOrderColumns = True
        Me.DgvCombustible.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvCombustible.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCombustible.Location = New System.Drawing.Point(5, 26)
        Me.DgvCombustible.Name = "DgvCombustible"
        Me.DgvCombustible.ReadOnly = True
        Me.DgvCombustible.RowHeadersVisible = False
        Me.DgvCombustible.Size = New System.Drawing.Size(204, 393)
        Me.DgvCombustible.TabIndex = 89
        '
        'BtnExport
        '
        Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.Red
        Me.BtnExport.Location = New System.Drawing.Point(111, 439)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(98, 27)
        Me.BtnExport.TabIndex = 96
        Me.BtnExport.Text = "Exportar"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(29, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 17)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Registro de Combustible"
        '
        'LblNroUnidades
        '
        Me.LblNroUnidades.AutoSize = True
        Me.LblNroUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroUnidades.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblNroUnidades.Location = New System.Drawing.Point(142, 422)
        Me.LblNroUnidades.Name = "LblNroUnidades"
        Me.LblNroUnidades.Size = New System.Drawing.Size(16, 17)
        Me.LblNroUnidades.TabIndex = 94
        Me.LblNroUnidades.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(45, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 17)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Nro Unidades: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Dias:  Min     Max"
        Me.Label2.Visible = False
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(72, 40)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Size = New System.Drawing.Size(30, 21)
        Me.TxtMax.TabIndex = 91
        Me.TxtMax.Text = "365"
        Me.TxtMax.Visible = False
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(37, 40)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(30, 21)
        Me.TxtMin.TabIndex = 90
        Me.TxtMin.Text = "3"
        Me.TxtMin.Visible = False
        '
        'BtnVer
        '
        Me.BtnVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVer.ForeColor = System.Drawing.Color.Red
        Me.BtnVer.Location = New System.Drawing.Point(138, 26)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(63, 27)
        Me.BtnVer.TabIndex = 88
        Me.BtnVer.Text = "Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        Me.BtnVer.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(7, 440)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 27)
        Me.Button3.TabIndex = 87
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DgvExpPet
        '
        Me.DgvExpPet.AllowUserToAddRows = False
        Me.DgvExpPet.AllowUserToDeleteRows = False
        Me.DgvExpPet.AllowUserToOrderColumns = True
        Me.DgvExpPet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvExpPet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvExpPet.Location = New System.Drawing.Point(5, 253)
        Me.DgvExpPet.Name = "DgvExpPet"
        Me.DgvExpPet.ReadOnly = True
        Me.DgvExpPet.RowHeadersVisible = False
        Me.DgvExpPet.Size = New System.Drawing.Size(204, 109)
        Me.DgvExpPet.TabIndex = 97
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PnlNotas)
        Me.Panel3.Controls.Add(Me.TxtCondicion)
        Me.Panel3.Controls.Add(Me.TxtRuc)
        Me.Panel3.Controls.Add(Me.LblNroComp)
        Me.Panel3.Controls.Add(Me.TxtMontoPedido)
        Me.Panel3.Controls.Add(Me.DtpFecAprov)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.TxtNroPedido)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.TxtProveedor)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.TxtMontoOC)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TxtMoneda)
        Me.Panel3.Controls.Add(Me.DgvCompras)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(521, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(849, 205)
        Me.Panel3.TabIndex = 80
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DgvDetPedidos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(521, 254)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(477, 307)
        Me.Panel4.TabIndex = 81
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1004, 478)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 13)
        Me.Label14.TabIndex = 91
        Me.Label14.Text = "Notas al Administrador"
        '
        'TxtAdministrador
        '
        Me.TxtAdministrador.Enabled = False
        Me.TxtAdministrador.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdministrador.Location = New System.Drawing.Point(1005, 499)
        Me.TxtAdministrador.Multiline = True
        Me.TxtAdministrador.Name = "TxtAdministrador"
        Me.TxtAdministrador.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAdministrador.Size = New System.Drawing.Size(199, 58)
        Me.TxtAdministrador.TabIndex = 92
        '
        'FrmConsultaOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 561)
        Me.Controls.Add(Me.GrpCombustible)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LblOT)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtAdministrador)
        Me.Controls.Add(Me.TxtDetalleOT)
        Me.Controls.Add(Me.TxtObservaciones)
        Me.Name = "FrmConsultaOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Consulta de Orden Compra"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlNotas.ResumeLayout(False)
        Me.PnlNotas.PerformLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GrpCombustible.ResumeLayout(False)
        Me.GrpCombustible.PerformLayout()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvExpPet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnAutorizar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnPendiente As Button
    Friend WithEvents BtnAutorizadas As Button
    Friend WithEvents DTFecOC As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtCondicion As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtMontoOC As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtMoneda As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtRuc As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtProveedor As TextBox
    Friend WithEvents DtpFecAprov As DateTimePicker
    Friend WithEvents TxtMontoPedido As TextBox
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents DgvDetPedidos As DataGridView
    Friend WithEvents TxtNroPedido As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BtnTodas As Button
    Friend WithEvents DgvCompras As DataGridView
    Friend WithEvents LblNroComp As Label
    Friend WithEvents TxtObservaciones As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents DgvPedidos As DataGridView
    Friend WithEvents LblOT As Label
    Friend WithEvents TxtDetalleOT As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnAnular As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtAdministrador As TextBox
    Friend WithEvents BtnAnuladas As Button
    Friend WithEvents BtnVerificarOC As Button
    Friend WithEvents PnlNotas As Panel
    Friend WithEvents BtnAceptar As Button
    Friend WithEvents TxtNotasAdmin As TextBox
    Friend WithEvents BtnCancelar As Button
    Friend WithEvents BtnCombustible As Button
    Friend WithEvents GrpCombustible As GroupBox
    Friend WithEvents LblNroUnidades As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtMax As TextBox
    Friend WithEvents TxtMin As TextBox
    Friend WithEvents DgvCombustible As DataGridView
    Friend WithEvents BtnVer As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnExport As Button
    Friend WithEvents DgvExpPet As DataGridView
    Friend WithEvents ped_id As DataGridViewTextBoxColumn
    Friend WithEvents unidadped As DataGridViewTextBoxColumn
    Friend WithEvents placaped As DataGridViewTextBoxColumn
    Friend WithEvents fechasolped As DataGridViewTextBoxColumn
    Friend WithEvents ccostoped As DataGridViewTextBoxColumn
    Friend WithEvents nomtallerped As DataGridViewTextBoxColumn
    Friend WithEvents observacion As DataGridViewTextBoxColumn
    Friend WithEvents importanciaped As DataGridViewTextBoxColumn
    Friend WithEvents tpedidoped As DataGridViewTextBoxColumn
    Friend WithEvents nroot As DataGridViewTextBoxColumn
    Friend WithEvents estadoped As DataGridViewTextBoxColumn
    Friend WithEvents Observaciones As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents cantsol As DataGridViewTextBoxColumn
    Friend WithEvents articulo As DataGridViewTextBoxColumn
    Friend WithEvents precio As DataGridViewTextBoxColumn
    Friend WithEvents importe As DataGridViewTextBoxColumn
    Friend WithEvents oc_id As DataGridViewTextBoxColumn
    Friend WithEvents nrocompra As DataGridViewTextBoxColumn
    Friend WithEvents monto As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents rucprov As DataGridViewTextBoxColumn
    Friend WithEvents DTFormapago As DataGridViewTextBoxColumn
    Friend WithEvents Tipomoneda As DataGridViewTextBoxColumn
    Friend WithEvents TPedido As DataGridViewTextBoxColumn
    Friend WithEvents NroPedido As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents usuariolog As DataGridViewTextBoxColumn
    Friend WithEvents fechaorden As DataGridViewTextBoxColumn
    Friend WithEvents formapago As DataGridViewTextBoxColumn
    Friend WithEvents locallog As DataGridViewTextBoxColumn
    Friend WithEvents FechaAutoriza As DataGridViewTextBoxColumn
End Class
