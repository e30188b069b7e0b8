<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCompras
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.cboproveedor = New System.Windows.Forms.ComboBox()
        Me.chktodos = New System.Windows.Forms.CheckBox()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.btnconsultar = New System.Windows.Forms.Button()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvDatos = New System.Windows.Forms.DataGridView()
        Me.comi_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ruc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numdoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NLocal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grupodetalle = New System.Windows.Forms.GroupBox()
        Me.RdBVerSoles = New System.Windows.Forms.RadioButton()
        Me.LblOcIdInv = New System.Windows.Forms.Label()
        Me.LblArtIdInv = New System.Windows.Forms.Label()
        Me.TxtNroDoc = New System.Windows.Forms.TextBox()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.LblMoneda = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtTc = New System.Windows.Forms.TextBox()
        Me.LblTcInv = New System.Windows.Forms.Label()
        Me.TxtProveedor = New System.Windows.Forms.TextBox()
        Me.LblInvId = New System.Windows.Forms.Label()
        Me.BtnActualiza2 = New System.Windows.Forms.Button()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.TxtCant = New System.Windows.Forms.TextBox()
        Me.BtnEliminar2 = New System.Windows.Forms.Button()
        Me.BtnAgregar2 = New System.Windows.Forms.Button()
        Me.CmdEditar2 = New System.Windows.Forms.Button()
        Me.btncerrar2 = New System.Windows.Forms.Button()
        Me.dgvdetalle = New System.Windows.Forms.DataGridView()
        Me.invid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.insumo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Art_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblNroDoc = New System.Windows.Forms.TextBox()
        Me.LblMonto = New System.Windows.Forms.TextBox()
        Me.LblTc = New System.Windows.Forms.TextBox()
        Me.BtnEditar1 = New System.Windows.Forms.Button()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.LblRuc = New System.Windows.Forms.TextBox()
        Me.LblOcId = New System.Windows.Forms.Label()
        Me.CboProveedor1 = New System.Windows.Forms.ComboBox()
        Me.DtpFecha1 = New System.Windows.Forms.DateTimePicker()
        Me.CboTipoMoneda = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupodetalle.SuspendLayout()
        CType(Me.dgvdetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btncerrar)
        Me.GroupBox1.Controls.Add(Me.cboproveedor)
        Me.GroupBox1.Controls.Add(Me.chktodos)
        Me.GroupBox1.Controls.Add(Me.btnexportar)
        Me.GroupBox1.Controls.Add(Me.btnconsultar)
        Me.GroupBox1.Controls.Add(Me.dtfecha2)
        Me.GroupBox1.Controls.Add(Me.dtfecha1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, -4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1117, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(1019, 20)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(88, 26)
        Me.btncerrar.TabIndex = 8
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'cboproveedor
        '
        Me.cboproveedor.FormattingEnabled = True
        Me.cboproveedor.Location = New System.Drawing.Point(248, 31)
        Me.cboproveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.cboproveedor.Name = "cboproveedor"
        Me.cboproveedor.Size = New System.Drawing.Size(399, 23)
        Me.cboproveedor.TabIndex = 7
        '
        'chktodos
        '
        Me.chktodos.AutoSize = True
        Me.chktodos.Location = New System.Drawing.Point(248, 13)
        Me.chktodos.Margin = New System.Windows.Forms.Padding(4)
        Me.chktodos.Name = "chktodos"
        Me.chktodos.Size = New System.Drawing.Size(143, 19)
        Me.chktodos.TabIndex = 6
        Me.chktodos.Text = "Todos los provedores"
        Me.chktodos.UseVisualStyleBackColor = True
        '
        'btnexportar
        '
        Me.btnexportar.Location = New System.Drawing.Point(765, 29)
        Me.btnexportar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(88, 26)
        Me.btnexportar.TabIndex = 5
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = True
        '
        'btnconsultar
        '
        Me.btnconsultar.Location = New System.Drawing.Point(662, 29)
        Me.btnconsultar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnconsultar.Name = "btnconsultar"
        Me.btnconsultar.Size = New System.Drawing.Size(88, 26)
        Me.btnconsultar.TabIndex = 4
        Me.btnconsultar.Text = "Consultar"
        Me.btnconsultar.UseVisualStyleBackColor = True
        '
        'dtfecha2
        '
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(134, 32)
        Me.dtfecha2.Margin = New System.Windows.Forms.Padding(4)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(99, 21)
        Me.dtfecha2.TabIndex = 3
        '
        'dtfecha1
        '
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(11, 32)
        Me.dtfecha1.Margin = New System.Windows.Forms.Padding(4)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(108, 21)
        Me.dtfecha1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(134, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fecha Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha Inicial"
        '
        'dgvDatos
        '
        Me.dgvDatos.AllowUserToAddRows = False
        Me.dgvDatos.AllowUserToDeleteRows = False
        Me.dgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.comi_id, Me.Fecha, Me.Ruc, Me.Proveedor, Me.Numdoc, Me.Moneda, Me.Monto, Me.Tc, Me.NroPedido, Me.NLocal})
        Me.dgvDatos.Location = New System.Drawing.Point(4, 82)
        Me.dgvDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.ReadOnly = True
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(1113, 493)
        Me.dgvDatos.TabIndex = 1
        '
        'comi_id
        '
        Me.comi_id.DataPropertyName = "Oc_id"
        Me.comi_id.HeaderText = "Nº Comp"
        Me.comi_id.Name = "comi_id"
        Me.comi_id.ReadOnly = True
        Me.comi_id.Width = 80
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "FechaCompra"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Fecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Fecha.Width = 80
        '
        'Ruc
        '
        Me.Ruc.DataPropertyName = "Ruc"
        Me.Ruc.HeaderText = "Ruc"
        Me.Ruc.Name = "Ruc"
        Me.Ruc.ReadOnly = True
        Me.Ruc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Ruc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ruc.Width = 120
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Proveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Proveedor.Width = 250
        '
        'Numdoc
        '
        Me.Numdoc.DataPropertyName = "nrodocumento"
        Me.Numdoc.HeaderText = "NumDoc"
        Me.Numdoc.Name = "Numdoc"
        Me.Numdoc.ReadOnly = True
        Me.Numdoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Numdoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Numdoc.Width = 80
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "moneda"
        Me.Moneda.HeaderText = "Moneda"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Importe"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Monto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Monto.Width = 80
        '
        'Tc
        '
        Me.Tc.DataPropertyName = "tc"
        Me.Tc.HeaderText = "TC"
        Me.Tc.Name = "Tc"
        Me.Tc.ReadOnly = True
        Me.Tc.Width = 60
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "Nropedido"
        Me.NroPedido.HeaderText = "NroPedido"
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        '
        'NLocal
        '
        Me.NLocal.DataPropertyName = "nlocal"
        Me.NLocal.HeaderText = "NomLocal"
        Me.NLocal.Name = "NLocal"
        Me.NLocal.ReadOnly = True
        '
        'grupodetalle
        '
        Me.grupodetalle.Controls.Add(Me.RdBVerSoles)
        Me.grupodetalle.Controls.Add(Me.LblOcIdInv)
        Me.grupodetalle.Controls.Add(Me.LblArtIdInv)
        Me.grupodetalle.Controls.Add(Me.TxtNroDoc)
        Me.grupodetalle.Controls.Add(Me.TxtTotal)
        Me.grupodetalle.Controls.Add(Me.LblMoneda)
        Me.grupodetalle.Controls.Add(Me.Label6)
        Me.grupodetalle.Controls.Add(Me.Label5)
        Me.grupodetalle.Controls.Add(Me.TxtTc)
        Me.grupodetalle.Controls.Add(Me.LblTcInv)
        Me.grupodetalle.Controls.Add(Me.TxtProveedor)
        Me.grupodetalle.Controls.Add(Me.LblInvId)
        Me.grupodetalle.Controls.Add(Me.BtnActualiza2)
        Me.grupodetalle.Controls.Add(Me.TxtPrecio)
        Me.grupodetalle.Controls.Add(Me.TxtArticulo)
        Me.grupodetalle.Controls.Add(Me.TxtCant)
        Me.grupodetalle.Controls.Add(Me.BtnEliminar2)
        Me.grupodetalle.Controls.Add(Me.BtnAgregar2)
        Me.grupodetalle.Controls.Add(Me.CmdEditar2)
        Me.grupodetalle.Controls.Add(Me.btncerrar2)
        Me.grupodetalle.Controls.Add(Me.dgvdetalle)
        Me.grupodetalle.Location = New System.Drawing.Point(248, 145)
        Me.grupodetalle.Name = "grupodetalle"
        Me.grupodetalle.Size = New System.Drawing.Size(669, 375)
        Me.grupodetalle.TabIndex = 2
        Me.grupodetalle.TabStop = False
        Me.grupodetalle.Text = "Detalle de registro"
        Me.grupodetalle.Visible = False
        '
        'RdBVerSoles
        '
        Me.RdBVerSoles.AutoSize = True
        Me.RdBVerSoles.Location = New System.Drawing.Point(484, 3)
        Me.RdBVerSoles.Name = "RdBVerSoles"
        Me.RdBVerSoles.Size = New System.Drawing.Size(94, 19)
        Me.RdBVerSoles.TabIndex = 29
        Me.RdBVerSoles.TabStop = True
        Me.RdBVerSoles.Text = "Ver en Soles"
        Me.RdBVerSoles.UseVisualStyleBackColor = True
        '
        'LblOcIdInv
        '
        Me.LblOcIdInv.AutoSize = True
        Me.LblOcIdInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOcIdInv.Location = New System.Drawing.Point(32, 32)
        Me.LblOcIdInv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOcIdInv.Name = "LblOcIdInv"
        Me.LblOcIdInv.Size = New System.Drawing.Size(21, 9)
        Me.LblOcIdInv.TabIndex = 28
        Me.LblOcIdInv.Text = "OcId"
        '
        'LblArtIdInv
        '
        Me.LblArtIdInv.AutoSize = True
        Me.LblArtIdInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArtIdInv.Location = New System.Drawing.Point(60, 32)
        Me.LblArtIdInv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblArtIdInv.Name = "LblArtIdInv"
        Me.LblArtIdInv.Size = New System.Drawing.Size(21, 9)
        Me.LblArtIdInv.TabIndex = 27
        Me.LblArtIdInv.Text = "InvId"
        '
        'TxtNroDoc
        '
        Me.TxtNroDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtNroDoc.Enabled = False
        Me.TxtNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroDoc.Location = New System.Drawing.Point(418, 351)
        Me.TxtNroDoc.Name = "TxtNroDoc"
        Me.TxtNroDoc.Size = New System.Drawing.Size(80, 20)
        Me.TxtNroDoc.TabIndex = 21
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtTotal.Enabled = False
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.Location = New System.Drawing.Point(551, 351)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.Size = New System.Drawing.Size(52, 20)
        Me.TxtTotal.TabIndex = 20
        '
        'LblMoneda
        '
        Me.LblMoneda.AutoSize = True
        Me.LblMoneda.Location = New System.Drawing.Point(534, 354)
        Me.LblMoneda.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMoneda.Name = "LblMoneda"
        Me.LblMoneda.Size = New System.Drawing.Size(18, 15)
        Me.LblMoneda.TabIndex = 26
        Me.LblMoneda.Text = "S/"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(367, 354)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "NroDoc:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(502, 353)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Total:"
        '
        'TxtTc
        '
        Me.TxtTc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtTc.Enabled = False
        Me.TxtTc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTc.Location = New System.Drawing.Point(625, 351)
        Me.TxtTc.Name = "TxtTc"
        Me.TxtTc.Size = New System.Drawing.Size(35, 20)
        Me.TxtTc.TabIndex = 22
        '
        'LblTcInv
        '
        Me.LblTcInv.AutoSize = True
        Me.LblTcInv.Location = New System.Drawing.Point(604, 354)
        Me.LblTcInv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTcInv.Name = "LblTcInv"
        Me.LblTcInv.Size = New System.Drawing.Size(25, 15)
        Me.LblTcInv.TabIndex = 23
        Me.LblTcInv.Text = "TC:"
        '
        'TxtProveedor
        '
        Me.TxtProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtProveedor.Enabled = False
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.Location = New System.Drawing.Point(6, 351)
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.Size = New System.Drawing.Size(359, 20)
        Me.TxtProveedor.TabIndex = 19
        '
        'LblInvId
        '
        Me.LblInvId.AutoSize = True
        Me.LblInvId.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvId.Location = New System.Drawing.Point(4, 32)
        Me.LblInvId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblInvId.Name = "LblInvId"
        Me.LblInvId.Size = New System.Drawing.Size(21, 9)
        Me.LblInvId.TabIndex = 17
        Me.LblInvId.Text = "InvId"
        '
        'BtnActualiza2
        '
        Me.BtnActualiza2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActualiza2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnActualiza2.Location = New System.Drawing.Point(556, 26)
        Me.BtnActualiza2.Name = "BtnActualiza2"
        Me.BtnActualiza2.Size = New System.Drawing.Size(30, 22)
        Me.BtnActualiza2.TabIndex = 8
        Me.BtnActualiza2.Text = "<<"
        Me.BtnActualiza2.UseVisualStyleBackColor = True
        '
        'TxtPrecio
        '
        Me.TxtPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrecio.Location = New System.Drawing.Point(500, 27)
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.Size = New System.Drawing.Size(55, 20)
        Me.TxtPrecio.TabIndex = 7
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(137, 27)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(361, 20)
        Me.TxtArticulo.TabIndex = 6
        '
        'TxtCant
        '
        Me.TxtCant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtCant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCant.Location = New System.Drawing.Point(84, 27)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(51, 20)
        Me.TxtCant.TabIndex = 5
        '
        'BtnEliminar2
        '
        Me.BtnEliminar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar2.ForeColor = System.Drawing.Color.Blue
        Me.BtnEliminar2.Location = New System.Drawing.Point(309, 3)
        Me.BtnEliminar2.Name = "BtnEliminar2"
        Me.BtnEliminar2.Size = New System.Drawing.Size(170, 22)
        Me.BtnEliminar2.TabIndex = 4
        Me.BtnEliminar2.Text = "Eliminar Item Seleccionado"
        Me.BtnEliminar2.UseVisualStyleBackColor = True
        '
        'BtnAgregar2
        '
        Me.BtnAgregar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar2.ForeColor = System.Drawing.Color.Blue
        Me.BtnAgregar2.Location = New System.Drawing.Point(137, 3)
        Me.BtnAgregar2.Name = "BtnAgregar2"
        Me.BtnAgregar2.Size = New System.Drawing.Size(170, 22)
        Me.BtnAgregar2.TabIndex = 3
        Me.BtnAgregar2.Text = "Agregar Nuevo Item"
        Me.BtnAgregar2.UseVisualStyleBackColor = True
        '
        'CmdEditar2
        '
        Me.CmdEditar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEditar2.ForeColor = System.Drawing.Color.Blue
        Me.CmdEditar2.Location = New System.Drawing.Point(586, 25)
        Me.CmdEditar2.Name = "CmdEditar2"
        Me.CmdEditar2.Size = New System.Drawing.Size(80, 22)
        Me.CmdEditar2.TabIndex = 2
        Me.CmdEditar2.Text = "Editar Item"
        Me.CmdEditar2.UseVisualStyleBackColor = True
        '
        'btncerrar2
        '
        Me.btncerrar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncerrar2.Location = New System.Drawing.Point(645, 1)
        Me.btncerrar2.Name = "btncerrar2"
        Me.btncerrar2.Size = New System.Drawing.Size(25, 22)
        Me.btncerrar2.TabIndex = 1
        Me.btncerrar2.Text = "X"
        Me.btncerrar2.UseVisualStyleBackColor = True
        '
        'dgvdetalle
        '
        Me.dgvdetalle.AllowUserToAddRows = False
        Me.dgvdetalle.AllowUserToDeleteRows = False
        Me.dgvdetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.invid, Me.Codigo, Me.Cant, Me.insumo, Me.Color, Me.Precio, Me.Importe, Me.DocId, Me.Art_Id})
        Me.dgvdetalle.Location = New System.Drawing.Point(3, 49)
        Me.dgvdetalle.Name = "dgvdetalle"
        Me.dgvdetalle.ReadOnly = True
        Me.dgvdetalle.RowHeadersVisible = False
        Me.dgvdetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdetalle.Size = New System.Drawing.Size(661, 299)
        Me.dgvdetalle.TabIndex = 0
        '
        'invid
        '
        Me.invid.DataPropertyName = "inv_id"
        Me.invid.HeaderText = "InvId"
        Me.invid.MinimumWidth = 2
        Me.invid.Name = "invid"
        Me.invid.ReadOnly = True
        Me.invid.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Width = 80
        '
        'Cant
        '
        Me.Cant.DataPropertyName = "cantidad"
        Me.Cant.HeaderText = "Cant"
        Me.Cant.Name = "Cant"
        Me.Cant.ReadOnly = True
        Me.Cant.Width = 50
        '
        'insumo
        '
        Me.insumo.DataPropertyName = "articulo"
        Me.insumo.HeaderText = "Nombre de Articulo"
        Me.insumo.Name = "insumo"
        Me.insumo.ReadOnly = True
        Me.insumo.Width = 280
        '
        'Color
        '
        Me.Color.DataPropertyName = "marca"
        Me.Color.HeaderText = "Marca"
        Me.Color.Name = "Color"
        Me.Color.ReadOnly = True
        Me.Color.Width = 80
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Width = 60
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 80
        '
        'DocId
        '
        Me.DocId.DataPropertyName = "DocId"
        Me.DocId.HeaderText = "DocId"
        Me.DocId.MinimumWidth = 2
        Me.DocId.Name = "DocId"
        Me.DocId.ReadOnly = True
        Me.DocId.Width = 2
        '
        'Art_Id
        '
        Me.Art_Id.DataPropertyName = "Art_Id"
        Me.Art_Id.HeaderText = "ArtId"
        Me.Art_Id.MinimumWidth = 2
        Me.Art_Id.Name = "Art_Id"
        Me.Art_Id.ReadOnly = True
        Me.Art_Id.Width = 2
        '
        'LblNroDoc
        '
        Me.LblNroDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroDoc.Location = New System.Drawing.Point(574, 61)
        Me.LblNroDoc.Name = "LblNroDoc"
        Me.LblNroDoc.Size = New System.Drawing.Size(83, 20)
        Me.LblNroDoc.TabIndex = 11
        '
        'LblMonto
        '
        Me.LblMonto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblMonto.Enabled = False
        Me.LblMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMonto.Location = New System.Drawing.Point(755, 61)
        Me.LblMonto.Name = "LblMonto"
        Me.LblMonto.Size = New System.Drawing.Size(80, 20)
        Me.LblMonto.TabIndex = 13
        '
        'LblTc
        '
        Me.LblTc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblTc.Enabled = False
        Me.LblTc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTc.Location = New System.Drawing.Point(835, 61)
        Me.LblTc.Name = "LblTc"
        Me.LblTc.Size = New System.Drawing.Size(60, 20)
        Me.LblTc.TabIndex = 14
        '
        'BtnEditar1
        '
        Me.BtnEditar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEditar1.Location = New System.Drawing.Point(931, 61)
        Me.BtnEditar1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEditar1.Name = "BtnEditar1"
        Me.BtnEditar1.Size = New System.Drawing.Size(125, 21)
        Me.BtnEditar1.TabIndex = 9
        Me.BtnEditar1.Text = "Editar Documento"
        Me.BtnEditar1.UseVisualStyleBackColor = True
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActualiza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnActualiza.Location = New System.Drawing.Point(898, 60)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(30, 22)
        Me.BtnActualiza.TabIndex = 9
        Me.BtnActualiza.Text = "<<"
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'LblRuc
        '
        Me.LblRuc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblRuc.Enabled = False
        Me.LblRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRuc.Location = New System.Drawing.Point(208, 61)
        Me.LblRuc.Name = "LblRuc"
        Me.LblRuc.Size = New System.Drawing.Size(118, 20)
        Me.LblRuc.TabIndex = 15
        '
        'LblOcId
        '
        Me.LblOcId.AutoSize = True
        Me.LblOcId.Location = New System.Drawing.Point(15, 64)
        Me.LblOcId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOcId.Name = "LblOcId"
        Me.LblOcId.Size = New System.Drawing.Size(32, 15)
        Me.LblOcId.TabIndex = 9
        Me.LblOcId.Text = "OcId"
        '
        'CboProveedor1
        '
        Me.CboProveedor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CboProveedor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProveedor1.FormattingEnabled = True
        Me.CboProveedor1.Location = New System.Drawing.Point(327, 60)
        Me.CboProveedor1.Name = "CboProveedor1"
        Me.CboProveedor1.Size = New System.Drawing.Size(246, 21)
        Me.CboProveedor1.TabIndex = 9
        '
        'DtpFecha1
        '
        Me.DtpFecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecha1.Location = New System.Drawing.Point(118, 60)
        Me.DtpFecha1.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecha1.Name = "DtpFecha1"
        Me.DtpFecha1.Size = New System.Drawing.Size(89, 21)
        Me.DtpFecha1.TabIndex = 11
        '
        'CboTipoMoneda
        '
        Me.CboTipoMoneda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CboTipoMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMoneda.FormattingEnabled = True
        Me.CboTipoMoneda.Items.AddRange(New Object() {"SOLES", "DOLAR"})
        Me.CboTipoMoneda.Location = New System.Drawing.Point(657, 60)
        Me.CboTipoMoneda.Name = "CboTipoMoneda"
        Me.CboTipoMoneda.Size = New System.Drawing.Size(98, 21)
        Me.CboTipoMoneda.TabIndex = 16
        '
        'frmCCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(1123, 583)
        Me.Controls.Add(Me.CboTipoMoneda)
        Me.Controls.Add(Me.DtpFecha1)
        Me.Controls.Add(Me.CboProveedor1)
        Me.Controls.Add(Me.LblOcId)
        Me.Controls.Add(Me.LblRuc)
        Me.Controls.Add(Me.BtnActualiza)
        Me.Controls.Add(Me.BtnEditar1)
        Me.Controls.Add(Me.LblTc)
        Me.Controls.Add(Me.LblMonto)
        Me.Controls.Add(Me.LblNroDoc)
        Me.Controls.Add(Me.grupodetalle)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmCCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONSULTA COMPRAS DE INSUMOS"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupodetalle.ResumeLayout(False)
        Me.grupodetalle.PerformLayout()
        CType(Me.dgvdetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents cboproveedor As System.Windows.Forms.ComboBox
    Friend WithEvents chktodos As System.Windows.Forms.CheckBox
    Friend WithEvents btnexportar As System.Windows.Forms.Button
    Friend WithEvents btnconsultar As System.Windows.Forms.Button
    Friend WithEvents dtfecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtfecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvDatos As System.Windows.Forms.DataGridView
    Friend WithEvents grupodetalle As System.Windows.Forms.GroupBox
    Friend WithEvents btncerrar2 As System.Windows.Forms.Button
    Friend WithEvents dgvdetalle As System.Windows.Forms.DataGridView
    Friend WithEvents comi_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ruc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Numdoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnActualiza2 As System.Windows.Forms.Button
    Friend WithEvents TxtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents TxtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents BtnEliminar2 As System.Windows.Forms.Button
    Friend WithEvents BtnAgregar2 As System.Windows.Forms.Button
    Friend WithEvents CmdEditar2 As System.Windows.Forms.Button
    Friend WithEvents LblNroDoc As System.Windows.Forms.TextBox
    Friend WithEvents LblMonto As System.Windows.Forms.TextBox
    Friend WithEvents LblTc As System.Windows.Forms.TextBox
    Friend WithEvents BtnEditar1 As System.Windows.Forms.Button
    Friend WithEvents BtnActualiza As System.Windows.Forms.Button
    Friend WithEvents LblRuc As System.Windows.Forms.TextBox
    Friend WithEvents LblOcId As System.Windows.Forms.Label
    Friend WithEvents CboProveedor1 As System.Windows.Forms.ComboBox
    Friend WithEvents DtpFecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboTipoMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents LblInvId As System.Windows.Forms.Label
    Friend WithEvents TxtNroDoc As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
    Friend WithEvents LblMoneda As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtTc As System.Windows.Forms.TextBox
    Friend WithEvents LblTcInv As System.Windows.Forms.Label
    Friend WithEvents TxtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents LblOcIdInv As System.Windows.Forms.Label
    Friend WithEvents LblArtIdInv As System.Windows.Forms.Label
    Friend WithEvents invid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents insumo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Art_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RdBVerSoles As System.Windows.Forms.RadioButton
End Class
