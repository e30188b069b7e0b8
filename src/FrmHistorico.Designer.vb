<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHistorico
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.CboProvedor = New System.Windows.Forms.ComboBox()
        Me.CboCcosto = New System.Windows.Forms.ComboBox()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.CboSede = New System.Windows.Forms.ComboBox()
        Me.TxtRepuesto = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvHistorico = New System.Windows.Forms.DataGridView()
        Me.BtnLimpia = New System.Windows.Forms.Button()
        Me.DtpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fecautorizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnLimpia)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.DtpFechaFin)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DtpFechaIni)
        Me.Panel1.Controls.Add(Me.CboProvedor)
        Me.Panel1.Controls.Add(Me.CboCcosto)
        Me.Panel1.Controls.Add(Me.TxtPlaca)
        Me.Panel1.Controls.Add(Me.CboSede)
        Me.Panel1.Controls.Add(Me.TxtRepuesto)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1227, 51)
        Me.Panel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1054, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Fecha Inicio"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(814, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Proveedor"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(689, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "CCosto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(526, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Placa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(587, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Sede"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(77, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Producto"
        '
        'DtpFechaIni
        '
        Me.DtpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFechaIni.Location = New System.Drawing.Point(1121, 4)
        Me.DtpFechaIni.Name = "DtpFechaIni"
        Me.DtpFechaIni.Size = New System.Drawing.Size(100, 20)
        Me.DtpFechaIni.TabIndex = 5
        '
        'CboProvedor
        '
        Me.CboProvedor.FormattingEnabled = True
        Me.CboProvedor.Location = New System.Drawing.Point(812, 25)
        Me.CboProvedor.Name = "CboProvedor"
        Me.CboProvedor.Size = New System.Drawing.Size(237, 21)
        Me.CboProvedor.TabIndex = 4
        '
        'CboCcosto
        '
        Me.CboCcosto.FormattingEnabled = True
        Me.CboCcosto.Location = New System.Drawing.Point(686, 25)
        Me.CboCcosto.Name = "CboCcosto"
        Me.CboCcosto.Size = New System.Drawing.Size(114, 21)
        Me.CboCcosto.TabIndex = 3
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(523, 25)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(61, 20)
        Me.TxtPlaca.TabIndex = 2
        '
        'CboSede
        '
        Me.CboSede.FormattingEnabled = True
        Me.CboSede.Location = New System.Drawing.Point(590, 25)
        Me.CboSede.Name = "CboSede"
        Me.CboSede.Size = New System.Drawing.Size(91, 21)
        Me.CboSede.TabIndex = 1
        '
        'TxtRepuesto
        '
        Me.TxtRepuesto.Location = New System.Drawing.Point(73, 25)
        Me.TxtRepuesto.Name = "TxtRepuesto"
        Me.TxtRepuesto.Size = New System.Drawing.Size(389, 20)
        Me.TxtRepuesto.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvHistorico)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 51)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1227, 458)
        Me.Panel2.TabIndex = 1
        '
        'DgvHistorico
        '
        Me.DgvHistorico.AllowUserToAddRows = False
        Me.DgvHistorico.AllowUserToDeleteRows = False
        Me.DgvHistorico.AllowUserToOrderColumns = True
        Me.DgvHistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvHistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cant, Me.descripcion, Me.bus, Me.placa, Me.sede, Me.ccostos, Me.proveedor, Me.fecautorizacion})
        Me.DgvHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvHistorico.Location = New System.Drawing.Point(0, 0)
        Me.DgvHistorico.Name = "DgvHistorico"
        Me.DgvHistorico.ReadOnly = True
        Me.DgvHistorico.RowHeadersVisible = False
        Me.DgvHistorico.Size = New System.Drawing.Size(1227, 458)
        Me.DgvHistorico.TabIndex = 0
        '
        'BtnLimpia
        '
        Me.BtnLimpia.Location = New System.Drawing.Point(4, 4)
        Me.BtnLimpia.Name = "BtnLimpia"
        Me.BtnLimpia.Size = New System.Drawing.Size(63, 40)
        Me.BtnLimpia.TabIndex = 12
        Me.BtnLimpia.Text = "Nueva Busqueda"
        Me.BtnLimpia.UseVisualStyleBackColor = True
        '
        'DtpFechaFin
        '
        Me.DtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFechaFin.Location = New System.Drawing.Point(1121, 25)
        Me.DtpFechaFin.Name = "DtpFechaFin"
        Me.DtpFechaFin.Size = New System.Drawing.Size(100, 20)
        Me.DtpFechaFin.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1065, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Fecha Fin"
        '
        'cant
        '
        Me.cant.DataPropertyName = "cant"
        Me.cant.HeaderText = "Cantidad"
        Me.cant.Name = "cant"
        Me.cant.ReadOnly = True
        Me.cant.Width = 60
        '
        'descripcion
        '
        Me.descripcion.DataPropertyName = "descripcion"
        Me.descripcion.HeaderText = "Descripción"
        Me.descripcion.Name = "descripcion"
        Me.descripcion.ReadOnly = True
        Me.descripcion.Width = 400
        '
        'bus
        '
        Me.bus.DataPropertyName = "bus"
        Me.bus.HeaderText = "Bus"
        Me.bus.Name = "bus"
        Me.bus.ReadOnly = True
        Me.bus.Width = 60
        '
        'placa
        '
        Me.placa.DataPropertyName = "placa"
        Me.placa.HeaderText = "Placa"
        Me.placa.Name = "placa"
        Me.placa.ReadOnly = True
        Me.placa.Width = 60
        '
        'sede
        '
        Me.sede.DataPropertyName = "sede"
        Me.sede.HeaderText = "Local"
        Me.sede.Name = "sede"
        Me.sede.ReadOnly = True
        '
        'ccostos
        '
        Me.ccostos.DataPropertyName = "ccostos"
        Me.ccostos.HeaderText = "Cliente"
        Me.ccostos.Name = "ccostos"
        Me.ccostos.ReadOnly = True
        Me.ccostos.Width = 120
        '
        'proveedor
        '
        Me.proveedor.DataPropertyName = "proveedor"
        Me.proveedor.HeaderText = "Proveedor"
        Me.proveedor.Name = "proveedor"
        Me.proveedor.ReadOnly = True
        Me.proveedor.Width = 250
        '
        'fecautorizacion
        '
        Me.fecautorizacion.DataPropertyName = "fecautorizacion"
        Me.fecautorizacion.HeaderText = "Fecha"
        Me.fecautorizacion.Name = "fecautorizacion"
        Me.fecautorizacion.ReadOnly = True
        Me.fecautorizacion.Width = 120
        '
        'FrmHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 509)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmHistorico"
        Me.Text = "FrmHistorico"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents DtpFechaIni As DateTimePicker
    Friend WithEvents CboProvedor As ComboBox
    Friend WithEvents CboCcosto As ComboBox
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents CboSede As ComboBox
    Friend WithEvents TxtRepuesto As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DgvHistorico As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnLimpia As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents DtpFechaFin As DateTimePicker
    Friend WithEvents cant As DataGridViewTextBoxColumn
    Friend WithEvents descripcion As DataGridViewTextBoxColumn
    Friend WithEvents bus As DataGridViewTextBoxColumn
    Friend WithEvents placa As DataGridViewTextBoxColumn
    Friend WithEvents sede As DataGridViewTextBoxColumn
    Friend WithEvents ccostos As DataGridViewTextBoxColumn
    Friend WithEvents proveedor As DataGridViewTextBoxColumn
    Friend WithEvents fecautorizacion As DataGridViewTextBoxColumn
End Class
