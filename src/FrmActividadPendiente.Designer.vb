<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActividadPendiente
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
        Me.DgvPendientes = New System.Windows.Forms.DataGridView()
        Me.ot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.km = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPLan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkFiltro = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboSede = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.DgvPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvPendientes
        '
        Me.DgvPendientes.AllowUserToAddRows = False
        Me.DgvPendientes.AllowUserToDeleteRows = False
        Me.DgvPendientes.AllowUserToOrderColumns = True
        Me.DgvPendientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPendientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ot, Me.FechaOt, Me.km, Me.Placa, Me.TipoPLan, Me.Actividad, Me.FechaInicio})
        Me.DgvPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPendientes.Location = New System.Drawing.Point(0, 0)
        Me.DgvPendientes.Name = "DgvPendientes"
        Me.DgvPendientes.ReadOnly = True
        Me.DgvPendientes.RowHeadersVisible = False
        Me.DgvPendientes.Size = New System.Drawing.Size(928, 464)
        Me.DgvPendientes.TabIndex = 0
        '
        'ot
        '
        Me.ot.DataPropertyName = "ot"
        Me.ot.HeaderText = "OT"
        Me.ot.Name = "ot"
        Me.ot.ReadOnly = True
        '
        'FechaOt
        '
        Me.FechaOt.DataPropertyName = "FechaOt"
        Me.FechaOt.HeaderText = "Fecha OT"
        Me.FechaOt.Name = "FechaOt"
        Me.FechaOt.ReadOnly = True
        '
        'km
        '
        Me.km.DataPropertyName = "km"
        Me.km.HeaderText = "KM"
        Me.km.Name = "km"
        Me.km.ReadOnly = True
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        '
        'TipoPLan
        '
        Me.TipoPLan.DataPropertyName = "TipoPLan"
        Me.TipoPLan.HeaderText = "Tipo Plan"
        Me.TipoPLan.Name = "TipoPLan"
        Me.TipoPLan.ReadOnly = True
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 300
        '
        'FechaInicio
        '
        Me.FechaInicio.DataPropertyName = "FechaInicio"
        Me.FechaInicio.HeaderText = "Fecha Inicio"
        Me.FechaInicio.Name = "FechaInicio"
        Me.FechaInicio.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkFiltro)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.CboSede)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CboPlaca)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(928, 45)
        Me.Panel1.TabIndex = 1
        '
        'ChkFiltro
        '
        Me.ChkFiltro.AutoSize = True
        Me.ChkFiltro.Checked = True
        Me.ChkFiltro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFiltro.Location = New System.Drawing.Point(808, 14)
        Me.ChkFiltro.Name = "ChkFiltro"
        Me.ChkFiltro.Size = New System.Drawing.Size(66, 17)
        Me.ChkFiltro.TabIndex = 25
        Me.ChkFiltro.Text = "Sin Filtro"
        Me.ChkFiltro.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(625, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Sede :"
        '
        'CboSede
        '
        Me.CboSede.FormattingEnabled = True
        Me.CboSede.Location = New System.Drawing.Point(665, 10)
        Me.CboSede.Name = "CboSede"
        Me.CboSede.Size = New System.Drawing.Size(121, 21)
        Me.CboSede.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(449, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Placa :"
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(491, 10)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(121, 21)
        Me.CboPlaca.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(306, 26)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "ACTIVIDADES PENDIENTES"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvPendientes)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(928, 464)
        Me.Panel2.TabIndex = 2
        '
        'FrmActividadPendiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 509)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmActividadPendiente"
        Me.Text = "Actividades Pendientes"
        CType(Me.DgvPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DgvPendientes As DataGridView
    Friend WithEvents ot As DataGridViewTextBoxColumn
    Friend WithEvents FechaOt As DataGridViewTextBoxColumn
    Friend WithEvents km As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents TipoPLan As DataGridViewTextBoxColumn
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents FechaInicio As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ChkFiltro As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CboSede As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents Label2 As Label
End Class
