<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTipoCambio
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
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.BtnConsultar = New System.Windows.Forms.Button()
        Me.DgvTc = New System.Windows.Forms.DataGridView()
        Me.fechatc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.compra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.venta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtpFechaGetTc = New System.Windows.Forms.DateTimePicker()
        Me.BtnGetTc = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.DgvTc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(120, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo de Cambio"
        '
        'DtpDesde
        '
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(5, 85)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(95, 20)
        Me.DtpDesde.TabIndex = 1
        '
        'DtpHasta
        '
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(119, 86)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(95, 20)
        Me.DtpHasta.TabIndex = 2
        '
        'BtnConsultar
        '
        Me.BtnConsultar.Location = New System.Drawing.Point(220, 83)
        Me.BtnConsultar.Name = "BtnConsultar"
        Me.BtnConsultar.Size = New System.Drawing.Size(123, 23)
        Me.BtnConsultar.TabIndex = 3
        Me.BtnConsultar.Text = "Consultar"
        Me.BtnConsultar.UseVisualStyleBackColor = True
        '
        'DgvTc
        '
        Me.DgvTc.AllowUserToAddRows = False
        Me.DgvTc.AllowUserToDeleteRows = False
        Me.DgvTc.AllowUserToOrderColumns = True
        Me.DgvTc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fechatc, Me.compra, Me.venta})
        Me.DgvTc.Location = New System.Drawing.Point(3, 112)
        Me.DgvTc.Name = "DgvTc"
        Me.DgvTc.ReadOnly = True
        Me.DgvTc.RowHeadersVisible = False
        Me.DgvTc.Size = New System.Drawing.Size(340, 326)
        Me.DgvTc.TabIndex = 4
        '
        'fechatc
        '
        Me.fechatc.DataPropertyName = "tc_fecha"
        Me.fechatc.HeaderText = "Fecha"
        Me.fechatc.Name = "fechatc"
        Me.fechatc.ReadOnly = True
        Me.fechatc.Width = 120
        '
        'compra
        '
        Me.compra.DataPropertyName = "tc_compra"
        Me.compra.HeaderText = "Compra"
        Me.compra.Name = "compra"
        Me.compra.ReadOnly = True
        '
        'venta
        '
        Me.venta.DataPropertyName = "tc_venta"
        Me.venta.HeaderText = "Venta"
        Me.venta.Name = "venta"
        Me.venta.ReadOnly = True
        '
        'DtpFechaGetTc
        '
        Me.DtpFechaGetTc.CustomFormat = ""
        Me.DtpFechaGetTc.Location = New System.Drawing.Point(5, 41)
        Me.DtpFechaGetTc.Name = "DtpFechaGetTc"
        Me.DtpFechaGetTc.Size = New System.Drawing.Size(209, 20)
        Me.DtpFechaGetTc.TabIndex = 5
        '
        'BtnGetTc
        '
        Me.BtnGetTc.Location = New System.Drawing.Point(217, 40)
        Me.BtnGetTc.Name = "BtnGetTc"
        Me.BtnGetTc.Size = New System.Drawing.Size(126, 23)
        Me.BtnGetTc.TabIndex = 6
        Me.BtnGetTc.Text = "Cargar Tipo de Cambio"
        Me.BtnGetTc.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(116, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Hasta"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Desde"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Fecha del Valor del Dolar"
        '
        'FrmTipoCambio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 450)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BtnGetTc)
        Me.Controls.Add(Me.DtpFechaGetTc)
        Me.Controls.Add(Me.DgvTc)
        Me.Controls.Add(Me.BtnConsultar)
        Me.Controls.Add(Me.DtpHasta)
        Me.Controls.Add(Me.DtpDesde)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmTipoCambio"
        Me.Text = "Tipo de Cambio"
        CType(Me.DgvTc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DtpDesde As DateTimePicker
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents BtnConsultar As Button
    Friend WithEvents DgvTc As DataGridView
    Friend WithEvents DtpFechaGetTc As DateTimePicker
    Friend WithEvents BtnGetTc As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents fechatc As DataGridViewTextBoxColumn
    Friend WithEvents compra As DataGridViewTextBoxColumn
    Friend WithEvents venta As DataGridViewTextBoxColumn
End Class
