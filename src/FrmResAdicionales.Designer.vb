<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResAdicionales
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.DgvAdicionales = New System.Windows.Forms.DataGridView()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.GrpTotales = New System.Windows.Forms.GroupBox()
        Me.RdBDetalle = New System.Windows.Forms.RadioButton()
        Me.RdbSeCliPer = New System.Windows.Forms.RadioButton()
        Me.RdBSePer = New System.Windows.Forms.RadioButton()
        Me.RdBCliPer = New System.Windows.Forms.RadioButton()
        Me.RdBPersona = New System.Windows.Forms.RadioButton()
        Me.RdBSeCli = New System.Windows.Forms.RadioButton()
        Me.RdBCliente = New System.Windows.Forms.RadioButton()
        Me.RdBSede = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.DgvAdicionales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTotales.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(554, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Desde :"
        '
        'DtpDesde
        '
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(602, 14)
        Me.DtpDesde.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(95, 20)
        Me.DtpDesde.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(557, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Hasta :"
        '
        'DtpHasta
        '
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(602, 40)
        Me.DtpHasta.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(95, 20)
        Me.DtpHasta.TabIndex = 12
        '
        'DgvAdicionales
        '
        Me.DgvAdicionales.AllowUserToAddRows = False
        Me.DgvAdicionales.AllowUserToDeleteRows = False
        Me.DgvAdicionales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAdicionales.Location = New System.Drawing.Point(8, 79)
        Me.DgvAdicionales.Name = "DgvAdicionales"
        Me.DgvAdicionales.ReadOnly = True
        Me.DgvAdicionales.RowHeadersVisible = False
        Me.DgvAdicionales.Size = New System.Drawing.Size(768, 403)
        Me.DgvAdicionales.TabIndex = 21
        '
        'BtnExporta
        '
        Me.BtnExporta.Location = New System.Drawing.Point(701, 14)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(75, 48)
        Me.BtnExporta.TabIndex = 25
        Me.BtnExporta.Text = "Exportar"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'GrpTotales
        '
        Me.GrpTotales.Controls.Add(Me.RdBDetalle)
        Me.GrpTotales.Controls.Add(Me.RdbSeCliPer)
        Me.GrpTotales.Controls.Add(Me.RdBSePer)
        Me.GrpTotales.Controls.Add(Me.RdBCliPer)
        Me.GrpTotales.Controls.Add(Me.RdBPersona)
        Me.GrpTotales.Controls.Add(Me.RdBSeCli)
        Me.GrpTotales.Controls.Add(Me.RdBCliente)
        Me.GrpTotales.Controls.Add(Me.RdBSede)
        Me.GrpTotales.Location = New System.Drawing.Point(4, 0)
        Me.GrpTotales.Name = "GrpTotales"
        Me.GrpTotales.Size = New System.Drawing.Size(546, 73)
        Me.GrpTotales.TabIndex = 26
        Me.GrpTotales.TabStop = False
        Me.GrpTotales.Text = "Reporte Totales"
        '
        'RdBDetalle
        '
        Me.RdBDetalle.AutoSize = True
        Me.RdBDetalle.Location = New System.Drawing.Point(382, 19)
        Me.RdBDetalle.Name = "RdBDetalle"
        Me.RdBDetalle.Size = New System.Drawing.Size(70, 17)
        Me.RdBDetalle.TabIndex = 7
        Me.RdBDetalle.TabStop = True
        Me.RdBDetalle.Text = "Detallado"
        Me.RdBDetalle.UseVisualStyleBackColor = True
        '
        'RdbSeCliPer
        '
        Me.RdbSeCliPer.AutoSize = True
        Me.RdbSeCliPer.Location = New System.Drawing.Point(382, 42)
        Me.RdbSeCliPer.Name = "RdbSeCliPer"
        Me.RdbSeCliPer.Size = New System.Drawing.Size(157, 17)
        Me.RdbSeCliPer.TabIndex = 6
        Me.RdbSeCliPer.TabStop = True
        Me.RdbSeCliPer.Text = "Por Sede, Cliente y Persona"
        Me.RdbSeCliPer.UseVisualStyleBackColor = True
        '
        'RdBSePer
        '
        Me.RdBSePer.AutoSize = True
        Me.RdBSePer.Location = New System.Drawing.Point(247, 42)
        Me.RdBSePer.Name = "RdBSePer"
        Me.RdBSePer.Size = New System.Drawing.Size(119, 17)
        Me.RdBSePer.TabIndex = 5
        Me.RdBSePer.TabStop = True
        Me.RdBSePer.Text = "Por Sede y Persona"
        Me.RdBSePer.UseVisualStyleBackColor = True
        '
        'RdBCliPer
        '
        Me.RdBCliPer.AutoSize = True
        Me.RdBCliPer.Location = New System.Drawing.Point(105, 42)
        Me.RdBCliPer.Name = "RdBCliPer"
        Me.RdBCliPer.Size = New System.Drawing.Size(126, 17)
        Me.RdBCliPer.TabIndex = 4
        Me.RdBCliPer.TabStop = True
        Me.RdBCliPer.Text = "Por Cliente y Persona"
        Me.RdBCliPer.UseVisualStyleBackColor = True
        '
        'RdBPersona
        '
        Me.RdBPersona.AutoSize = True
        Me.RdBPersona.Location = New System.Drawing.Point(6, 42)
        Me.RdBPersona.Name = "RdBPersona"
        Me.RdBPersona.Size = New System.Drawing.Size(83, 17)
        Me.RdBPersona.TabIndex = 3
        Me.RdBPersona.TabStop = True
        Me.RdBPersona.Text = "Por Persona"
        Me.RdBPersona.UseVisualStyleBackColor = True
        '
        'RdBSeCli
        '
        Me.RdBSeCli.AutoSize = True
        Me.RdBSeCli.Location = New System.Drawing.Point(247, 19)
        Me.RdBSeCli.Name = "RdBSeCli"
        Me.RdBSeCli.Size = New System.Drawing.Size(112, 17)
        Me.RdBSeCli.TabIndex = 2
        Me.RdBSeCli.TabStop = True
        Me.RdBSeCli.Text = "Por Sede y Cliente"
        Me.RdBSeCli.UseVisualStyleBackColor = True
        '
        'RdBCliente
        '
        Me.RdBCliente.AutoSize = True
        Me.RdBCliente.Location = New System.Drawing.Point(105, 19)
        Me.RdBCliente.Name = "RdBCliente"
        Me.RdBCliente.Size = New System.Drawing.Size(76, 17)
        Me.RdBCliente.TabIndex = 1
        Me.RdBCliente.TabStop = True
        Me.RdBCliente.Text = "Por Cliente"
        Me.RdBCliente.UseVisualStyleBackColor = True
        '
        'RdBSede
        '
        Me.RdBSede.AutoSize = True
        Me.RdBSede.Location = New System.Drawing.Point(6, 19)
        Me.RdBSede.Name = "RdBSede"
        Me.RdBSede.Size = New System.Drawing.Size(69, 17)
        Me.RdBSede.TabIndex = 0
        Me.RdBSede.TabStop = True
        Me.RdBSede.Text = "Por Sede"
        Me.RdBSede.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(630, 491)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Total:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(673, 488)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 28
        '
        'FrmResAdicionales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 520)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpTotales)
        Me.Controls.Add(Me.BtnExporta)
        Me.Controls.Add(Me.DgvAdicionales)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpHasta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtpDesde)
        Me.Name = "FrmResAdicionales"
        Me.Text = "Resumen de Adicionales"
        CType(Me.DgvAdicionales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTotales.ResumeLayout(False)
        Me.GrpTotales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DgvAdicionales As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExporta As System.Windows.Forms.Button
    Friend WithEvents GrpTotales As System.Windows.Forms.GroupBox
    Friend WithEvents RdBSede As System.Windows.Forms.RadioButton
    Friend WithEvents RdBCliente As System.Windows.Forms.RadioButton
    Friend WithEvents RdBDetalle As System.Windows.Forms.RadioButton
    Friend WithEvents RdbSeCliPer As System.Windows.Forms.RadioButton
    Friend WithEvents RdBSePer As System.Windows.Forms.RadioButton
    Friend WithEvents RdBCliPer As System.Windows.Forms.RadioButton
    Friend WithEvents RdBPersona As System.Windows.Forms.RadioButton
    Friend WithEvents RdBSeCli As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
