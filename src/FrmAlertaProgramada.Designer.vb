<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAlertaProgramada
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DgvAlertaxFecha = New System.Windows.Forms.DataGridView()
        Me.Placa1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fec_Rev1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMant1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DgvAlertaxKm = New System.Windows.Forms.DataGridView()
        Me.Placa2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMant2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorSemaforo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboSedes = New System.Windows.Forms.ComboBox()
        Me.BtnVerTodos = New System.Windows.Forms.Button()
        Me.LblAlerta = New System.Windows.Forms.Label()
        Me.LblVigente = New System.Windows.Forms.Label()
        Me.LblUrgente = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnVerPLaca = New System.Windows.Forms.Button()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkFiltro = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DgvAlertaxFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DgvAlertaxKm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1070, 463)
        Me.Panel2.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1064, 459)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DgvAlertaxFecha)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1056, 430)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Vencimiento por Fecha"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DgvAlertaxFecha
        '
        Me.DgvAlertaxFecha.AllowUserToAddRows = False
        Me.DgvAlertaxFecha.AllowUserToDeleteRows = False
        Me.DgvAlertaxFecha.AllowUserToOrderColumns = True
        Me.DgvAlertaxFecha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAlertaxFecha.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa1, Me.Fec_Rev1, Me.Actividad1, Me.Sistema1, Me.Area1, Me.TipoMant1})
        Me.DgvAlertaxFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAlertaxFecha.Location = New System.Drawing.Point(3, 3)
        Me.DgvAlertaxFecha.Name = "DgvAlertaxFecha"
        Me.DgvAlertaxFecha.ReadOnly = True
        Me.DgvAlertaxFecha.RowHeadersVisible = False
        Me.DgvAlertaxFecha.Size = New System.Drawing.Size(1050, 424)
        Me.DgvAlertaxFecha.TabIndex = 0
        '
        'Placa1
        '
        Me.Placa1.DataPropertyName = "Placa"
        Me.Placa1.HeaderText = "Placa"
        Me.Placa1.Name = "Placa1"
        Me.Placa1.ReadOnly = True
        Me.Placa1.Width = 80
        '
        'Fec_Rev1
        '
        Me.Fec_Rev1.DataPropertyName = "Fec_Rev"
        Me.Fec_Rev1.HeaderText = "Vencimiento"
        Me.Fec_Rev1.Name = "Fec_Rev1"
        Me.Fec_Rev1.ReadOnly = True
        Me.Fec_Rev1.Width = 90
        '
        'Actividad1
        '
        Me.Actividad1.DataPropertyName = "Actividad"
        Me.Actividad1.HeaderText = "Actividad"
        Me.Actividad1.Name = "Actividad1"
        Me.Actividad1.ReadOnly = True
        Me.Actividad1.Width = 400
        '
        'Sistema1
        '
        Me.Sistema1.DataPropertyName = "Sistema"
        Me.Sistema1.HeaderText = "Sistema"
        Me.Sistema1.Name = "Sistema1"
        Me.Sistema1.ReadOnly = True
        Me.Sistema1.Width = 200
        '
        'Area1
        '
        Me.Area1.DataPropertyName = "Area"
        Me.Area1.HeaderText = "Area"
        Me.Area1.Name = "Area1"
        Me.Area1.ReadOnly = True
        Me.Area1.Width = 110
        '
        'TipoMant1
        '
        Me.TipoMant1.DataPropertyName = "TipoMant"
        Me.TipoMant1.HeaderText = "Mantenimiento"
        Me.TipoMant1.Name = "TipoMant1"
        Me.TipoMant1.ReadOnly = True
        Me.TipoMant1.Width = 130
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DgvAlertaxKm)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1056, 430)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vencimiento por Kilometraje"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DgvAlertaxKm
        '
        Me.DgvAlertaxKm.AllowUserToAddRows = False
        Me.DgvAlertaxKm.AllowUserToDeleteRows = False
        Me.DgvAlertaxKm.AllowUserToOrderColumns = True
        Me.DgvAlertaxKm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAlertaxKm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa2, Me.DataGridViewTextBoxColumn2, Me.Actividad2, Me.Sistema2, Me.Area2, Me.TipoMant2, Me.ValorSemaforo})
        Me.DgvAlertaxKm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAlertaxKm.Location = New System.Drawing.Point(3, 3)
        Me.DgvAlertaxKm.Name = "DgvAlertaxKm"
        Me.DgvAlertaxKm.ReadOnly = True
        Me.DgvAlertaxKm.RowHeadersVisible = False
        Me.DgvAlertaxKm.Size = New System.Drawing.Size(1050, 424)
        Me.DgvAlertaxKm.TabIndex = 1
        '
        'Placa2
        '
        Me.Placa2.DataPropertyName = "Placa"
        Me.Placa2.HeaderText = "Placa"
        Me.Placa2.Name = "Placa2"
        Me.Placa2.ReadOnly = True
        Me.Placa2.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ProxRevKM"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Vencimiento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'Actividad2
        '
        Me.Actividad2.DataPropertyName = "Actividad"
        Me.Actividad2.HeaderText = "Actividad"
        Me.Actividad2.Name = "Actividad2"
        Me.Actividad2.ReadOnly = True
        Me.Actividad2.Width = 400
        '
        'Sistema2
        '
        Me.Sistema2.DataPropertyName = "Sistema"
        Me.Sistema2.HeaderText = "Sistema"
        Me.Sistema2.Name = "Sistema2"
        Me.Sistema2.ReadOnly = True
        Me.Sistema2.Width = 200
        '
        'Area2
        '
        Me.Area2.DataPropertyName = "Area"
        Me.Area2.HeaderText = "Area"
        Me.Area2.Name = "Area2"
        Me.Area2.ReadOnly = True
        Me.Area2.Width = 110
        '
        'TipoMant2
        '
        Me.TipoMant2.DataPropertyName = "TipoMant"
        Me.TipoMant2.HeaderText = "Mantenimiento"
        Me.TipoMant2.Name = "TipoMant2"
        Me.TipoMant2.ReadOnly = True
        Me.TipoMant2.Width = 130
        '
        'ValorSemaforo
        '
        Me.ValorSemaforo.DataPropertyName = "ValorSemaforo"
        Me.ValorSemaforo.HeaderText = "ValorSemaforo"
        Me.ValorSemaforo.Name = "ValorSemaforo"
        Me.ValorSemaforo.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(739, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Sede:"
        '
        'CboSedes
        '
        Me.CboSedes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSedes.FormattingEnabled = True
        Me.CboSedes.Location = New System.Drawing.Point(786, 36)
        Me.CboSedes.Name = "CboSedes"
        Me.CboSedes.Size = New System.Drawing.Size(140, 24)
        Me.CboSedes.TabIndex = 11
        '
        'BtnVerTodos
        '
        Me.BtnVerTodos.Location = New System.Drawing.Point(197, 37)
        Me.BtnVerTodos.Name = "BtnVerTodos"
        Me.BtnVerTodos.Size = New System.Drawing.Size(75, 23)
        Me.BtnVerTodos.TabIndex = 10
        Me.BtnVerTodos.Text = "Ver Todos"
        Me.BtnVerTodos.UseVisualStyleBackColor = True
        '
        'LblAlerta
        '
        Me.LblAlerta.AutoSize = True
        Me.LblAlerta.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlerta.Location = New System.Drawing.Point(1023, 58)
        Me.LblAlerta.Name = "LblAlerta"
        Me.LblAlerta.Size = New System.Drawing.Size(35, 17)
        Me.LblAlerta.TabIndex = 9
        Me.LblAlerta.Text = "888"
        '
        'LblVigente
        '
        Me.LblVigente.AutoSize = True
        Me.LblVigente.BackColor = System.Drawing.SystemColors.Control
        Me.LblVigente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVigente.Location = New System.Drawing.Point(1023, 76)
        Me.LblVigente.Name = "LblVigente"
        Me.LblVigente.Size = New System.Drawing.Size(35, 17)
        Me.LblVigente.TabIndex = 8
        Me.LblVigente.Text = "888"
        '
        'LblUrgente
        '
        Me.LblUrgente.AutoSize = True
        Me.LblUrgente.BackColor = System.Drawing.SystemColors.Control
        Me.LblUrgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUrgente.Location = New System.Drawing.Point(1023, 40)
        Me.LblUrgente.Name = "LblUrgente"
        Me.LblUrgente.Size = New System.Drawing.Size(35, 17)
        Me.LblUrgente.TabIndex = 7
        Me.LblUrgente.Text = "888"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Lime
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(958, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Vigente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(970, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Alerta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(955, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Urgente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(414, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "CONTROL DE ALERTAS PREDICTIVAS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnVerPLaca
        '
        Me.BtnVerPLaca.Location = New System.Drawing.Point(119, 37)
        Me.BtnVerPLaca.Name = "BtnVerPLaca"
        Me.BtnVerPLaca.Size = New System.Drawing.Size(75, 23)
        Me.BtnVerPLaca.TabIndex = 1
        Me.BtnVerPLaca.Text = "Filtrar"
        Me.BtnVerPLaca.UseVisualStyleBackColor = True
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlaca.Location = New System.Drawing.Point(17, 37)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(100, 23)
        Me.TxtPlaca.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkFiltro)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CboPlaca)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.DtpFecha)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CboSedes)
        Me.Panel1.Controls.Add(Me.BtnVerTodos)
        Me.Panel1.Controls.Add(Me.LblAlerta)
        Me.Panel1.Controls.Add(Me.LblVigente)
        Me.Panel1.Controls.Add(Me.LblUrgente)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.BtnVerPLaca)
        Me.Panel1.Controls.Add(Me.TxtPlaca)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1070, 37)
        Me.Panel1.TabIndex = 2
        '
        'ChkFiltro
        '
        Me.ChkFiltro.AutoSize = True
        Me.ChkFiltro.Checked = True
        Me.ChkFiltro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFiltro.Location = New System.Drawing.Point(808, 11)
        Me.ChkFiltro.Name = "ChkFiltro"
        Me.ChkFiltro.Size = New System.Drawing.Size(66, 17)
        Me.ChkFiltro.TabIndex = 19
        Me.ChkFiltro.Text = "Sin Filtro"
        Me.ChkFiltro.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(449, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Placa :"
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(491, 7)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(121, 21)
        Me.CboPlaca.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(901, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Fecha :"
        '
        'DtpFecha
        '
        Me.DtpFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecha.Location = New System.Drawing.Point(958, 6)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(103, 23)
        Me.DtpFecha.TabIndex = 13
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Semafoto"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.verde
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'FrmAlertaProgramada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1070, 500)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmAlertaProgramada"
        Me.Text = "Control de Alertas Predictivas"
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DgvAlertaxFecha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DgvAlertaxKm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents CboSedes As ComboBox
    Friend WithEvents BtnVerTodos As Button
    Friend WithEvents LblAlerta As Label
    Friend WithEvents LblVigente As Label
    Friend WithEvents LblUrgente As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnVerPLaca As Button
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents DgvAlertaxFecha As DataGridView
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label6 As Label
    Friend WithEvents DtpFecha As DateTimePicker
    Friend WithEvents Placa1 As DataGridViewTextBoxColumn
    Friend WithEvents Fec_Rev1 As DataGridViewTextBoxColumn
    Friend WithEvents Actividad1 As DataGridViewTextBoxColumn
    Friend WithEvents Sistema1 As DataGridViewTextBoxColumn
    Friend WithEvents Area1 As DataGridViewTextBoxColumn
    Friend WithEvents TipoMant1 As DataGridViewTextBoxColumn
    Friend WithEvents DgvAlertaxKm As DataGridView
    Friend WithEvents Placa2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Actividad2 As DataGridViewTextBoxColumn
    Friend WithEvents Sistema2 As DataGridViewTextBoxColumn
    Friend WithEvents Area2 As DataGridViewTextBoxColumn
    Friend WithEvents TipoMant2 As DataGridViewTextBoxColumn
    Friend WithEvents ValorSemaforo As DataGridViewTextBoxColumn
    Friend WithEvents Label7 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents ChkFiltro As CheckBox
End Class
