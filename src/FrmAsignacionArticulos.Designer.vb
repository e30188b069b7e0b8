<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAsignacionArticulos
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
        Me.DgvArticulos = New System.Windows.Forms.DataGridView()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Umedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.invid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblinvid = New System.Windows.Forms.Label()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtstock = New System.Windows.Forms.TextBox()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txtart_id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcosto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GrupoDet = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CboSolicitante = New System.Windows.Forms.ComboBox()
        Me.LblTipoInvId = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboMovimiento = New System.Windows.Forms.ComboBox()
        Me.TxtNroDoc = New System.Windows.Forms.TextBox()
        Me.Cboalmacen = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CboCCostos = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbtitulo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboArea = New System.Windows.Forms.ComboBox()
        Me.DtpFecDespacho = New System.Windows.Forms.DateTimePicker()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.BntNuevo = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoDet.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Articulo, Me.Cantidad, Me.Umedida, Me.Marca, Me.Precio, Me.invid})
        Me.DgvArticulos.Location = New System.Drawing.Point(6, 58)
        Me.DgvArticulos.MultiSelect = False
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvArticulos.Size = New System.Drawing.Size(674, 234)
        Me.DgvArticulos.TabIndex = 61
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 200
        '
        'Cantidad
        '
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Width = 55
        '
        'Umedida
        '
        Me.Umedida.DataPropertyName = "Umedida"
        Me.Umedida.HeaderText = "Medida"
        Me.Umedida.Name = "Umedida"
        Me.Umedida.ReadOnly = True
        Me.Umedida.Width = 110
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        Me.Marca.Width = 110
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Width = 55
        '
        'invid
        '
        Me.invid.DataPropertyName = "inv_id"
        Me.invid.HeaderText = "id"
        Me.invid.MinimumWidth = 2
        Me.invid.Name = "invid"
        Me.invid.ReadOnly = True
        Me.invid.Width = 2
        '
        'lblinvid
        '
        Me.lblinvid.AutoSize = True
        Me.lblinvid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinvid.Location = New System.Drawing.Point(232, 191)
        Me.lblinvid.Name = "lblinvid"
        Me.lblinvid.Size = New System.Drawing.Size(0, 13)
        Me.lblinvid.TabIndex = 62
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(612, 25)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(61, 28)
        Me.BtnAdd.TabIndex = 10
        Me.BtnAdd.Text = "<<"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'TxtArticulo
        '
        Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(82, 26)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(350, 26)
        Me.TxtArticulo.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(437, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Stock"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(492, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Cantidad"
        '
        'txtstock
        '
        Me.txtstock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstock.Location = New System.Drawing.Point(437, 26)
        Me.txtstock.Name = "txtstock"
        Me.txtstock.Size = New System.Drawing.Size(50, 26)
        Me.txtstock.TabIndex = 0
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.Location = New System.Drawing.Point(492, 26)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(50, 26)
        Me.TxtCantidad.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Codigo"
        '
        'Txtart_id
        '
        Me.Txtart_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtart_id.Location = New System.Drawing.Point(7, 26)
        Me.Txtart_id.Name = "Txtart_id"
        Me.Txtart_id.Size = New System.Drawing.Size(70, 26)
        Me.Txtart_id.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(82, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Articulos / Servicios"
        '
        'txtcosto
        '
        Me.txtcosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcosto.Location = New System.Drawing.Point(547, 26)
        Me.txtcosto.Name = "txtcosto"
        Me.txtcosto.Size = New System.Drawing.Size(60, 26)
        Me.txtcosto.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(547, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Costo"
        '
        'GrupoDet
        '
        Me.GrupoDet.Controls.Add(Me.DgvArticulos)
        Me.GrupoDet.Controls.Add(Me.BtnAdd)
        Me.GrupoDet.Controls.Add(Me.TxtArticulo)
        Me.GrupoDet.Controls.Add(Me.Label11)
        Me.GrupoDet.Controls.Add(Me.Label2)
        Me.GrupoDet.Controls.Add(Me.txtstock)
        Me.GrupoDet.Controls.Add(Me.TxtCantidad)
        Me.GrupoDet.Controls.Add(Me.Label3)
        Me.GrupoDet.Controls.Add(Me.Txtart_id)
        Me.GrupoDet.Controls.Add(Me.Label4)
        Me.GrupoDet.Controls.Add(Me.txtcosto)
        Me.GrupoDet.Controls.Add(Me.Label12)
        Me.GrupoDet.Enabled = False
        Me.GrupoDet.Location = New System.Drawing.Point(4, 174)
        Me.GrupoDet.Name = "GrupoDet"
        Me.GrupoDet.Size = New System.Drawing.Size(686, 298)
        Me.GrupoDet.TabIndex = 62
        Me.GrupoDet.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CboSolicitante)
        Me.GroupBox1.Controls.Add(Me.LblTipoInvId)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.CboMovimiento)
        Me.GroupBox1.Controls.Add(Me.lblinvid)
        Me.GroupBox1.Controls.Add(Me.TxtNroDoc)
        Me.GroupBox1.Controls.Add(Me.Cboalmacen)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblid)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CboCCostos)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbtitulo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CboArea)
        Me.GroupBox1.Controls.Add(Me.DtpFecDespacho)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(4, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 176)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        '
        'CboSolicitante
        '
        Me.CboSolicitante.FormattingEnabled = True
        Me.CboSolicitante.Location = New System.Drawing.Point(91, 149)
        Me.CboSolicitante.Name = "CboSolicitante"
        Me.CboSolicitante.Size = New System.Drawing.Size(486, 21)
        Me.CboSolicitante.TabIndex = 7
        '
        'LblTipoInvId
        '
        Me.LblTipoInvId.AutoSize = True
        Me.LblTipoInvId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoInvId.Location = New System.Drawing.Point(411, 41)
        Me.LblTipoInvId.Name = "LblTipoInvId"
        Me.LblTipoInvId.Size = New System.Drawing.Size(66, 13)
        Me.LblTipoInvId.TabIndex = 62
        Me.LblTipoInvId.Text = "LblTipoInvId"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(287, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "Tipo de Mov :"
        '
        'CboMovimiento
        '
        Me.CboMovimiento.FormattingEnabled = True
        Me.CboMovimiento.Location = New System.Drawing.Point(366, 57)
        Me.CboMovimiento.Name = "CboMovimiento"
        Me.CboMovimiento.Size = New System.Drawing.Size(211, 21)
        Me.CboMovimiento.TabIndex = 2
        '
        'TxtNroDoc
        '
        Me.TxtNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNroDoc.Location = New System.Drawing.Point(366, 117)
        Me.TxtNroDoc.Name = "TxtNroDoc"
        Me.TxtNroDoc.Size = New System.Drawing.Size(211, 22)
        Me.TxtNroDoc.TabIndex = 6
        '
        'Cboalmacen
        '
        Me.Cboalmacen.FormattingEnabled = True
        Me.Cboalmacen.Location = New System.Drawing.Point(91, 87)
        Me.Cboalmacen.Name = "Cboalmacen"
        Me.Cboalmacen.Size = New System.Drawing.Size(181, 21)
        Me.Cboalmacen.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(287, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Nro de doc :"
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblid.Location = New System.Drawing.Point(514, 12)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(63, 15)
        Me.lblid.TabIndex = 3
        Me.lblid.Text = "0000000"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(38, 122)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "CCostos :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(439, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Registro :"
        '
        'CboCCostos
        '
        Me.CboCCostos.FormattingEnabled = True
        Me.CboCCostos.Location = New System.Drawing.Point(91, 118)
        Me.CboCCostos.Name = "CboCCostos"
        Me.CboCCostos.Size = New System.Drawing.Size(181, 21)
        Me.CboCCostos.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 153)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "Solicitante :"
        '
        'lbtitulo
        '
        Me.lbtitulo.AutoSize = True
        Me.lbtitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtitulo.ForeColor = System.Drawing.Color.Red
        Me.lbtitulo.Location = New System.Drawing.Point(15, 16)
        Me.lbtitulo.Name = "lbtitulo"
        Me.lbtitulo.Size = New System.Drawing.Size(390, 29)
        Me.lbtitulo.TabIndex = 0
        Me.lbtitulo.Text = "ASIGNACION DE EXISTENCIAS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Almacen Salida :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(278, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Area Recepora:"
        Me.Label5.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(50, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Fecha:"
        '
        'CboArea
        '
        Me.CboArea.FormattingEnabled = True
        Me.CboArea.Location = New System.Drawing.Point(366, 87)
        Me.CboArea.Name = "CboArea"
        Me.CboArea.Size = New System.Drawing.Size(211, 21)
        Me.CboArea.TabIndex = 4
        Me.CboArea.Visible = False
        '
        'DtpFecDespacho
        '
        Me.DtpFecDespacho.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtpFecDespacho.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFecDespacho.Location = New System.Drawing.Point(91, 57)
        Me.DtpFecDespacho.Name = "DtpFecDespacho"
        Me.DtpFecDespacho.Size = New System.Drawing.Size(181, 20)
        Me.DtpFecDespacho.TabIndex = 1
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(610, 46)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(80, 40)
        Me.BtnGuardar.TabIndex = 34
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(610, 132)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(80, 40)
        Me.BtnCerrar.TabIndex = 60
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Location = New System.Drawing.Point(610, 89)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(80, 40)
        Me.BtnModifica.TabIndex = 58
        Me.BtnModifica.Text = "Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'BntNuevo
        '
        Me.BntNuevo.Location = New System.Drawing.Point(610, 3)
        Me.BntNuevo.Name = "BntNuevo"
        Me.BntNuevo.Size = New System.Drawing.Size(80, 40)
        Me.BntNuevo.TabIndex = 57
        Me.BntNuevo.Text = "Nuevo"
        Me.BntNuevo.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(151, 268)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(224, 29)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "SIN REGISTROS...."
        '
        'FrmAsignacionArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 476)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrupoDet)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.BntNuevo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BtnGuardar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAsignacionArticulos"
        Me.Text = "Asignacion de Existencias"
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoDet.ResumeLayout(False)
        Me.GrupoDet.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
    Friend WithEvents Umedida As DataGridViewTextBoxColumn
    Friend WithEvents Marca As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents invid As DataGridViewTextBoxColumn
    Friend WithEvents lblinvid As Label
    Friend WithEvents BtnAdd As Button
    Friend WithEvents TxtArticulo As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtstock As TextBox
    Friend WithEvents TxtCantidad As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Txtart_id As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtcosto As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents GrupoDet As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Cboalmacen As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CboCCostos As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtNroDoc As TextBox
    Friend WithEvents lblid As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lbtitulo As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents CboArea As ComboBox
    Friend WithEvents DtpFecDespacho As DateTimePicker
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnModifica As Button
    Friend WithEvents BntNuevo As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents CboMovimiento As ComboBox
    Friend WithEvents LblTipoInvId As Label
    Friend WithEvents CboSolicitante As ComboBox
End Class
