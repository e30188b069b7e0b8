<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlMante
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.Panel1 = New System.Windows.Forms.Panel()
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvAlertas = New System.Windows.Forms.DataGridView()
        Me.bus_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlanMante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KMAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KmActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimaFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimoKmCambio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difKM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KMFaltante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorSemaforo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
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
        Me.Panel1.Size = New System.Drawing.Size(924, 62)
        Me.Panel1.TabIndex = 0
        '
        'BtnVerTodos
        '
        Me.BtnVerTodos.Location = New System.Drawing.Point(232, 34)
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
        Me.LblAlerta.Location = New System.Drawing.Point(879, 22)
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
        Me.LblVigente.Location = New System.Drawing.Point(879, 40)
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
        Me.LblUrgente.Location = New System.Drawing.Point(879, 5)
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
        Me.Label4.Location = New System.Drawing.Point(814, 40)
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
        Me.Label3.Location = New System.Drawing.Point(826, 22)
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
        Me.Label1.Location = New System.Drawing.Point(811, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Urgente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(83, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(611, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "CONTROL DE ALERTAS (MANTENIMIENTO PREVENTIVO)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnVerPLaca
        '
        Me.BtnVerPLaca.Location = New System.Drawing.Point(151, 33)
        Me.BtnVerPLaca.Name = "BtnVerPLaca"
        Me.BtnVerPLaca.Size = New System.Drawing.Size(75, 23)
        Me.BtnVerPLaca.TabIndex = 1
        Me.BtnVerPLaca.Text = "Filtrar"
        Me.BtnVerPLaca.UseVisualStyleBackColor = True
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(45, 35)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(100, 20)
        Me.TxtPlaca.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvAlertas)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(924, 469)
        Me.Panel2.TabIndex = 1
        '
        'DgvAlertas
        '
        Me.DgvAlertas.AllowUserToAddRows = False
        Me.DgvAlertas.AllowUserToDeleteRows = False
        Me.DgvAlertas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAlertas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bus_id, Me.Placa, Me.PlanMante, Me.KMAviso, Me.FechaActual, Me.KmActual, Me.UltimaFecha, Me.UltimoKmCambio, Me.difKM, Me.KMFaltante, Me.ValorSemaforo})
        Me.DgvAlertas.Location = New System.Drawing.Point(0, 0)
        Me.DgvAlertas.Name = "DgvAlertas"
        Me.DgvAlertas.ReadOnly = True
        Me.DgvAlertas.RowHeadersVisible = False
        Me.DgvAlertas.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DgvAlertas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAlertas.Size = New System.Drawing.Size(924, 431)
        Me.DgvAlertas.TabIndex = 0
        '
        'bus_id
        '
        Me.bus_id.DataPropertyName = "bus_id"
        Me.bus_id.HeaderText = "bus_id"
        Me.bus_id.Name = "bus_id"
        Me.bus_id.ReadOnly = True
        Me.bus_id.Visible = False
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        '
        'PlanMante
        '
        Me.PlanMante.DataPropertyName = "PlanMante"
        Me.PlanMante.HeaderText = "Plan Mant."
        Me.PlanMante.Name = "PlanMante"
        Me.PlanMante.ReadOnly = True
        '
        'KMAviso
        '
        Me.KMAviso.DataPropertyName = "KMAviso"
        Me.KMAviso.HeaderText = "Frecuencia"
        Me.KMAviso.Name = "KMAviso"
        Me.KMAviso.ReadOnly = True
        Me.KMAviso.Width = 80
        '
        'FechaActual
        '
        Me.FechaActual.DataPropertyName = "FechaActual"
        Me.FechaActual.HeaderText = "Ultimo Registro"
        Me.FechaActual.Name = "FechaActual"
        Me.FechaActual.ReadOnly = True
        Me.FechaActual.Width = 130
        '
        'KmActual
        '
        Me.KmActual.DataPropertyName = "KmActual"
        Me.KmActual.HeaderText = "Ultima Lectura"
        Me.KmActual.Name = "KmActual"
        Me.KmActual.ReadOnly = True
        Me.KmActual.Width = 130
        '
        'UltimaFecha
        '
        Me.UltimaFecha.DataPropertyName = "UltimaFecha"
        Me.UltimaFecha.HeaderText = "Fecha Mant."
        Me.UltimaFecha.Name = "UltimaFecha"
        Me.UltimaFecha.ReadOnly = True
        Me.UltimaFecha.Width = 120
        '
        'UltimoKmCambio
        '
        Me.UltimoKmCambio.DataPropertyName = "UltimoKmCambio"
        Me.UltimoKmCambio.HeaderText = "Km Mant."
        Me.UltimoKmCambio.Name = "UltimoKmCambio"
        Me.UltimoKmCambio.ReadOnly = True
        '
        'difKM
        '
        Me.difKM.DataPropertyName = "difKM"
        Me.difKM.HeaderText = "difKM"
        Me.difKM.Name = "difKM"
        Me.difKM.ReadOnly = True
        Me.difKM.Visible = False
        '
        'KMFaltante
        '
        Me.KMFaltante.DataPropertyName = "KMFaltante"
        Me.KMFaltante.HeaderText = "Km Restante"
        Me.KMFaltante.Name = "KMFaltante"
        Me.KMFaltante.ReadOnly = True
        Me.KMFaltante.Width = 130
        '
        'ValorSemaforo
        '
        Me.ValorSemaforo.DataPropertyName = "ValorSemaforo"
        Me.ValorSemaforo.HeaderText = "ValorSemaforo"
        Me.ValorSemaforo.Name = "ValorSemaforo"
        Me.ValorSemaforo.ReadOnly = True
        Me.ValorSemaforo.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Semafoto"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.verde
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Placa"
        '
        'FrmControlMante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 531)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmControlMante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Mantenimiento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnVerPLaca As Button
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DgvAlertas As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents bus_id As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents PlanMante As DataGridViewTextBoxColumn
    Friend WithEvents KMAviso As DataGridViewTextBoxColumn
    Friend WithEvents FechaActual As DataGridViewTextBoxColumn
    Friend WithEvents KmActual As DataGridViewTextBoxColumn
    Friend WithEvents UltimaFecha As DataGridViewTextBoxColumn
    Friend WithEvents UltimoKmCambio As DataGridViewTextBoxColumn
    Friend WithEvents difKM As DataGridViewTextBoxColumn
    Friend WithEvents KMFaltante As DataGridViewTextBoxColumn
    Friend WithEvents ValorSemaforo As DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LblAlerta As Label
    Friend WithEvents LblVigente As Label
    Friend WithEvents LblUrgente As Label
    Friend WithEvents BtnVerTodos As Button
    Friend WithEvents Label5 As Label
End Class
