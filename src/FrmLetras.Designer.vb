<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmLetras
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblIDLet = New System.Windows.Forms.Label()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnGuarda = New System.Windows.Forms.Button()
        Me.LblMI = New System.Windows.Forms.Label()
        Me.DtpFVence = New System.Windows.Forms.DateTimePicker()
        Me.DtpFGiro = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtLGiro = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtRefGirador = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtNumLet = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvLetras = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvLetras2 = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvLetras2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.Controls.Add(Me.LblProveedor)
        Me.Panel1.Controls.Add(Me.BtnGuarda)
        Me.Panel1.Controls.Add(Me.LblMI)
        Me.Panel1.Controls.Add(Me.DtpFVence)
        Me.Panel1.Controls.Add(Me.DtpFGiro)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TxtLGiro)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TxtRefGirador)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtNumLet)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnCancelar)
        Me.Panel1.Controls.Add(Me.LblIDLet)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 225)
        Me.Panel1.TabIndex = 1
        '
        'LblIDLet
        '
        Me.LblIDLet.AutoSize = True
        Me.LblIDLet.Location = New System.Drawing.Point(293, 143)
        Me.LblIDLet.Name = "LblIDLet"
        Me.LblIDLet.Size = New System.Drawing.Size(16, 18)
        Me.LblIDLet.TabIndex = 18
        Me.LblIDLet.Text = "0"
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.Location = New System.Drawing.Point(12, 9)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(86, 18)
        Me.LblProveedor.TabIndex = 17
        Me.LblProveedor.Text = "Proveedor"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(264, 126)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(83, 30)
        Me.BtnCancelar.TabIndex = 15
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnGuarda
        '
        Me.BtnGuarda.Location = New System.Drawing.Point(264, 73)
        Me.BtnGuarda.Name = "BtnGuarda"
        Me.BtnGuarda.Size = New System.Drawing.Size(83, 30)
        Me.BtnGuarda.TabIndex = 14
        Me.BtnGuarda.Text = "Guardar"
        Me.BtnGuarda.UseVisualStyleBackColor = True
        '
        'LblMI
        '
        Me.LblMI.AutoSize = True
        Me.LblMI.Location = New System.Drawing.Point(145, 199)
        Me.LblMI.Name = "LblMI"
        Me.LblMI.Size = New System.Drawing.Size(32, 18)
        Me.LblMI.TabIndex = 13
        Me.LblMI.Text = "M & I"
        '
        'DtpFVence
        '
        Me.DtpFVence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFVence.Location = New System.Drawing.Point(110, 164)
        Me.DtpFVence.Name = "DtpFVence"
        Me.DtpFVence.Size = New System.Drawing.Size(109, 24)
        Me.DtpFVence.TabIndex = 12
        '
        'DtpFGiro
        '
        Me.DtpFGiro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFGiro.Location = New System.Drawing.Point(110, 100)
        Me.DtpFGiro.Name = "DtpFGiro"
        Me.DtpFGiro.Size = New System.Drawing.Size(109, 24)
        Me.DtpFGiro.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Moneda e Importe"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "F. Vencimiento :"
        '
        'TxtLGiro
        '
        Me.TxtLGiro.Location = New System.Drawing.Point(110, 132)
        Me.TxtLGiro.Name = "TxtLGiro"
        Me.TxtLGiro.Size = New System.Drawing.Size(109, 24)
        Me.TxtLGiro.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Lugar de Giro :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fecha de Giro :"
        '
        'TxtRefGirador
        '
        Me.TxtRefGirador.Location = New System.Drawing.Point(110, 68)
        Me.TxtRefGirador.Name = "TxtRefGirador"
        Me.TxtRefGirador.Size = New System.Drawing.Size(109, 24)
        Me.TxtRefGirador.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ref. Del Girador :"
        '
        'TxtNumLet
        '
        Me.TxtNumLet.Location = New System.Drawing.Point(110, 36)
        Me.TxtNumLet.Name = "TxtNumLet"
        Me.TxtNumLet.Size = New System.Drawing.Size(109, 24)
        Me.TxtNumLet.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero Letra :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvLetras2)
        Me.Panel2.Controls.Add(Me.DgvLetras)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 225)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(393, 278)
        Me.Panel2.TabIndex = 2
        '
        'DgvLetras
        '
        Me.DgvLetras.AllowUserToAddRows = False
        Me.DgvLetras.AllowUserToDeleteRows = False
        Me.DgvLetras.AllowUserToOrderColumns = True
        Me.DgvLetras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvLetras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Proveedor, Me.Importe, Me.Moneda, Me.Vencimiento})
        Me.DgvLetras.Location = New System.Drawing.Point(4, 211)
        Me.DgvLetras.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvLetras.Name = "DgvLetras"
        Me.DgvLetras.ReadOnly = True
        Me.DgvLetras.RowHeadersVisible = False
        Me.DgvLetras.Size = New System.Drawing.Size(376, 61)
        Me.DgvLetras.TabIndex = 5
        '
        'ID
        '
        Me.ID.DataPropertyName = "Id"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 50
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Width = 250
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 80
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
        '
        'DgvLetras2
        '
        Me.DgvLetras2.AllowUserToAddRows = False
        Me.DgvLetras2.AllowUserToDeleteRows = False
        Me.DgvLetras2.AllowUserToOrderColumns = True
        Me.DgvLetras2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvLetras2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvLetras2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvLetras2.Location = New System.Drawing.Point(0, 0)
        Me.DgvLetras2.Name = "DgvLetras2"
        Me.DgvLetras2.ReadOnly = True
        Me.DgvLetras2.RowHeadersVisible = False
        Me.DgvLetras2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DgvLetras2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvLetras2.Size = New System.Drawing.Size(393, 278)
        Me.DgvLetras2.TabIndex = 0
        '
        'FrmLetras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 503)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmLetras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Letras"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvLetras2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnCancelar As Button
    Friend WithEvents BtnGuarda As Button
    Friend WithEvents LblMI As Label
    Friend WithEvents DtpFVence As DateTimePicker
    Friend WithEvents DtpFGiro As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtLGiro As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtRefGirador As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtNumLet As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents LblProveedor As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DgvLetras2 As DataGridView
    Friend WithEvents DgvLetras As DataGridView
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents Moneda As DataGridViewTextBoxColumn
    Friend WithEvents Vencimiento As DataGridViewTextBoxColumn
    Friend WithEvents LblIDLet As Label
End Class
