<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOTActividad
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblbusid = New System.Windows.Forms.Label()
        Me.LblActId = New System.Windows.Forms.Label()
        Me.Lblplaca = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnagregar = New System.Windows.Forms.Button()
        Me.RdbPendiente = New System.Windows.Forms.RadioButton()
        Me.RdbFinalizado = New System.Windows.Forms.RadioButton()
        Me.RdbProceso = New System.Windows.Forms.RadioButton()
        Me.RdbTodos = New System.Windows.Forms.RadioButton()
        Me.lblmodelo = New System.Windows.Forms.Label()
        Me.lblunidad = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblot = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.Act_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tiempo_Ejec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaTermino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Km_Rev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fec_Rev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoT = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblbusid)
        Me.GroupBox1.Controls.Add(Me.LblActId)
        Me.GroupBox1.Controls.Add(Me.Lblplaca)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnEliminar)
        Me.GroupBox1.Controls.Add(Me.btncerrar)
        Me.GroupBox1.Controls.Add(Me.btnagregar)
        Me.GroupBox1.Controls.Add(Me.RdbPendiente)
        Me.GroupBox1.Controls.Add(Me.RdbFinalizado)
        Me.GroupBox1.Controls.Add(Me.RdbProceso)
        Me.GroupBox1.Controls.Add(Me.RdbTodos)
        Me.GroupBox1.Controls.Add(Me.lblmodelo)
        Me.GroupBox1.Controls.Add(Me.lblunidad)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblot)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1191, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblbusid
        '
        Me.lblbusid.AutoSize = True
        Me.lblbusid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbusid.Location = New System.Drawing.Point(1113, 58)
        Me.lblbusid.Name = "lblbusid"
        Me.lblbusid.Size = New System.Drawing.Size(38, 15)
        Me.lblbusid.TabIndex = 16
        Me.lblbusid.Text = "Busid"
        '
        'LblActId
        '
        Me.LblActId.AutoSize = True
        Me.LblActId.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActId.Location = New System.Drawing.Point(1152, 58)
        Me.LblActId.Name = "LblActId"
        Me.LblActId.Size = New System.Drawing.Size(33, 15)
        Me.LblActId.TabIndex = 15
        Me.LblActId.Text = "ActId"
        '
        'Lblplaca
        '
        Me.Lblplaca.AutoSize = True
        Me.Lblplaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblplaca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lblplaca.Location = New System.Drawing.Point(321, 17)
        Me.Lblplaca.Name = "Lblplaca"
        Me.Lblplaca.Size = New System.Drawing.Size(72, 18)
        Me.Lblplaca.TabIndex = 14
        Me.Lblplaca.Text = "LblPlaca"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 18)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Placa :"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Location = New System.Drawing.Point(994, 24)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(92, 35)
        Me.BtnEliminar.TabIndex = 12
        Me.BtnEliminar.Text = "Eliminar..."
        Me.BtnEliminar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(1098, 24)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(85, 35)
        Me.btncerrar.TabIndex = 11
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnagregar
        '
        Me.btnagregar.Location = New System.Drawing.Point(890, 24)
        Me.btnagregar.Name = "btnagregar"
        Me.btnagregar.Size = New System.Drawing.Size(92, 35)
        Me.btnagregar.TabIndex = 10
        Me.btnagregar.Text = "Agregar..."
        Me.btnagregar.UseVisualStyleBackColor = True
        '
        'RdbPendiente
        '
        Me.RdbPendiente.AutoSize = True
        Me.RdbPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbPendiente.Location = New System.Drawing.Point(165, 47)
        Me.RdbPendiente.Name = "RdbPendiente"
        Me.RdbPendiente.Size = New System.Drawing.Size(131, 29)
        Me.RdbPendiente.TabIndex = 9
        Me.RdbPendiente.TabStop = True
        Me.RdbPendiente.Text = "Pendientes"
        Me.RdbPendiente.UseVisualStyleBackColor = True
        '
        'RdbFinalizado
        '
        Me.RdbFinalizado.AutoSize = True
        Me.RdbFinalizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbFinalizado.Location = New System.Drawing.Point(295, 47)
        Me.RdbFinalizado.Name = "RdbFinalizado"
        Me.RdbFinalizado.Size = New System.Drawing.Size(122, 29)
        Me.RdbFinalizado.TabIndex = 8
        Me.RdbFinalizado.TabStop = True
        Me.RdbFinalizado.Text = "Finalizado"
        Me.RdbFinalizado.UseVisualStyleBackColor = True
        '
        'RdbProceso
        '
        Me.RdbProceso.AutoSize = True
        Me.RdbProceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbProceso.Location = New System.Drawing.Point(29, 47)
        Me.RdbProceso.Name = "RdbProceso"
        Me.RdbProceso.Size = New System.Drawing.Size(134, 29)
        Me.RdbProceso.TabIndex = 7
        Me.RdbProceso.TabStop = True
        Me.RdbProceso.Text = "En Proceso"
        Me.RdbProceso.UseVisualStyleBackColor = True
        '
        'RdbTodos
        '
        Me.RdbTodos.AutoSize = True
        Me.RdbTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbTodos.Location = New System.Drawing.Point(429, 47)
        Me.RdbTodos.Name = "RdbTodos"
        Me.RdbTodos.Size = New System.Drawing.Size(89, 29)
        Me.RdbTodos.TabIndex = 6
        Me.RdbTodos.TabStop = True
        Me.RdbTodos.Text = "Todas"
        Me.RdbTodos.UseVisualStyleBackColor = True
        '
        'lblmodelo
        '
        Me.lblmodelo.AutoSize = True
        Me.lblmodelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmodelo.Location = New System.Drawing.Point(466, 17)
        Me.lblmodelo.Name = "lblmodelo"
        Me.lblmodelo.Size = New System.Drawing.Size(57, 18)
        Me.lblmodelo.TabIndex = 5
        Me.lblmodelo.Text = "Label6"
        '
        'lblunidad
        '
        Me.lblunidad.AutoSize = True
        Me.lblunidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblunidad.Location = New System.Drawing.Point(192, 17)
        Me.lblunidad.Name = "lblunidad"
        Me.lblunidad.Size = New System.Drawing.Size(57, 18)
        Me.lblunidad.TabIndex = 4
        Me.lblunidad.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(411, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Modelo :"
        '
        'lblot
        '
        Me.lblot.AutoSize = True
        Me.lblot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblot.Location = New System.Drawing.Point(76, 17)
        Me.lblot.Name = "lblot"
        Me.lblot.Size = New System.Drawing.Size(57, 18)
        Me.lblot.TabIndex = 2
        Me.lblot.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(139, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Unidad :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro de OT :"
        '
        'DgvDatos
        '
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.AllowUserToDeleteRows = False
        Me.DgvDatos.AllowUserToOrderColumns = True
        Me.DgvDatos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Act_id, Me.Actividad, Me.Tiempo_Ejec, Me.NroDias, Me.FechaInicio, Me.FechaTermino, Me.Observacion, Me.Estado, Me.TipoPlan, Me.Km_Rev, Me.Fec_Rev, Me.EstadoT})
        Me.DgvDatos.Location = New System.Drawing.Point(5, 92)
        Me.DgvDatos.MultiSelect = False
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.ReadOnly = True
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.RowHeadersWidth = 51
        Me.DgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.Size = New System.Drawing.Size(1228, 441)
        Me.DgvDatos.TabIndex = 1
        '
        'Act_id
        '
        Me.Act_id.DataPropertyName = "Act_id"
        Me.Act_id.HeaderText = "Act_id"
        Me.Act_id.MinimumWidth = 2
        Me.Act_id.Name = "Act_id"
        Me.Act_id.ReadOnly = True
        Me.Act_id.Width = 2
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.MinimumWidth = 6
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 350
        '
        'Tiempo_Ejec
        '
        Me.Tiempo_Ejec.DataPropertyName = "Tiempo_Ejec"
        Me.Tiempo_Ejec.HeaderText = "Tiempo Ejec"
        Me.Tiempo_Ejec.MinimumWidth = 6
        Me.Tiempo_Ejec.Name = "Tiempo_Ejec"
        Me.Tiempo_Ejec.ReadOnly = True
        Me.Tiempo_Ejec.Width = 60
        '
        'NroDias
        '
        Me.NroDias.DataPropertyName = "NroDias"
        Me.NroDias.HeaderText = "Dias"
        Me.NroDias.MinimumWidth = 6
        Me.NroDias.Name = "NroDias"
        Me.NroDias.ReadOnly = True
        Me.NroDias.Width = 50
        '
        'FechaInicio
        '
        Me.FechaInicio.DataPropertyName = "FechaInicio"
        Me.FechaInicio.HeaderText = "FechaInicio"
        Me.FechaInicio.MinimumWidth = 6
        Me.FechaInicio.Name = "FechaInicio"
        Me.FechaInicio.ReadOnly = True
        Me.FechaInicio.Width = 80
        '
        'FechaTermino
        '
        Me.FechaTermino.DataPropertyName = "FechaTermino"
        Me.FechaTermino.HeaderText = "FechaTermino"
        Me.FechaTermino.MinimumWidth = 6
        Me.FechaTermino.Name = "FechaTermino"
        Me.FechaTermino.ReadOnly = True
        Me.FechaTermino.Width = 80
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observacion"
        Me.Observacion.HeaderText = "Observacion"
        Me.Observacion.MinimumWidth = 6
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 200
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'TipoPlan
        '
        Me.TipoPlan.DataPropertyName = "TipoPlan"
        Me.TipoPlan.HeaderText = "TipoPlan"
        Me.TipoPlan.MinimumWidth = 6
        Me.TipoPlan.Name = "TipoPlan"
        Me.TipoPlan.ReadOnly = True
        Me.TipoPlan.Width = 60
        '
        'Km_Rev
        '
        Me.Km_Rev.DataPropertyName = "Km_Rev"
        Me.Km_Rev.HeaderText = "Km_Rev"
        Me.Km_Rev.MinimumWidth = 6
        Me.Km_Rev.Name = "Km_Rev"
        Me.Km_Rev.ReadOnly = True
        Me.Km_Rev.Width = 80
        '
        'Fec_Rev
        '
        Me.Fec_Rev.DataPropertyName = "Fec_Rev"
        Me.Fec_Rev.HeaderText = "Fec_Rev"
        Me.Fec_Rev.MinimumWidth = 6
        Me.Fec_Rev.Name = "Fec_Rev"
        Me.Fec_Rev.ReadOnly = True
        Me.Fec_Rev.Width = 80
        '
        'EstadoT
        '
        Me.EstadoT.DataPropertyName = "EstadoTiempo"
        Me.EstadoT.HeaderText = "Estado T"
        Me.EstadoT.MinimumWidth = 6
        Me.EstadoT.Name = "EstadoT"
        Me.EstadoT.ReadOnly = True
        Me.EstadoT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EstadoT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EstadoT.Width = 125
        '
        'FrmOTActividad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1237, 558)
        Me.Controls.Add(Me.DgvDatos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmOTActividad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Actividades por OT"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btncerrar As Button
    Friend WithEvents btnagregar As Button
    Friend WithEvents RdbPendiente As RadioButton
    Friend WithEvents RdbFinalizado As RadioButton
    Friend WithEvents RdbProceso As RadioButton
    Friend WithEvents RdbTodos As RadioButton
    Friend WithEvents lblmodelo As Label
    Friend WithEvents lblunidad As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblot As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents LblActId As Label
    Friend WithEvents Lblplaca As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblbusid As Label
    Friend WithEvents Act_id As DataGridViewTextBoxColumn
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Tiempo_Ejec As DataGridViewTextBoxColumn
    Friend WithEvents NroDias As DataGridViewTextBoxColumn
    Friend WithEvents FechaInicio As DataGridViewTextBoxColumn
    Friend WithEvents FechaTermino As DataGridViewTextBoxColumn
    Friend WithEvents Observacion As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents TipoPlan As DataGridViewTextBoxColumn
    Friend WithEvents Km_Rev As DataGridViewTextBoxColumn
    Friend WithEvents Fec_Rev As DataGridViewTextBoxColumn
    Friend WithEvents EstadoT As DataGridViewButtonColumn
End Class
