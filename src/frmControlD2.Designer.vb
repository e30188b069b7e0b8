<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlD2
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.dgvCombustible = New System.Windows.Forms.DataGridView()
        Me.Dgvdatos = New System.Windows.Forms.DataGridView()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Viajes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GlsAbastecidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GlsProgramados = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaInicial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaFinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmdkms = New System.Windows.Forms.Button()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        CType(Me.dgvCombustible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ingresar Fecha :"
        '
        'dtFecha
        '
        Me.dtFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(135, 10)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(128, 23)
        Me.dtFecha.TabIndex = 1
        '
        'btnConsultar
        '
        Me.btnConsultar.Location = New System.Drawing.Point(339, 7)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(90, 25)
        Me.btnConsultar.TabIndex = 2
        Me.btnConsultar.Text = "Consulta D2"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'dgvCombustible
        '
        Me.dgvCombustible.AllowUserToAddRows = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCombustible.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCombustible.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCombustible.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvCombustible.Location = New System.Drawing.Point(799, 27)
        Me.dgvCombustible.Name = "dgvCombustible"
        Me.dgvCombustible.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCombustible.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvCombustible.Size = New System.Drawing.Size(163, 86)
        Me.dgvCombustible.TabIndex = 3
        '
        'Dgvdatos
        '
        Me.Dgvdatos.AllowUserToAddRows = False
        Me.Dgvdatos.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgvdatos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.Dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgvdatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa, Me.bus, Me.Viajes, Me.Kms, Me.GlsAbastecidos, Me.GlsProgramados, Me.Diferencia, Me.FechaInicial, Me.FechaFinal})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgvdatos.DefaultCellStyle = DataGridViewCellStyle15
        Me.Dgvdatos.Location = New System.Drawing.Point(9, 39)
        Me.Dgvdatos.Name = "Dgvdatos"
        Me.Dgvdatos.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgvdatos.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.Dgvdatos.RowHeadersVisible = False
        Me.Dgvdatos.Size = New System.Drawing.Size(738, 451)
        Me.Dgvdatos.TabIndex = 4
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "bus_Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 2
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 80
        '
        'bus
        '
        Me.bus.DataPropertyName = "bus_nro"
        Me.bus.HeaderText = "Unid"
        Me.bus.Name = "bus"
        Me.bus.ReadOnly = True
        Me.bus.Width = 60
        '
        'Viajes
        '
        Me.Viajes.HeaderText = "Viajes"
        Me.Viajes.Name = "Viajes"
        Me.Viajes.ReadOnly = True
        Me.Viajes.Width = 60
        '
        'Kms
        '
        Me.Kms.HeaderText = "Kms"
        Me.Kms.Name = "Kms"
        Me.Kms.ReadOnly = True
        Me.Kms.Width = 60
        '
        'GlsAbastecidos
        '
        Me.GlsAbastecidos.HeaderText = "GlsAbastecidos"
        Me.GlsAbastecidos.Name = "GlsAbastecidos"
        Me.GlsAbastecidos.ReadOnly = True
        Me.GlsAbastecidos.Width = 80
        '
        'GlsProgramados
        '
        Me.GlsProgramados.HeaderText = "GlsProgramados"
        Me.GlsProgramados.Name = "GlsProgramados"
        Me.GlsProgramados.ReadOnly = True
        Me.GlsProgramados.Width = 80
        '
        'Diferencia
        '
        Me.Diferencia.HeaderText = "Diferencia"
        Me.Diferencia.Name = "Diferencia"
        Me.Diferencia.ReadOnly = True
        Me.Diferencia.Width = 80
        '
        'FechaInicial
        '
        Me.FechaInicial.HeaderText = "Fecha Inicial"
        Me.FechaInicial.Name = "FechaInicial"
        Me.FechaInicial.ReadOnly = True
        '
        'FechaFinal
        '
        Me.FechaFinal.HeaderText = "Fecha Final"
        Me.FechaFinal.Name = "FechaFinal"
        Me.FechaFinal.ReadOnly = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(773, 266)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(398, 98)
        Me.DataGridView1.TabIndex = 5
        '
        'cmdkms
        '
        Me.cmdkms.Location = New System.Drawing.Point(443, 7)
        Me.cmdkms.Name = "cmdkms"
        Me.cmdkms.Size = New System.Drawing.Size(90, 25)
        Me.cmdkms.TabIndex = 6
        Me.cmdkms.Text = "Consulta Kms"
        Me.cmdkms.UseVisualStyleBackColor = True
        '
        'btnexportar
        '
        Me.btnexportar.Location = New System.Drawing.Point(547, 7)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(90, 25)
        Me.btnexportar.TabIndex = 7
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(651, 7)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(90, 25)
        Me.btncerrar.TabIndex = 8
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'frmControlD2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 496)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnexportar)
        Me.Controls.Add(Me.cmdkms)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Dgvdatos)
        Me.Controls.Add(Me.dgvCombustible)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmControlD2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de D2"
        CType(Me.dgvCombustible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dtFecha As DateTimePicker
    Friend WithEvents btnConsultar As Button
    Friend WithEvents dgvCombustible As DataGridView
    Friend WithEvents Dgvdatos As DataGridView
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents bus As DataGridViewTextBoxColumn
    Friend WithEvents Viajes As DataGridViewTextBoxColumn
    Friend WithEvents Kms As DataGridViewTextBoxColumn
    Friend WithEvents GlsAbastecidos As DataGridViewTextBoxColumn
    Friend WithEvents GlsProgramados As DataGridViewTextBoxColumn
    Friend WithEvents Diferencia As DataGridViewTextBoxColumn
    Friend WithEvents FechaInicial As DataGridViewTextBoxColumn
    Friend WithEvents FechaFinal As DataGridViewTextBoxColumn
    Friend WithEvents cmdkms As Button
    Friend WithEvents btnexportar As Button
    Friend WithEvents btncerrar As Button
End Class
