<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLiquidaciones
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLiq_id = New System.Windows.Forms.Label()
        Me.btnNuevaAgencia = New System.Windows.Forms.Button()
        Me.cboagencia = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.btnagregar = New System.Windows.Forms.Button()
        Me.gridLiquidacion = New System.Windows.Forms.DataGridView()
        Me.liq_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VentaBruta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VtaDepositos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VtaTarjetas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Efectivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gastos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Neto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridLiquidacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLiq_id)
        Me.GroupBox1.Controls.Add(Me.btnNuevaAgencia)
        Me.GroupBox1.Controls.Add(Me.cboagencia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.btnConsultar)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1056, 62)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblLiq_id
        '
        Me.lblLiq_id.AutoSize = True
        Me.lblLiq_id.Location = New System.Drawing.Point(535, 35)
        Me.lblLiq_id.Name = "lblLiq_id"
        Me.lblLiq_id.Size = New System.Drawing.Size(23, 16)
        Me.lblLiq_id.TabIndex = 52
        Me.lblLiq_id.Text = "00"
        '
        'btnNuevaAgencia
        '
        Me.btnNuevaAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaAgencia.Location = New System.Drawing.Point(472, 29)
        Me.btnNuevaAgencia.Name = "btnNuevaAgencia"
        Me.btnNuevaAgencia.Size = New System.Drawing.Size(30, 23)
        Me.btnNuevaAgencia.TabIndex = 51
        Me.btnNuevaAgencia.Text = "..."
        Me.btnNuevaAgencia.UseVisualStyleBackColor = True
        '
        'cboagencia
        '
        Me.cboagencia.FormattingEnabled = True
        Me.cboagencia.Location = New System.Drawing.Point(269, 28)
        Me.cboagencia.Name = "cboagencia"
        Me.cboagencia.Size = New System.Drawing.Size(200, 24)
        Me.cboagencia.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(266, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Agencia"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(141, 30)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(112, 22)
        Me.DateTimePicker2.TabIndex = 3
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(7, 31)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(125, 22)
        Me.DateTimePicker1.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(956, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 41)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Grafico"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(841, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 41)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Informe"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(720, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 41)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Exportar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnConsultar
        '
        Me.btnConsultar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnConsultar.ForeColor = System.Drawing.Color.White
        Me.btnConsultar.Location = New System.Drawing.Point(602, 19)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(98, 41)
        Me.btnConsultar.TabIndex = 1
        Me.btnConsultar.Text = "Consultar"
        Me.btnConsultar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Fecha Inicial :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fecha Inicial :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1062, 52)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "CONTROL DE LIQUIDACIONES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btncerrar
        '
        Me.btncerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncerrar.ForeColor = System.Drawing.Color.White
        Me.btncerrar.Location = New System.Drawing.Point(974, 0)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(88, 52)
        Me.btncerrar.TabIndex = 1
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = False
        '
        'btnEditar
        '
        Me.btnEditar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditar.ForeColor = System.Drawing.Color.White
        Me.btnEditar.Location = New System.Drawing.Point(1018, 110)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(32, 39)
        Me.btnEditar.TabIndex = 1
        Me.btnEditar.Text = "E"
        Me.btnEditar.UseVisualStyleBackColor = False
        '
        'btnagregar
        '
        Me.btnagregar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnagregar.ForeColor = System.Drawing.Color.White
        Me.btnagregar.Location = New System.Drawing.Point(988, 110)
        Me.btnagregar.Name = "btnagregar"
        Me.btnagregar.Size = New System.Drawing.Size(31, 40)
        Me.btnagregar.TabIndex = 1
        Me.btnagregar.Text = "+"
        Me.btnagregar.UseVisualStyleBackColor = False
        '
        'gridLiquidacion
        '
        Me.gridLiquidacion.AllowUserToAddRows = False
        Me.gridLiquidacion.AllowUserToDeleteRows = False
        Me.gridLiquidacion.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridLiquidacion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridLiquidacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridLiquidacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.liq_id, Me.Fecha, Me.Agencia, Me.VentaBruta, Me.VtaDepositos, Me.VtaTarjetas, Me.Efectivo, Me.Gastos, Me.Neto})
        Me.gridLiquidacion.Location = New System.Drawing.Point(6, 120)
        Me.gridLiquidacion.Name = "gridLiquidacion"
        Me.gridLiquidacion.ReadOnly = True
        Me.gridLiquidacion.RowHeadersVisible = False
        Me.gridLiquidacion.RowHeadersWidth = 51
        Me.gridLiquidacion.RowTemplate.Height = 24
        Me.gridLiquidacion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridLiquidacion.Size = New System.Drawing.Size(1044, 535)
        Me.gridLiquidacion.TabIndex = 2
        '
        'liq_id
        '
        Me.liq_id.DataPropertyName = "liq_id"
        Me.liq_id.HeaderText = "NroMov"
        Me.liq_id.MinimumWidth = 20
        Me.liq_id.Name = "liq_id"
        Me.liq_id.ReadOnly = True
        Me.liq_id.Width = 20
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.MinimumWidth = 6
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 80
        '
        'Agencia
        '
        Me.Agencia.DataPropertyName = "Agencia"
        Me.Agencia.HeaderText = "Agencia"
        Me.Agencia.MinimumWidth = 6
        Me.Agencia.Name = "Agencia"
        Me.Agencia.ReadOnly = True
        Me.Agencia.Width = 200
        '
        'VentaBruta
        '
        Me.VentaBruta.DataPropertyName = "VentaTotal"
        Me.VentaBruta.HeaderText = "Venta Total"
        Me.VentaBruta.MinimumWidth = 6
        Me.VentaBruta.Name = "VentaBruta"
        Me.VentaBruta.ReadOnly = True
        Me.VentaBruta.Width = 125
        '
        'VtaDepositos
        '
        Me.VtaDepositos.DataPropertyName = "Depositos"
        Me.VtaDepositos.HeaderText = "Depositos"
        Me.VtaDepositos.MinimumWidth = 6
        Me.VtaDepositos.Name = "VtaDepositos"
        Me.VtaDepositos.ReadOnly = True
        Me.VtaDepositos.Width = 125
        '
        'VtaTarjetas
        '
        Me.VtaTarjetas.DataPropertyName = "Tarjetas"
        Me.VtaTarjetas.HeaderText = "Tarj/Boucher"
        Me.VtaTarjetas.MinimumWidth = 6
        Me.VtaTarjetas.Name = "VtaTarjetas"
        Me.VtaTarjetas.ReadOnly = True
        Me.VtaTarjetas.Width = 125
        '
        'Efectivo
        '
        Me.Efectivo.DataPropertyName = "Efectivo"
        Me.Efectivo.HeaderText = "Efectivo"
        Me.Efectivo.MinimumWidth = 6
        Me.Efectivo.Name = "Efectivo"
        Me.Efectivo.ReadOnly = True
        Me.Efectivo.Width = 125
        '
        'Gastos
        '
        Me.Gastos.DataPropertyName = "Gastos"
        Me.Gastos.HeaderText = "Gastos"
        Me.Gastos.MinimumWidth = 6
        Me.Gastos.Name = "Gastos"
        Me.Gastos.ReadOnly = True
        Me.Gastos.Width = 125
        '
        'Neto
        '
        Me.Neto.DataPropertyName = "Neto"
        Me.Neto.HeaderText = "Neto"
        Me.Neto.MinimumWidth = 6
        Me.Neto.Name = "Neto"
        Me.Neto.ReadOnly = True
        Me.Neto.Width = 125
        '
        'FrmLiquidaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1062, 667)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnagregar)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.gridLiquidacion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmLiquidaciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gridLiquidacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btncerrar As Button
    Friend WithEvents btnagregar As Button
    Friend WithEvents btnEditar As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents btnConsultar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents gridLiquidacion As DataGridView
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents cboagencia As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnNuevaAgencia As Button
    Friend WithEvents lblLiq_id As Label
    Friend WithEvents liq_id As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Agencia As DataGridViewTextBoxColumn
    Friend WithEvents VentaBruta As DataGridViewTextBoxColumn
    Friend WithEvents VtaDepositos As DataGridViewTextBoxColumn
    Friend WithEvents VtaTarjetas As DataGridViewTextBoxColumn
    Friend WithEvents Efectivo As DataGridViewTextBoxColumn
    Friend WithEvents Gastos As DataGridViewTextBoxColumn
    Friend WithEvents Neto As DataGridViewTextBoxColumn
End Class
