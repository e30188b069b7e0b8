<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaKms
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
        Me.DTFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.DtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.cboLocal = New System.Windows.Forms.ComboBox()
        Me.chktodos = New System.Windows.Forms.CheckBox()
        Me.chkunidades = New System.Windows.Forms.CheckBox()
        Me.txtunidad = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnConsultar
        '
        Me.btnConsultar.Location = New System.Drawing.Point(639, 22)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(69, 23)
        Me.btnConsultar.TabIndex = 14
        Me.btnConsultar.Text = "Consultar"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'DTFechaFinal
        '
        Me.DTFechaFinal.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DTFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFechaFinal.Location = New System.Drawing.Point(168, 25)
        Me.DTFechaFinal.Name = "DTFechaFinal"
        Me.DTFechaFinal.Size = New System.Drawing.Size(130, 20)
        Me.DTFechaFinal.TabIndex = 13
        '
        'DtFechaInicio
        '
        Me.DtFechaInicio.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtFechaInicio.Location = New System.Drawing.Point(13, 25)
        Me.DtFechaInicio.Name = "DtFechaInicio"
        Me.DtFechaInicio.Size = New System.Drawing.Size(149, 20)
        Me.DtFechaInicio.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(165, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Fecha Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Fecha de Inicio"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(7, 55)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(827, 420)
        Me.DataGridView1.TabIndex = 10
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(784, 22)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(56, 23)
        Me.btncerrar.TabIndex = 16
        Me.btncerrar.Text = "&Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnexportar
        '
        Me.btnexportar.Location = New System.Drawing.Point(714, 22)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(64, 23)
        Me.btnexportar.TabIndex = 15
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = True
        '
        'cboLocal
        '
        Me.cboLocal.FormattingEnabled = True
        Me.cboLocal.Location = New System.Drawing.Point(304, 25)
        Me.cboLocal.Name = "cboLocal"
        Me.cboLocal.Size = New System.Drawing.Size(193, 21)
        Me.cboLocal.TabIndex = 18
        '
        'chktodos
        '
        Me.chktodos.AutoSize = True
        Me.chktodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chktodos.Location = New System.Drawing.Point(304, 5)
        Me.chktodos.Name = "chktodos"
        Me.chktodos.Size = New System.Drawing.Size(141, 17)
        Me.chktodos.TabIndex = 19
        Me.chktodos.Text = "Ver Todas las sedes"
        Me.chktodos.UseVisualStyleBackColor = True
        '
        'chkunidades
        '
        Me.chkunidades.AutoSize = True
        Me.chkunidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkunidades.Location = New System.Drawing.Point(516, 4)
        Me.chkunidades.Name = "chkunidades"
        Me.chkunidades.Size = New System.Drawing.Size(100, 17)
        Me.chkunidades.TabIndex = 20
        Me.chkunidades.Text = "Ver unidades"
        Me.chkunidades.UseVisualStyleBackColor = True
        '
        'txtunidad
        '
        Me.txtunidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtunidad.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.txtunidad.Location = New System.Drawing.Point(516, 25)
        Me.txtunidad.Name = "txtunidad"
        Me.txtunidad.Size = New System.Drawing.Size(81, 23)
        Me.txtunidad.TabIndex = 21
        '
        'FrmConsultaKms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 484)
        Me.Controls.Add(Me.txtunidad)
        Me.Controls.Add(Me.chkunidades)
        Me.Controls.Add(Me.chktodos)
        Me.Controls.Add(Me.cboLocal)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.DTFechaFinal)
        Me.Controls.Add(Me.DtFechaInicio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnexportar)
        Me.Name = "FrmConsultaKms"
        Me.Text = "Consulta de Kilometrajes"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnConsultar As System.Windows.Forms.Button
    Friend WithEvents DTFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnexportar As System.Windows.Forms.Button
    Friend WithEvents cboLocal As System.Windows.Forms.ComboBox
    Friend WithEvents chktodos As System.Windows.Forms.CheckBox
    Friend WithEvents chkunidades As System.Windows.Forms.CheckBox
    Friend WithEvents txtunidad As System.Windows.Forms.TextBox
End Class
