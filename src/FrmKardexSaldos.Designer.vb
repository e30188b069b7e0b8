<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmKardexSaldos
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
        Me.DgvSaldos = New System.Windows.Forms.DataGridView()
        Me.ord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descripccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unimed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costototal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnConsulta = New System.Windows.Forms.Button()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtTotConsulta = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.GrpFechas = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboAlmacen = New System.Windows.Forms.ComboBox()
        CType(Me.DgvSaldos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFechas.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvSaldos
        '
        Me.DgvSaldos.AllowUserToAddRows = False
        Me.DgvSaldos.AllowUserToDeleteRows = False
        Me.DgvSaldos.AllowUserToOrderColumns = True
        Me.DgvSaldos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvSaldos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSaldos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ord, Me.codigo, Me.descripccion, Me.unimed, Me.cantidad, Me.cantunit, Me.costototal})
        Me.DgvSaldos.Location = New System.Drawing.Point(5, 113)
        Me.DgvSaldos.Name = "DgvSaldos"
        Me.DgvSaldos.ReadOnly = True
        Me.DgvSaldos.RowHeadersVisible = False
        Me.DgvSaldos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSaldos.Size = New System.Drawing.Size(877, 476)
        Me.DgvSaldos.TabIndex = 0
        '
        'ord
        '
        Me.ord.DataPropertyName = "row"
        Me.ord.HeaderText = "N°"
        Me.ord.Name = "ord"
        Me.ord.ReadOnly = True
        Me.ord.Width = 44
        '
        'codigo
        '
        Me.codigo.DataPropertyName = "CodArt"
        Me.codigo.HeaderText = "Codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.ReadOnly = True
        Me.codigo.Width = 65
        '
        'descripccion
        '
        Me.descripccion.DataPropertyName = "ARTICULO"
        Me.descripccion.HeaderText = "Descripcion"
        Me.descripccion.Name = "descripccion"
        Me.descripccion.ReadOnly = True
        Me.descripccion.Width = 88
        '
        'unimed
        '
        Me.unimed.DataPropertyName = "UMedida"
        Me.unimed.HeaderText = "U. Medida"
        Me.unimed.Name = "unimed"
        Me.unimed.ReadOnly = True
        Me.unimed.Width = 81
        '
        'cantidad
        '
        Me.cantidad.DataPropertyName = "CantTotal"
        Me.cantidad.HeaderText = "Cantidad"
        Me.cantidad.Name = "cantidad"
        Me.cantidad.ReadOnly = True
        Me.cantidad.Width = 74
        '
        'cantunit
        '
        Me.cantunit.DataPropertyName = "C_Unit"
        Me.cantunit.HeaderText = "C. Unit."
        Me.cantunit.Name = "cantunit"
        Me.cantunit.ReadOnly = True
        Me.cantunit.Width = 67
        '
        'costototal
        '
        Me.costototal.DataPropertyName = "CostoTotal"
        Me.costototal.HeaderText = "Costo Total"
        Me.costototal.Name = "costototal"
        Me.costototal.ReadOnly = True
        Me.costototal.Width = 86
        '
        'BtnConsulta
        '
        Me.BtnConsulta.Location = New System.Drawing.Point(354, 5)
        Me.BtnConsulta.Name = "BtnConsulta"
        Me.BtnConsulta.Size = New System.Drawing.Size(151, 32)
        Me.BtnConsulta.TabIndex = 5
        Me.BtnConsulta.Text = "Consulta Stock"
        Me.BtnConsulta.UseVisualStyleBackColor = True
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.Location = New System.Drawing.Point(5, 41)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(877, 69)
        Me.ListHistorico.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(533, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 32)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Exportar "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(714, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Total :  S/ "
        Me.Label1.Visible = False
        '
        'TxtTotConsulta
        '
        Me.TxtTotConsulta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtTotConsulta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtTotConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotConsulta.Location = New System.Drawing.Point(783, 8)
        Me.TxtTotConsulta.Name = "TxtTotConsulta"
        Me.TxtTotConsulta.Size = New System.Drawing.Size(79, 27)
        Me.TxtTotConsulta.TabIndex = 19
        Me.TxtTotConsulta.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Hasta:"
        '
        'DtpHasta
        '
        Me.DtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(62, 10)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(88, 23)
        Me.DtpHasta.TabIndex = 11
        '
        'GrpFechas
        '
        Me.GrpFechas.Controls.Add(Me.DtpHasta)
        Me.GrpFechas.Controls.Add(Me.Label3)
        Me.GrpFechas.Location = New System.Drawing.Point(165, -2)
        Me.GrpFechas.Name = "GrpFechas"
        Me.GrpFechas.Size = New System.Drawing.Size(161, 39)
        Me.GrpFechas.TabIndex = 14
        Me.GrpFechas.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Almacen"
        '
        'CboAlmacen
        '
        Me.CboAlmacen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboAlmacen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(12, 16)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(125, 21)
        Me.CboAlmacen.TabIndex = 45
        '
        'FrmKardexSaldos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 593)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.TxtTotConsulta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GrpFechas)
        Me.Controls.Add(Me.ListHistorico)
        Me.Controls.Add(Me.BtnConsulta)
        Me.Controls.Add(Me.DgvSaldos)
        Me.Name = "FrmKardexSaldos"
        Me.Text = "Consulta de Saldos a la Fecha"
        CType(Me.DgvSaldos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFechas.ResumeLayout(False)
        Me.GrpFechas.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvSaldos As System.Windows.Forms.DataGridView
    Friend WithEvents BtnConsulta As System.Windows.Forms.Button
    Friend WithEvents ListHistorico As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ord As DataGridViewTextBoxColumn
    Friend WithEvents codigo As DataGridViewTextBoxColumn
    Friend WithEvents descripccion As DataGridViewTextBoxColumn
    Friend WithEvents unimed As DataGridViewTextBoxColumn
    Friend WithEvents cantidad As DataGridViewTextBoxColumn
    Friend WithEvents cantunit As DataGridViewTextBoxColumn
    Friend WithEvents costototal As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtTotConsulta As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents GrpFechas As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CboAlmacen As ComboBox
End Class
