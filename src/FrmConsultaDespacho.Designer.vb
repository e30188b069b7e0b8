<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaDespacho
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
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.dgvdatos = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.spinmes2 = New System.Windows.Forms.NumericUpDown()
        Me.spinmes1 = New System.Windows.Forms.NumericUpDown()
        Me.spinaño = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnconsultaresumen = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.btncerarr = New System.Windows.Forms.Button()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.spinmes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinmes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinaño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnConsultar
        '
        Me.btnConsultar.Location = New System.Drawing.Point(287, 26)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(92, 41)
        Me.btnConsultar.TabIndex = 0
        Me.btnConsultar.Text = "Consultar"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'dtfecha1
        '
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(9, 45)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(121, 22)
        Me.dtfecha1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(149, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Fecha Final"
        '
        'dtfecha2
        '
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(152, 45)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(112, 22)
        Me.dtfecha2.TabIndex = 4
        '
        'dgvdatos
        '
        Me.dgvdatos.AllowUserToAddRows = False
        Me.dgvdatos.AllowUserToDeleteRows = False
        Me.dgvdatos.AllowUserToOrderColumns = True
        Me.dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdatos.Location = New System.Drawing.Point(13, 85)
        Me.dgvdatos.Name = "dgvdatos"
        Me.dgvdatos.ReadOnly = True
        Me.dgvdatos.RowHeadersVisible = False
        Me.dgvdatos.RowHeadersWidth = 51
        Me.dgvdatos.RowTemplate.Height = 24
        Me.dgvdatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdatos.Size = New System.Drawing.Size(969, 562)
        Me.dgvdatos.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtfecha1)
        Me.GroupBox1.Controls.Add(Me.btnConsultar)
        Me.GroupBox1.Controls.Add(Me.dtfecha2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 73)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalles de Consumo de Respuestos"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.spinmes2)
        Me.GroupBox2.Controls.Add(Me.spinmes1)
        Me.GroupBox2.Controls.Add(Me.spinaño)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btnconsultaresumen)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(404, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(353, 73)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resumen de Gastos x Unidad"
        '
        'spinmes2
        '
        Me.spinmes2.Location = New System.Drawing.Point(153, 41)
        Me.spinmes2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.spinmes2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinmes2.Name = "spinmes2"
        Me.spinmes2.Size = New System.Drawing.Size(46, 22)
        Me.spinmes2.TabIndex = 6
        Me.spinmes2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'spinmes1
        '
        Me.spinmes1.Location = New System.Drawing.Point(85, 42)
        Me.spinmes1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.spinmes1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinmes1.Name = "spinmes1"
        Me.spinmes1.Size = New System.Drawing.Size(46, 22)
        Me.spinmes1.TabIndex = 5
        Me.spinmes1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'spinaño
        '
        Me.spinaño.Location = New System.Drawing.Point(7, 42)
        Me.spinaño.Maximum = New Decimal(New Integer() {2080, 0, 0, 0})
        Me.spinaño.Minimum = New Decimal(New Integer() {2020, 0, 0, 0})
        Me.spinaño.Name = "spinaño"
        Me.spinaño.Size = New System.Drawing.Size(72, 22)
        Me.spinaño.TabIndex = 4
        Me.spinaño.Value = New Decimal(New Integer() {2022, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(150, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Mes fin"
        '
        'btnconsultaresumen
        '
        Me.btnconsultaresumen.Location = New System.Drawing.Point(219, 33)
        Me.btnconsultaresumen.Name = "btnconsultaresumen"
        Me.btnconsultaresumen.Size = New System.Drawing.Size(101, 34)
        Me.btnconsultaresumen.TabIndex = 2
        Me.btnconsultaresumen.Text = "Consultar"
        Me.btnconsultaresumen.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(82, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Mes Ini"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Años"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(781, 32)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(104, 47)
        Me.btnCerrar.TabIndex = 8
        Me.btnCerrar.Text = "Exportar"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'btncerarr
        '
        Me.btncerarr.Location = New System.Drawing.Point(891, 32)
        Me.btncerarr.Name = "btncerarr"
        Me.btncerarr.Size = New System.Drawing.Size(91, 47)
        Me.btncerarr.TabIndex = 9
        Me.btncerarr.Text = "Cerrar"
        Me.btncerarr.UseVisualStyleBackColor = True
        '
        'FrmConsultaDespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(994, 659)
        Me.Controls.Add(Me.btncerarr)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvdatos)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConsultaDespacho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta despachos de Repuestos"
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.spinmes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinmes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinaño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnConsultar As Button
    Friend WithEvents dtfecha1 As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents dtfecha2 As DateTimePicker
    Friend WithEvents dgvdatos As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents spinmes2 As NumericUpDown
    Friend WithEvents spinmes1 As NumericUpDown
    Friend WithEvents spinaño As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents btnconsultaresumen As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btnCerrar As Button
    Friend WithEvents btncerarr As Button
End Class
