<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistraArticulos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnmodificar = New System.Windows.Forms.Button()
        Me.btnnuevo = New System.Windows.Forms.Button()
        Me.txtstockmin = New System.Windows.Forms.TextBox()
        Me.txtprecio = New System.Windows.Forms.TextBox()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stockmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Umedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Presentacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FecVcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KmVcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alias1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alias2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtdato = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnfamilia = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAlias2 = New System.Windows.Forms.TextBox()
        Me.txtAlias1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboSistema = New System.Windows.Forms.ComboBox()
        Me.txtkmvcto = New System.Windows.Forms.TextBox()
        Me.txtFecVcto = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnunidadmed = New System.Windows.Forms.Button()
        Me.btnpresentacion = New System.Windows.Forms.Button()
        Me.cboestado = New System.Windows.Forms.ComboBox()
        Me.cbounidadmed = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbopresentacion = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboclase = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btncolor = New System.Windows.Forms.Button()
        Me.btnmarca = New System.Windows.Forms.Button()
        Me.cbomarca = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtcod = New System.Windows.Forms.TextBox()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnEditaCodigo = New System.Windows.Forms.Button()
        Me.TxtUbicacion = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtstock = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.cbofamilia = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(293, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "REGISTRO DE NUEVOS ARTICULOS"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(910, 136)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(85, 29)
        Me.btncerrar.TabIndex = 35
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnmodificar
        '
        Me.btnmodificar.Location = New System.Drawing.Point(910, 101)
        Me.btnmodificar.Name = "btnmodificar"
        Me.btnmodificar.Size = New System.Drawing.Size(85, 29)
        Me.btnmodificar.TabIndex = 34
        Me.btnmodificar.Text = "Modificar"
        Me.btnmodificar.UseVisualStyleBackColor = True
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(910, 26)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(85, 29)
        Me.btnnuevo.TabIndex = 40
        Me.btnnuevo.Text = "&Nuevo"
        Me.btnnuevo.UseVisualStyleBackColor = True
        '
        'txtstockmin
        '
        Me.txtstockmin.Location = New System.Drawing.Point(75, 102)
        Me.txtstockmin.Name = "txtstockmin"
        Me.txtstockmin.Size = New System.Drawing.Size(60, 20)
        Me.txtstockmin.TabIndex = 5
        '
        'txtprecio
        '
        Me.txtprecio.Location = New System.Drawing.Point(75, 79)
        Me.txtprecio.Name = "txtprecio"
        Me.txtprecio.Size = New System.Drawing.Size(335, 20)
        Me.txtprecio.TabIndex = 4
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(75, 56)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(335, 20)
        Me.txtnombre.TabIndex = 3
        '
        'txtcodigo
        '
        Me.txtcodigo.Enabled = False
        Me.txtcodigo.Location = New System.Drawing.Point(75, 33)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(199, 20)
        Me.txtcodigo.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Stock min :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Precio :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Articulo :"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.art_id, Me.Codigo, Me.Articulo, Me.Familia, Me.Marca, Me.PrecioCompra, Me.Stockmin, Me.Stock, Me.Umedida, Me.Presentacion, Me.clase, Me.FecVcto, Me.KmVcto, Me.Estado, Me.Sistema, Me.Alias1, Me.Alias2})
        Me.DataGridView1.Location = New System.Drawing.Point(2, 254)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1003, 386)
        Me.DataGridView1.TabIndex = 36
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "Id"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.MinimumWidth = 2
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Width = 70
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Nombre de Insumo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 260
        '
        'Familia
        '
        Me.Familia.DataPropertyName = "Familia"
        Me.Familia.HeaderText = "Familia"
        Me.Familia.Name = "Familia"
        Me.Familia.ReadOnly = True
        Me.Familia.Width = 90
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        Me.Marca.Width = 80
        '
        'PrecioCompra
        '
        Me.PrecioCompra.DataPropertyName = "PrecioCompra"
        Me.PrecioCompra.HeaderText = "PrecioCom"
        Me.PrecioCompra.Name = "PrecioCompra"
        Me.PrecioCompra.ReadOnly = True
        Me.PrecioCompra.Width = 60
        '
        'Stockmin
        '
        Me.Stockmin.DataPropertyName = "stockmin"
        Me.Stockmin.HeaderText = "StockMin"
        Me.Stockmin.Name = "Stockmin"
        Me.Stockmin.ReadOnly = True
        Me.Stockmin.Width = 50
        '
        'Stock
        '
        Me.Stock.DataPropertyName = "Stock"
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 50
        '
        'Umedida
        '
        Me.Umedida.DataPropertyName = "UMedida"
        Me.Umedida.HeaderText = "UnidMed"
        Me.Umedida.Name = "Umedida"
        Me.Umedida.ReadOnly = True
        Me.Umedida.Width = 50
        '
        'Presentacion
        '
        Me.Presentacion.DataPropertyName = "Presentacion"
        Me.Presentacion.HeaderText = "Present."
        Me.Presentacion.Name = "Presentacion"
        Me.Presentacion.ReadOnly = True
        Me.Presentacion.Width = 70
        '
        'clase
        '
        Me.clase.DataPropertyName = "Clasecatego"
        Me.clase.HeaderText = "Clase"
        Me.clase.Name = "clase"
        Me.clase.ReadOnly = True
        Me.clase.Width = 70
        '
        'FecVcto
        '
        Me.FecVcto.DataPropertyName = "FecVcto"
        Me.FecVcto.HeaderText = "Fecvcto/d"
        Me.FecVcto.Name = "FecVcto"
        Me.FecVcto.ReadOnly = True
        Me.FecVcto.Width = 54
        '
        'KmVcto
        '
        Me.KmVcto.DataPropertyName = "kmvcto"
        Me.KmVcto.HeaderText = "KmVcto"
        Me.KmVcto.Name = "KmVcto"
        Me.KmVcto.ReadOnly = True
        Me.KmVcto.Width = 50
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 60
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'Sistema
        '
        Me.Sistema.DataPropertyName = "Sistema"
        Me.Sistema.HeaderText = "Sistema"
        Me.Sistema.Name = "Sistema"
        Me.Sistema.ReadOnly = True
        '
        'Alias1
        '
        Me.Alias1.DataPropertyName = "Alias1"
        Me.Alias1.HeaderText = "Alias01"
        Me.Alias1.Name = "Alias1"
        Me.Alias1.ReadOnly = True
        '
        'Alias2
        '
        Me.Alias2.DataPropertyName = "Alias2"
        Me.Alias2.HeaderText = "Alias02"
        Me.Alias2.Name = "Alias2"
        Me.Alias2.ReadOnly = True
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(167, 230)
        Me.txtdato.Margin = New System.Windows.Forms.Padding(2)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(255, 20)
        Me.txtdato.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 232)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 17)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Producto a Buscar :"
        '
        'btnfamilia
        '
        Me.btnfamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfamilia.Location = New System.Drawing.Point(410, 123)
        Me.btnfamilia.Name = "btnfamilia"
        Me.btnfamilia.Size = New System.Drawing.Size(28, 23)
        Me.btnfamilia.TabIndex = 29
        Me.btnfamilia.Text = "..."
        Me.btnfamilia.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.cboSistema)
        Me.GroupBox2.Controls.Add(Me.txtkmvcto)
        Me.GroupBox2.Controls.Add(Me.txtFecVcto)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.btnunidadmed)
        Me.GroupBox2.Controls.Add(Me.btnpresentacion)
        Me.GroupBox2.Controls.Add(Me.cboestado)
        Me.GroupBox2.Controls.Add(Me.cbounidadmed)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cbopresentacion)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(446, -1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 201)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtAlias2)
        Me.GroupBox3.Controls.Add(Me.txtAlias1)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox3.Location = New System.Drawing.Point(16, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(308, 65)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Alias de Articulo/Repuesto"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Alias 02 :"
        '
        'txtAlias2
        '
        Me.txtAlias2.Location = New System.Drawing.Point(69, 40)
        Me.txtAlias2.Name = "txtAlias2"
        Me.txtAlias2.Size = New System.Drawing.Size(237, 20)
        Me.txtAlias2.TabIndex = 13
        '
        'txtAlias1
        '
        Me.txtAlias1.Location = New System.Drawing.Point(69, 17)
        Me.txtAlias1.Name = "txtAlias1"
        Me.txtAlias1.Size = New System.Drawing.Size(237, 20)
        Me.txtAlias1.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Alias 01 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(31, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Sistema :"
        '
        'cboSistema
        '
        Me.cboSistema.FormattingEnabled = True
        Me.cboSistema.Location = New System.Drawing.Point(85, 37)
        Me.cboSistema.Name = "cboSistema"
        Me.cboSistema.Size = New System.Drawing.Size(239, 21)
        Me.cboSistema.TabIndex = 10
        '
        'txtkmvcto
        '
        Me.txtkmvcto.Location = New System.Drawing.Point(238, 151)
        Me.txtkmvcto.Name = "txtkmvcto"
        Me.txtkmvcto.Size = New System.Drawing.Size(86, 20)
        Me.txtkmvcto.TabIndex = 15
        '
        'txtFecVcto
        '
        Me.txtFecVcto.Location = New System.Drawing.Point(85, 149)
        Me.txtFecVcto.Name = "txtFecVcto"
        Me.txtFecVcto.Size = New System.Drawing.Size(97, 20)
        Me.txtFecVcto.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(188, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "KmVcto :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 153)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Fecha Vcto :"
        '
        'btnunidadmed
        '
        Me.btnunidadmed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnunidadmed.Location = New System.Drawing.Point(330, 61)
        Me.btnunidadmed.Name = "btnunidadmed"
        Me.btnunidadmed.Size = New System.Drawing.Size(30, 22)
        Me.btnunidadmed.TabIndex = 27
        Me.btnunidadmed.Text = "..."
        Me.btnunidadmed.UseVisualStyleBackColor = True
        '
        'btnpresentacion
        '
        Me.btnpresentacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpresentacion.Location = New System.Drawing.Point(330, 11)
        Me.btnpresentacion.Name = "btnpresentacion"
        Me.btnpresentacion.Size = New System.Drawing.Size(30, 23)
        Me.btnpresentacion.TabIndex = 26
        Me.btnpresentacion.Text = "..."
        Me.btnpresentacion.UseVisualStyleBackColor = True
        '
        'cboestado
        '
        Me.cboestado.FormattingEnabled = True
        Me.cboestado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboestado.Location = New System.Drawing.Point(85, 174)
        Me.cboestado.Name = "cboestado"
        Me.cboestado.Size = New System.Drawing.Size(239, 21)
        Me.cboestado.TabIndex = 16
        '
        'cbounidadmed
        '
        Me.cbounidadmed.FormattingEnabled = True
        Me.cbounidadmed.Location = New System.Drawing.Point(85, 60)
        Me.cbounidadmed.Name = "cbounidadmed"
        Me.cbounidadmed.Size = New System.Drawing.Size(239, 21)
        Me.cbounidadmed.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Estado :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "U. Medida :"
        '
        'cbopresentacion
        '
        Me.cbopresentacion.FormattingEnabled = True
        Me.cbopresentacion.Location = New System.Drawing.Point(85, 14)
        Me.cbopresentacion.Name = "cbopresentacion"
        Me.cbopresentacion.Size = New System.Drawing.Size(239, 21)
        Me.cbopresentacion.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Presentacion :"
        '
        'cboclase
        '
        Me.cboclase.FormattingEnabled = True
        Me.cboclase.Location = New System.Drawing.Point(76, 173)
        Me.cboclase.Name = "cboclase"
        Me.cboclase.Size = New System.Drawing.Size(335, 21)
        Me.cboclase.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 177)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Clase/Catego:"
        '
        'btncolor
        '
        Me.btncolor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncolor.Location = New System.Drawing.Point(410, 174)
        Me.btncolor.Name = "btncolor"
        Me.btncolor.Size = New System.Drawing.Size(28, 21)
        Me.btncolor.TabIndex = 28
        Me.btncolor.Text = "..."
        Me.btncolor.UseVisualStyleBackColor = True
        '
        'btnmarca
        '
        Me.btnmarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmarca.Location = New System.Drawing.Point(410, 145)
        Me.btnmarca.Name = "btnmarca"
        Me.btnmarca.Size = New System.Drawing.Size(28, 23)
        Me.btnmarca.TabIndex = 25
        Me.btnmarca.Text = "..."
        Me.btnmarca.UseVisualStyleBackColor = True
        '
        'cbomarca
        '
        Me.cbomarca.FormattingEnabled = True
        Me.cbomarca.Location = New System.Drawing.Point(75, 149)
        Me.cbomarca.Name = "cbomarca"
        Me.cbomarca.Size = New System.Drawing.Size(335, 21)
        Me.cbomarca.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 153)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Marca :"
        '
        'txtcod
        '
        Me.txtcod.Location = New System.Drawing.Point(598, 230)
        Me.txtcod.Name = "txtcod"
        Me.txtcod.Size = New System.Drawing.Size(151, 20)
        Me.txtcod.TabIndex = 42
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(910, 61)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(85, 29)
        Me.btnguardar.TabIndex = 17
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Codigo :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnEditaCodigo)
        Me.GroupBox1.Controls.Add(Me.TxtUbicacion)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtstock)
        Me.GroupBox1.Controls.Add(Me.btnfamilia)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtstockmin)
        Me.GroupBox1.Controls.Add(Me.btncolor)
        Me.GroupBox1.Controls.Add(Me.cboclase)
        Me.GroupBox1.Controls.Add(Me.txtprecio)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtnombre)
        Me.GroupBox1.Controls.Add(Me.btnmarca)
        Me.GroupBox1.Controls.Add(Me.txtcodigo)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtid)
        Me.GroupBox1.Controls.Add(Me.cbomarca)
        Me.GroupBox1.Controls.Add(Me.cbofamilia)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(4, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(899, 203)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'BtnEditaCodigo
        '
        Me.BtnEditaCodigo.Location = New System.Drawing.Point(280, 31)
        Me.BtnEditaCodigo.Name = "BtnEditaCodigo"
        Me.BtnEditaCodigo.Size = New System.Drawing.Size(131, 23)
        Me.BtnEditaCodigo.TabIndex = 43
        Me.BtnEditaCodigo.Text = "Editar Codigo Articulo"
        Me.BtnEditaCodigo.UseVisualStyleBackColor = True
        '
        'TxtUbicacion
        '
        Me.TxtUbicacion.Location = New System.Drawing.Point(335, 102)
        Me.TxtUbicacion.Name = "TxtUbicacion"
        Me.TxtUbicacion.Size = New System.Drawing.Size(75, 20)
        Me.TxtUbicacion.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(274, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Ubicación :"
        '
        'txtstock
        '
        Me.txtstock.Location = New System.Drawing.Point(205, 102)
        Me.txtstock.Name = "txtstock"
        Me.txtstock.ReadOnly = True
        Me.txtstock.Size = New System.Drawing.Size(60, 20)
        Me.txtstock.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(138, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Stock real:"
        '
        'txtid
        '
        Me.txtid.Enabled = False
        Me.txtid.Location = New System.Drawing.Point(75, 10)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(199, 20)
        Me.txtid.TabIndex = 1
        '
        'cbofamilia
        '
        Me.cbofamilia.FormattingEnabled = True
        Me.cbofamilia.Location = New System.Drawing.Point(75, 125)
        Me.cbofamilia.Name = "cbofamilia"
        Me.cbofamilia.Size = New System.Drawing.Size(335, 21)
        Me.cbofamilia.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(54, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Id :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Familia/Clase:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(455, 231)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 17)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Codigo a Buscar :"
        '
        'FrmRegistraArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ClientSize = New System.Drawing.Size(1007, 642)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnmodificar)
        Me.Controls.Add(Me.btnnuevo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtdato)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtcod)
        Me.Controls.Add(Me.btnguardar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmRegistraArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Regitro de Articulos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnmodificar As System.Windows.Forms.Button
    Friend WithEvents btnnuevo As System.Windows.Forms.Button
    Friend WithEvents txtstockmin As System.Windows.Forms.TextBox
    Friend WithEvents txtprecio As System.Windows.Forms.TextBox
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtdato As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnfamilia As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtkmvcto As System.Windows.Forms.TextBox
    Friend WithEvents txtFecVcto As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboclase As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btncolor As System.Windows.Forms.Button
    Friend WithEvents btnunidadmed As System.Windows.Forms.Button
    Friend WithEvents btnpresentacion As System.Windows.Forms.Button
    Friend WithEvents cboestado As System.Windows.Forms.ComboBox
    Friend WithEvents cbounidadmed As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbopresentacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnmarca As System.Windows.Forms.Button
    Friend WithEvents cbomarca As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtcod As System.Windows.Forms.TextBox
    Friend WithEvents btnguardar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents cbofamilia As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtstock As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtAlias2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlias1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboSistema As System.Windows.Forms.ComboBox
    Friend WithEvents art_id As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Familia As DataGridViewTextBoxColumn
    Friend WithEvents Marca As DataGridViewTextBoxColumn
    Friend WithEvents PrecioCompra As DataGridViewTextBoxColumn
    Friend WithEvents Stockmin As DataGridViewTextBoxColumn
    Friend WithEvents Stock As DataGridViewTextBoxColumn
    Friend WithEvents Umedida As DataGridViewTextBoxColumn
    Friend WithEvents Presentacion As DataGridViewTextBoxColumn
    Friend WithEvents clase As DataGridViewTextBoxColumn
    Friend WithEvents FecVcto As DataGridViewTextBoxColumn
    Friend WithEvents KmVcto As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Sistema As DataGridViewTextBoxColumn
    Friend WithEvents Alias1 As DataGridViewTextBoxColumn
    Friend WithEvents Alias2 As DataGridViewTextBoxColumn
    Friend WithEvents TxtUbicacion As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents BtnEditaCodigo As Button
End Class
