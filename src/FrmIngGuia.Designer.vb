<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIngGuia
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView()
        Me.TxtGuia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnConfirma = New System.Windows.Forms.Button()
        Me.LblPedido = New System.Windows.Forms.Label()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.LblCompra = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cantcomp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nro Pedido :"
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.AllowUserToOrderColumns = True
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.check, Me.dtpid, Me.cantcomp, Me.articulo, Me.art_id, Me.Precio})
        Me.DgvDetPedidos.Location = New System.Drawing.Point(4, 31)
        Me.DgvDetPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(457, 289)
        Me.DgvDetPedidos.TabIndex = 73
        '
        'TxtGuia
        '
        Me.TxtGuia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGuia.Location = New System.Drawing.Point(474, 60)
        Me.TxtGuia.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGuia.Name = "TxtGuia"
        Me.TxtGuia.Size = New System.Drawing.Size(155, 26)
        Me.TxtGuia.TabIndex = 74
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(511, 39)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Nro Guia"
        '
        'CboAlmacen
        '
        Me.CboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(465, 144)
        Me.CboAlmacen.Margin = New System.Windows.Forms.Padding(4)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(172, 28)
        Me.CboAlmacen.TabIndex = 76
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(512, 123)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 20)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Almacen"
        '
        'BtnConfirma
        '
        Me.BtnConfirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConfirma.Location = New System.Drawing.Point(481, 212)
        Me.BtnConfirma.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnConfirma.Name = "BtnConfirma"
        Me.BtnConfirma.Size = New System.Drawing.Size(140, 62)
        Me.BtnConfirma.TabIndex = 78
        Me.BtnConfirma.Text = "REGISTRA ALMACEN"
        Me.BtnConfirma.UseVisualStyleBackColor = True
        '
        'LblPedido
        '
        Me.LblPedido.AutoSize = True
        Me.LblPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPedido.Location = New System.Drawing.Point(88, 6)
        Me.LblPedido.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(49, 15)
        Me.LblPedido.TabIndex = 79
        Me.LblPedido.Text = "888888"
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.Location = New System.Drawing.Point(392, 6)
        Me.LblProveedor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(42, 15)
        Me.LblProveedor.TabIndex = 80
        Me.LblProveedor.Text = "AAAAA"
        '
        'LblCompra
        '
        Me.LblCompra.AutoSize = True
        Me.LblCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompra.Location = New System.Drawing.Point(246, 6)
        Me.LblCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCompra.Name = "LblCompra"
        Me.LblCompra.Size = New System.Drawing.Size(49, 15)
        Me.LblCompra.TabIndex = 81
        Me.LblCompra.Text = "888888"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(156, 6)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "- Nro Compra :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(323, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Proveedor :"
        '
        'dtpid
        '
        Me.dtpid.DataPropertyName = "dtp_id"
        Me.dtpid.HeaderText = "dtpid"
        Me.dtpid.MinimumWidth = 2
        Me.dtpid.Name = "dtpid"
        Me.dtpid.Width = 2
        '
        'check
        '
        Me.check.HeaderText = "Est"
        Me.check.Name = "check"
        Me.check.Width = 30
        '
        'cantcomp
        '
        Me.cantcomp.DataPropertyName = "cantcomp"
        Me.cantcomp.HeaderText = "Cant"
        Me.cantcomp.Name = "cantcomp"
        Me.cantcomp.Width = 50
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        Me.articulo.Width = 300
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "ID"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Width = 50
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.MinimumWidth = 2
        Me.Precio.Name = "Precio"
        Me.Precio.Width = 2
        '
        'FrmIngGuia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 324)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblCompra)
        Me.Controls.Add(Me.LblProveedor)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.BtnConfirma)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtGuia)
        Me.Controls.Add(Me.DgvDetPedidos)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmIngGuia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrar Guia"
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DgvDetPedidos As DataGridView
    Friend WithEvents TxtGuia As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CboAlmacen As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents BtnConfirma As Button
    Friend WithEvents LblPedido As Label
    Friend WithEvents LblProveedor As Label
    Friend WithEvents LblCompra As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpid As DataGridViewTextBoxColumn
    Friend WithEvents check As DataGridViewCheckBoxColumn
    Friend WithEvents cantcomp As DataGridViewTextBoxColumn
    Friend WithEvents articulo As DataGridViewTextBoxColumn
    Friend WithEvents art_id As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
End Class
