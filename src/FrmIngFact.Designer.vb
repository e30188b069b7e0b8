<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIngFact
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
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView()
        Me.cantcomp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblPedido = New System.Windows.Forms.Label()
        Me.BtnConfirma = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtGuia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtFactura = New System.Windows.Forms.TextBox()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblMonto = New System.Windows.Forms.Label()
        Me.CboDocumento = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnDevolucion = New System.Windows.Forms.Button()
        Me.LblNroOcId = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DtpFechaFactura = New System.Windows.Forms.DateTimePicker()
        Me.lblcodtipodoc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.AllowUserToOrderColumns = True
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cantcomp, Me.articulo, Me.Precio, Me.Importe, Me.inv_id})
        Me.DgvDetPedidos.Location = New System.Drawing.Point(7, 38)
        Me.DgvDetPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(559, 289)
        Me.DgvDetPedidos.TabIndex = 81
        '
        'cantcomp
        '
        Me.cantcomp.DataPropertyName = "Cantidad"
        Me.cantcomp.HeaderText = "Cant"
        Me.cantcomp.Name = "cantcomp"
        Me.cantcomp.ReadOnly = True
        Me.cantcomp.Width = 80
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        Me.articulo.Width = 250
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'inv_id
        '
        Me.inv_id.DataPropertyName = "inv_id"
        Me.inv_id.HeaderText = "ID"
        Me.inv_id.MinimumWidth = 2
        Me.inv_id.Name = "inv_id"
        Me.inv_id.ReadOnly = True
        Me.inv_id.Width = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 17)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Detalles del Pedido"
        '
        'LblPedido
        '
        Me.LblPedido.AutoSize = True
        Me.LblPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPedido.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LblPedido.Location = New System.Drawing.Point(212, 2)
        Me.LblPedido.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(49, 15)
        Me.LblPedido.TabIndex = 87
        Me.LblPedido.Text = "888888"
        '
        'BtnConfirma
        '
        Me.BtnConfirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConfirma.Location = New System.Drawing.Point(595, 261)
        Me.BtnConfirma.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnConfirma.Name = "BtnConfirma"
        Me.BtnConfirma.Size = New System.Drawing.Size(140, 62)
        Me.BtnConfirma.TabIndex = 86
        Me.BtnConfirma.Text = "CONFIRMA DOCUMENTO"
        Me.BtnConfirma.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(633, 36)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Nro Guia"
        '
        'TxtGuia
        '
        Me.TxtGuia.Enabled = False
        Me.TxtGuia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGuia.Location = New System.Drawing.Point(588, 54)
        Me.TxtGuia.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGuia.Name = "TxtGuia"
        Me.TxtGuia.Size = New System.Drawing.Size(155, 26)
        Me.TxtGuia.TabIndex = 82
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(609, 89)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 17)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Tipo Documento"
        '
        'TxtFactura
        '
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.Location = New System.Drawing.Point(588, 228)
        Me.TxtFactura.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFactura.MaxLength = 12
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.Size = New System.Drawing.Size(155, 26)
        Me.TxtFactura.TabIndex = 88
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LblProveedor.Location = New System.Drawing.Point(213, 18)
        Me.LblProveedor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(42, 15)
        Me.LblProveedor.TabIndex = 90
        Me.LblProveedor.Text = "AAAAA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(545, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 17)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "Monto Factura :"
        '
        'LblMonto
        '
        Me.LblMonto.AutoSize = True
        Me.LblMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMonto.Location = New System.Drawing.Point(647, 8)
        Me.LblMonto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMonto.Name = "LblMonto"
        Me.LblMonto.Size = New System.Drawing.Size(63, 20)
        Me.LblMonto.TabIndex = 92
        Me.LblMonto.Text = "888888"
        '
        'CboDocumento
        '
        Me.CboDocumento.FormattingEnabled = True
        Me.CboDocumento.Location = New System.Drawing.Point(570, 107)
        Me.CboDocumento.Name = "CboDocumento"
        Me.CboDocumento.Size = New System.Drawing.Size(191, 24)
        Me.CboDocumento.TabIndex = 93
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(612, 210)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 17)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Nro Documento"
        '
        'BtnDevolucion
        '
        Me.BtnDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevolucion.Location = New System.Drawing.Point(585, 382)
        Me.BtnDevolucion.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDevolucion.Name = "BtnDevolucion"
        Me.BtnDevolucion.Size = New System.Drawing.Size(140, 27)
        Me.BtnDevolucion.TabIndex = 95
        Me.BtnDevolucion.Text = "DEVOLUCION"
        Me.BtnDevolucion.UseVisualStyleBackColor = True
        Me.BtnDevolucion.Visible = False
        '
        'LblNroOcId
        '
        Me.LblNroOcId.AutoSize = True
        Me.LblNroOcId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroOcId.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LblNroOcId.Location = New System.Drawing.Point(387, 2)
        Me.LblNroOcId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNroOcId.Name = "LblNroOcId"
        Me.LblNroOcId.Size = New System.Drawing.Size(49, 15)
        Me.LblNroOcId.TabIndex = 96
        Me.LblNroOcId.Text = "888888"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(327, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 15)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "Orden ID :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 15)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "Nro Pedido :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(140, 18)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 15)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Proveedor :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(606, 140)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 17)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "Fecha de Factura"
        '
        'DtpFechaFactura
        '
        Me.DtpFechaFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFechaFactura.Location = New System.Drawing.Point(610, 158)
        Me.DtpFechaFactura.Name = "DtpFechaFactura"
        Me.DtpFechaFactura.Size = New System.Drawing.Size(110, 23)
        Me.DtpFechaFactura.TabIndex = 101
        '
        'lblcodtipodoc
        '
        Me.lblcodtipodoc.AutoSize = True
        Me.lblcodtipodoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcodtipodoc.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblcodtipodoc.Location = New System.Drawing.Point(575, 113)
        Me.lblcodtipodoc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcodtipodoc.Name = "lblcodtipodoc"
        Me.lblcodtipodoc.Size = New System.Drawing.Size(21, 15)
        Me.lblcodtipodoc.TabIndex = 102
        Me.lblcodtipodoc.Text = "00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label10.Location = New System.Drawing.Point(636, 188)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 15)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "TC: 0.000"
        '
        'FrmIngFact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 334)
        Me.Controls.Add(Me.TxtFactura)
        Me.Controls.Add(Me.DtpFechaFactura)
        Me.Controls.Add(Me.CboDocumento)
        Me.Controls.Add(Me.TxtGuia)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblcodtipodoc)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblNroOcId)
        Me.Controls.Add(Me.BtnDevolucion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblMonto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblProveedor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DgvDetPedidos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.BtnConfirma)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmIngFact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrar Factura"
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DgvDetPedidos As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents LblPedido As Label
    Friend WithEvents BtnConfirma As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtGuia As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtFactura As TextBox
    Friend WithEvents LblProveedor As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LblMonto As Label
    Friend WithEvents cantcomp As DataGridViewTextBoxColumn
    Friend WithEvents articulo As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents inv_id As DataGridViewTextBoxColumn
    Friend WithEvents CboDocumento As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BtnDevolucion As Button
    Friend WithEvents LblNroOcId As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents DtpFechaFactura As DateTimePicker
    Friend WithEvents lblcodtipodoc As Label
    Friend WithEvents Label10 As Label
End Class
