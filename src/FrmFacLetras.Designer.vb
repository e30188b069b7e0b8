<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacLetras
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
        Me.DgvFac = New System.Windows.Forms.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAutoriza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Factura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEncLetras = New System.Windows.Forms.Panel()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.BtnMostrar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.CboSede = New System.Windows.Forms.ComboBox()
        Me.PnlOcs = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnExportar = New System.Windows.Forms.Button()
        Me.BtnLetCancelada = New System.Windows.Forms.Button()
        Me.BtnLetVencida = New System.Windows.Forms.Button()
        Me.BtnLetGenerada = New System.Windows.Forms.Button()
        Me.BtnLetPropuesta = New System.Windows.Forms.Button()
        Me.DgvLetras = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NSede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlGenera = New System.Windows.Forms.Panel()
        Me.LblIDLet = New System.Windows.Forms.Label()
        Me.CboMoneda = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblMonto = New System.Windows.Forms.Label()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.BtnGenLetra = New System.Windows.Forms.Button()
        Me.DtpVence = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.DgvFac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEncLetras.SuspendLayout()
        Me.PnlOcs.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGenera.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvFac
        '
        Me.DgvFac.AllowUserToAddRows = False
        Me.DgvFac.AllowUserToDeleteRows = False
        Me.DgvFac.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvFac.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.NroPedido, Me.NroOrden, Me.FechaAutoriza, Me.Factura, Me.Monto, Me.TipoMoneda, Me.Sede, Me.Oc_id})
        Me.DgvFac.Location = New System.Drawing.Point(0, 0)
        Me.DgvFac.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvFac.Name = "DgvFac"
        Me.DgvFac.RowHeadersVisible = False
        Me.DgvFac.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvFac.Size = New System.Drawing.Size(597, 422)
        Me.DgvFac.TabIndex = 0
        '
        'Check
        '
        Me.Check.HeaderText = "Est"
        Me.Check.Name = "Check"
        Me.Check.Width = 30
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "NroPedido"
        Me.NroPedido.HeaderText = "Pedido"
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        Me.NroPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NroPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NroPedido.Width = 65
        '
        'NroOrden
        '
        Me.NroOrden.DataPropertyName = "NroOrden"
        Me.NroOrden.HeaderText = "N° OC"
        Me.NroOrden.Name = "NroOrden"
        Me.NroOrden.Width = 90
        '
        'FechaAutoriza
        '
        Me.FechaAutoriza.DataPropertyName = "FechaAutoriza"
        Me.FechaAutoriza.HeaderText = "Fecha"
        Me.FechaAutoriza.Name = "FechaAutoriza"
        Me.FechaAutoriza.ReadOnly = True
        Me.FechaAutoriza.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FechaAutoriza.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FechaAutoriza.Width = 80
        '
        'Factura
        '
        Me.Factura.DataPropertyName = "Factura"
        Me.Factura.HeaderText = "Factura"
        Me.Factura.Name = "Factura"
        Me.Factura.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Factura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Monto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Monto.Width = 70
        '
        'TipoMoneda
        '
        Me.TipoMoneda.DataPropertyName = "TipoMoneda"
        Me.TipoMoneda.HeaderText = "Moneda"
        Me.TipoMoneda.Name = "TipoMoneda"
        Me.TipoMoneda.ReadOnly = True
        Me.TipoMoneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TipoMoneda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TipoMoneda.Width = 70
        '
        'Sede
        '
        Me.Sede.DataPropertyName = "Sede"
        Me.Sede.HeaderText = "Sede"
        Me.Sede.Name = "Sede"
        Me.Sede.ReadOnly = True
        Me.Sede.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sede.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sede.Width = 60
        '
        'Oc_id
        '
        Me.Oc_id.DataPropertyName = "Oc_id"
        Me.Oc_id.HeaderText = "Oc_id"
        Me.Oc_id.Name = "Oc_id"
        Me.Oc_id.ReadOnly = True
        Me.Oc_id.Visible = False
        '
        'PnlEncLetras
        '
        Me.PnlEncLetras.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PnlEncLetras.Controls.Add(Me.BtnCancelar)
        Me.PnlEncLetras.Controls.Add(Me.DtpDesde)
        Me.PnlEncLetras.Controls.Add(Me.DtpHasta)
        Me.PnlEncLetras.Controls.Add(Me.Label9)
        Me.PnlEncLetras.Controls.Add(Me.Label8)
        Me.PnlEncLetras.Controls.Add(Me.ChkTodos)
        Me.PnlEncLetras.Controls.Add(Me.BtnMostrar)
        Me.PnlEncLetras.Controls.Add(Me.Label2)
        Me.PnlEncLetras.Controls.Add(Me.Label1)
        Me.PnlEncLetras.Controls.Add(Me.CboProveedor)
        Me.PnlEncLetras.Controls.Add(Me.CboSede)
        Me.PnlEncLetras.Location = New System.Drawing.Point(0, 0)
        Me.PnlEncLetras.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlEncLetras.Name = "PnlEncLetras"
        Me.PnlEncLetras.Size = New System.Drawing.Size(597, 92)
        Me.PnlEncLetras.TabIndex = 1
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(449, 58)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(129, 26)
        Me.BtnCancelar.TabIndex = 14
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'DtpDesde
        '
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(71, 58)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(101, 23)
        Me.DtpDesde.TabIndex = 10
        '
        'DtpHasta
        '
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(227, 58)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(101, 23)
        Me.DtpHasta.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 17)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Desde:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(181, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 17)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Hasta:"
        '
        'ChkTodos
        '
        Me.ChkTodos.AutoSize = True
        Me.ChkTodos.Location = New System.Drawing.Point(431, 7)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(147, 21)
        Me.ChkTodos.TabIndex = 5
        Me.ChkTodos.Text = "Ver Todos Clientes"
        Me.ChkTodos.UseVisualStyleBackColor = True
        '
        'BtnMostrar
        '
        Me.BtnMostrar.Location = New System.Drawing.Point(333, 56)
        Me.BtnMostrar.Name = "BtnMostrar"
        Me.BtnMostrar.Size = New System.Drawing.Size(82, 26)
        Me.BtnMostrar.TabIndex = 4
        Me.BtnMostrar.Text = "Mostrar"
        Me.BtnMostrar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(366, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Cliente :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Proveedor :"
        '
        'CboProveedor
        '
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(12, 29)
        Me.CboProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(336, 24)
        Me.CboProveedor.TabIndex = 1
        '
        'CboSede
        '
        Me.CboSede.FormattingEnabled = True
        Me.CboSede.Location = New System.Drawing.Point(367, 29)
        Me.CboSede.Margin = New System.Windows.Forms.Padding(4)
        Me.CboSede.Name = "CboSede"
        Me.CboSede.Size = New System.Drawing.Size(211, 24)
        Me.CboSede.TabIndex = 0
        '
        'PnlOcs
        '
        Me.PnlOcs.Controls.Add(Me.DgvFac)
        Me.PnlOcs.Enabled = False
        Me.PnlOcs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlOcs.Location = New System.Drawing.Point(0, 92)
        Me.PnlOcs.Name = "PnlOcs"
        Me.PnlOcs.Size = New System.Drawing.Size(597, 422)
        Me.PnlOcs.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnExportar)
        Me.Panel3.Controls.Add(Me.BtnLetCancelada)
        Me.Panel3.Controls.Add(Me.BtnLetVencida)
        Me.Panel3.Controls.Add(Me.BtnLetGenerada)
        Me.Panel3.Controls.Add(Me.BtnLetPropuesta)
        Me.Panel3.Controls.Add(Me.DgvLetras)
        Me.Panel3.Controls.Add(Me.PnlGenera)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(596, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(572, 514)
        Me.Panel3.TabIndex = 3
        '
        'BtnExportar
        '
        Me.BtnExportar.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.BtnExportar.Location = New System.Drawing.Point(481, 484)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(90, 28)
        Me.BtnExportar.TabIndex = 19
        Me.BtnExportar.Text = "Exportar"
        Me.BtnExportar.UseVisualStyleBackColor = False
        '
        'BtnLetCancelada
        '
        Me.BtnLetCancelada.Location = New System.Drawing.Point(361, 484)
        Me.BtnLetCancelada.Name = "BtnLetCancelada"
        Me.BtnLetCancelada.Size = New System.Drawing.Size(120, 28)
        Me.BtnLetCancelada.TabIndex = 18
        Me.BtnLetCancelada.Text = "Letras Pagadas"
        Me.BtnLetCancelada.UseVisualStyleBackColor = True
        '
        'BtnLetVencida
        '
        Me.BtnLetVencida.Location = New System.Drawing.Point(241, 484)
        Me.BtnLetVencida.Name = "BtnLetVencida"
        Me.BtnLetVencida.Size = New System.Drawing.Size(120, 28)
        Me.BtnLetVencida.TabIndex = 17
        Me.BtnLetVencida.Text = "Letras Vencidas"
        Me.BtnLetVencida.UseVisualStyleBackColor = True
        '
        'BtnLetGenerada
        '
        Me.BtnLetGenerada.Location = New System.Drawing.Point(121, 484)
        Me.BtnLetGenerada.Name = "BtnLetGenerada"
        Me.BtnLetGenerada.Size = New System.Drawing.Size(120, 28)
        Me.BtnLetGenerada.TabIndex = 16
        Me.BtnLetGenerada.Text = "Letras Generadas"
        Me.BtnLetGenerada.UseVisualStyleBackColor = True
        '
        'BtnLetPropuesta
        '
        Me.BtnLetPropuesta.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnLetPropuesta.Location = New System.Drawing.Point(1, 484)
        Me.BtnLetPropuesta.Name = "BtnLetPropuesta"
        Me.BtnLetPropuesta.Size = New System.Drawing.Size(120, 28)
        Me.BtnLetPropuesta.TabIndex = 15
        Me.BtnLetPropuesta.Text = "Letras  Propuesta"
        Me.BtnLetPropuesta.UseVisualStyleBackColor = False
        '
        'DgvLetras
        '
        Me.DgvLetras.AllowUserToAddRows = False
        Me.DgvLetras.AllowUserToDeleteRows = False
        Me.DgvLetras.AllowUserToOrderColumns = True
        Me.DgvLetras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvLetras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Proveedor, Me.Importe, Me.Moneda, Me.Vencimiento, Me.NSede})
        Me.DgvLetras.Location = New System.Drawing.Point(1, 91)
        Me.DgvLetras.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvLetras.Name = "DgvLetras"
        Me.DgvLetras.ReadOnly = True
        Me.DgvLetras.RowHeadersVisible = False
        Me.DgvLetras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvLetras.Size = New System.Drawing.Size(570, 392)
        Me.DgvLetras.TabIndex = 4
        '
        'ID
        '
        Me.ID.DataPropertyName = "Id"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 40
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Width = 210
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 75
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.HeaderText = "Moneda"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        Me.Moneda.Width = 70
        '
        'Vencimiento
        '
        Me.Vencimiento.DataPropertyName = "Vencimiento"
        Me.Vencimiento.HeaderText = "Vencimiento"
        Me.Vencimiento.Name = "Vencimiento"
        Me.Vencimiento.ReadOnly = True
        Me.Vencimiento.Width = 90
        '
        'NSede
        '
        Me.NSede.DataPropertyName = "Sede"
        Me.NSede.HeaderText = "Sede"
        Me.NSede.Name = "NSede"
        Me.NSede.ReadOnly = True
        Me.NSede.Width = 80
        '
        'PnlGenera
        '
        Me.PnlGenera.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlGenera.Controls.Add(Me.LblIDLet)
        Me.PnlGenera.Controls.Add(Me.CboMoneda)
        Me.PnlGenera.Controls.Add(Me.Label6)
        Me.PnlGenera.Controls.Add(Me.Label5)
        Me.PnlGenera.Controls.Add(Me.LblMonto)
        Me.PnlGenera.Controls.Add(Me.LblProveedor)
        Me.PnlGenera.Controls.Add(Me.BtnGenLetra)
        Me.PnlGenera.Controls.Add(Me.DtpVence)
        Me.PnlGenera.Controls.Add(Me.Label4)
        Me.PnlGenera.Controls.Add(Me.Label3)
        Me.PnlGenera.Enabled = False
        Me.PnlGenera.Location = New System.Drawing.Point(0, 0)
        Me.PnlGenera.Name = "PnlGenera"
        Me.PnlGenera.Size = New System.Drawing.Size(572, 92)
        Me.PnlGenera.TabIndex = 0
        '
        'LblIDLet
        '
        Me.LblIDLet.AutoSize = True
        Me.LblIDLet.Location = New System.Drawing.Point(7, 8)
        Me.LblIDLet.Name = "LblIDLet"
        Me.LblIDLet.Size = New System.Drawing.Size(0, 15)
        Me.LblIDLet.TabIndex = 15
        '
        'CboMoneda
        '
        Me.CboMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMoneda.FormattingEnabled = True
        Me.CboMoneda.Location = New System.Drawing.Point(70, 60)
        Me.CboMoneda.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.Size = New System.Drawing.Size(114, 21)
        Me.CboMoneda.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(257, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Fecha Programada"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Moneda :"
        '
        'LblMonto
        '
        Me.LblMonto.AutoSize = True
        Me.LblMonto.Location = New System.Drawing.Point(70, 38)
        Me.LblMonto.Name = "LblMonto"
        Me.LblMonto.Size = New System.Drawing.Size(14, 15)
        Me.LblMonto.TabIndex = 7
        Me.LblMonto.Text = "0"
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Location = New System.Drawing.Point(70, 13)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(91, 15)
        Me.LblProveedor.TabIndex = 6
        Me.LblProveedor.Text = "PROVEDORES"
        '
        'BtnGenLetra
        '
        Me.BtnGenLetra.Enabled = False
        Me.BtnGenLetra.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenLetra.Location = New System.Drawing.Point(421, 29)
        Me.BtnGenLetra.Name = "BtnGenLetra"
        Me.BtnGenLetra.Size = New System.Drawing.Size(124, 34)
        Me.BtnGenLetra.TabIndex = 5
        Me.BtnGenLetra.Text = "Generar"
        Me.BtnGenLetra.UseVisualStyleBackColor = True
        '
        'DtpVence
        '
        Me.DtpVence.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpVence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpVence.Location = New System.Drawing.Point(264, 57)
        Me.DtpVence.Name = "DtpVence"
        Me.DtpVence.Size = New System.Drawing.Size(129, 26)
        Me.DtpVence.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Monto :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Proveedor :"
        '
        'FrmFacLetras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1171, 516)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlOcs)
        Me.Controls.Add(Me.PnlEncLetras)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmFacLetras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Factura a Letras"
        CType(Me.DgvFac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEncLetras.ResumeLayout(False)
        Me.PnlEncLetras.PerformLayout()
        Me.PnlOcs.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGenera.ResumeLayout(False)
        Me.PnlGenera.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DgvFac As DataGridView
    Friend WithEvents PnlEncLetras As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CboProveedor As ComboBox
    Friend WithEvents CboSede As ComboBox
    Friend WithEvents BtnMostrar As Button
    Friend WithEvents PnlOcs As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DgvLetras As DataGridView
    Friend WithEvents PnlGenera As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblMonto As Label
    Friend WithEvents LblProveedor As Label
    Friend WithEvents BtnGenLetra As Button
    Friend WithEvents DtpVence As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ChkTodos As CheckBox
    Friend WithEvents DtpDesde As DateTimePicker
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents BtnCancelar As Button
    Friend WithEvents CboMoneda As ComboBox
    Friend WithEvents LblIDLet As Label
    Friend WithEvents Check As DataGridViewCheckBoxColumn
    Friend WithEvents NroPedido As DataGridViewTextBoxColumn
    Friend WithEvents NroOrden As DataGridViewTextBoxColumn
    Friend WithEvents FechaAutoriza As DataGridViewTextBoxColumn
    Friend WithEvents Factura As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents TipoMoneda As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewTextBoxColumn
    Friend WithEvents Oc_id As DataGridViewTextBoxColumn
    Friend WithEvents BtnLetCancelada As Button
    Friend WithEvents BtnLetVencida As Button
    Friend WithEvents BtnLetGenerada As Button
    Friend WithEvents BtnLetPropuesta As Button
    Friend WithEvents BtnExportar As Button
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents Moneda As DataGridViewTextBoxColumn
    Friend WithEvents Vencimiento As DataGridViewTextBoxColumn
    Friend WithEvents NSede As DataGridViewTextBoxColumn
End Class
