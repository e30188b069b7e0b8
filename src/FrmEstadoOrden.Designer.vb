<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEstadoOrden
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
        Me.BtnBusPedido = New System.Windows.Forms.Button()
        Me.BtnPedido = New System.Windows.Forms.Button()
        Me.BtnCotizado = New System.Windows.Forms.Button()
        Me.BtnAnulado = New System.Windows.Forms.Button()
        Me.BtnAutorizado = New System.Windows.Forms.Button()
        Me.BtnOC = New System.Windows.Forms.Button()
        Me.GrpCriterios = New System.Windows.Forms.GroupBox()
        Me.ChkFecha = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtNPedido = New System.Windows.Forms.TextBox()
        Me.BtnTodos = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.DgvPedidos = New System.Windows.Forms.DataGridView()
        Me.BtnPlaca = New System.Windows.Forms.Button()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.nroped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuarioSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaorden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFormapago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpCriterios.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnBusPedido
        '
        Me.BtnBusPedido.Location = New System.Drawing.Point(6, 12)
        Me.BtnBusPedido.Name = "BtnBusPedido"
        Me.BtnBusPedido.Size = New System.Drawing.Size(70, 23)
        Me.BtnBusPedido.TabIndex = 1
        Me.BtnBusPedido.Text = "Nro Pedido"
        Me.BtnBusPedido.UseVisualStyleBackColor = True
        '
        'BtnPedido
        '
        Me.BtnPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPedido.Location = New System.Drawing.Point(312, 12)
        Me.BtnPedido.Name = "BtnPedido"
        Me.BtnPedido.Size = New System.Drawing.Size(81, 23)
        Me.BtnPedido.TabIndex = 2
        Me.BtnPedido.Text = "PEDIDO"
        Me.BtnPedido.UseVisualStyleBackColor = True
        '
        'BtnCotizado
        '
        Me.BtnCotizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCotizado.Location = New System.Drawing.Point(392, 12)
        Me.BtnCotizado.Name = "BtnCotizado"
        Me.BtnCotizado.Size = New System.Drawing.Size(81, 23)
        Me.BtnCotizado.TabIndex = 3
        Me.BtnCotizado.Text = "COTIZADOS"
        Me.BtnCotizado.UseVisualStyleBackColor = True
        '
        'BtnAnulado
        '
        Me.BtnAnulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnulado.Location = New System.Drawing.Point(632, 12)
        Me.BtnAnulado.Name = "BtnAnulado"
        Me.BtnAnulado.Size = New System.Drawing.Size(81, 23)
        Me.BtnAnulado.TabIndex = 4
        Me.BtnAnulado.Text = "ANULADOS"
        Me.BtnAnulado.UseVisualStyleBackColor = True
        '
        'BtnAutorizado
        '
        Me.BtnAutorizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutorizado.Location = New System.Drawing.Point(552, 12)
        Me.BtnAutorizado.Name = "BtnAutorizado"
        Me.BtnAutorizado.Size = New System.Drawing.Size(81, 23)
        Me.BtnAutorizado.TabIndex = 5
        Me.BtnAutorizado.Text = "AUTORIZADO"
        Me.BtnAutorizado.UseVisualStyleBackColor = True
        '
        'BtnOC
        '
        Me.BtnOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOC.Location = New System.Drawing.Point(472, 12)
        Me.BtnOC.Name = "BtnOC"
        Me.BtnOC.Size = New System.Drawing.Size(81, 23)
        Me.BtnOC.TabIndex = 6
        Me.BtnOC.Text = "OC"
        Me.BtnOC.UseVisualStyleBackColor = True
        '
        'GrpCriterios
        '
        Me.GrpCriterios.BackColor = System.Drawing.Color.DarkCyan
        Me.GrpCriterios.Controls.Add(Me.ChkFecha)
        Me.GrpCriterios.Controls.Add(Me.GroupBox1)
        Me.GrpCriterios.Controls.Add(Me.BtnTodos)
        Me.GrpCriterios.Controls.Add(Me.Label2)
        Me.GrpCriterios.Controls.Add(Me.Label1)
        Me.GrpCriterios.Controls.Add(Me.DtpFin)
        Me.GrpCriterios.Controls.Add(Me.DtpInicio)
        Me.GrpCriterios.Controls.Add(Me.BtnOC)
        Me.GrpCriterios.Controls.Add(Me.BtnAutorizado)
        Me.GrpCriterios.Controls.Add(Me.BtnPedido)
        Me.GrpCriterios.Controls.Add(Me.BtnAnulado)
        Me.GrpCriterios.Controls.Add(Me.BtnCotizado)
        Me.GrpCriterios.Location = New System.Drawing.Point(0, 1)
        Me.GrpCriterios.Name = "GrpCriterios"
        Me.GrpCriterios.Size = New System.Drawing.Size(1077, 43)
        Me.GrpCriterios.TabIndex = 7
        Me.GrpCriterios.TabStop = False
        '
        'ChkFecha
        '
        Me.ChkFecha.AutoSize = True
        Me.ChkFecha.ForeColor = System.Drawing.Color.Cornsilk
        Me.ChkFecha.Location = New System.Drawing.Point(6, 9)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(58, 30)
        Me.ChkFecha.TabIndex = 67
        Me.ChkFecha.Text = "Activa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rango"
        Me.ChkFecha.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DarkCyan
        Me.GroupBox1.Controls.Add(Me.BtnPlaca)
        Me.GroupBox1.Controls.Add(Me.TxtPlaca)
        Me.GroupBox1.Controls.Add(Me.BtnBusPedido)
        Me.GroupBox1.Controls.Add(Me.TxtNPedido)
        Me.GroupBox1.Location = New System.Drawing.Point(799, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 43)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        '
        'TxtNPedido
        '
        Me.TxtNPedido.Location = New System.Drawing.Point(76, 13)
        Me.TxtNPedido.Name = "TxtNPedido"
        Me.TxtNPedido.Size = New System.Drawing.Size(59, 20)
        Me.TxtNPedido.TabIndex = 2
        '
        'BtnTodos
        '
        Me.BtnTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTodos.Location = New System.Drawing.Point(712, 13)
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Size = New System.Drawing.Size(81, 23)
        Me.BtnTodos.TabIndex = 11
        Me.BtnTodos.Text = "TODOS"
        Me.BtnTodos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label2.Location = New System.Drawing.Point(62, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Desde:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label1.Location = New System.Drawing.Point(189, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Hasta:"
        '
        'DtpFin
        '
        Me.DtpFin.Enabled = False
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFin.Location = New System.Drawing.Point(226, 14)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(79, 20)
        Me.DtpFin.TabIndex = 8
        '
        'DtpInicio
        '
        Me.DtpInicio.Enabled = False
        Me.DtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpInicio.Location = New System.Drawing.Point(102, 14)
        Me.DtpInicio.Name = "DtpInicio"
        Me.DtpInicio.Size = New System.Drawing.Size(79, 20)
        Me.DtpInicio.TabIndex = 7
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.AllowUserToOrderColumns = True
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nroped, Me.fechasol, Me.CCostos, Me.Unidad, Me.Placa, Me.NomTaller, Me.EmpSol, Me.Estado, Me.importancia, Me.UsuarioSol, Me.NroCom, Me.fechaorden, Me.FormaPago, Me.DTFormapago})
        Me.DgvPedidos.Location = New System.Drawing.Point(0, 47)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Size = New System.Drawing.Size(1077, 439)
        Me.DgvPedidos.TabIndex = 66
        '
        'BtnPlaca
        '
        Me.BtnPlaca.Location = New System.Drawing.Point(156, 12)
        Me.BtnPlaca.Name = "BtnPlaca"
        Me.BtnPlaca.Size = New System.Drawing.Size(62, 23)
        Me.BtnPlaca.TabIndex = 3
        Me.BtnPlaca.Text = "Nro Placa"
        Me.BtnPlaca.UseVisualStyleBackColor = True
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(219, 13)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(50, 20)
        Me.TxtPlaca.TabIndex = 4
        '
        'nroped
        '
        Me.nroped.DataPropertyName = "ped_id"
        Me.nroped.HeaderText = "Nro Pedido"
        Me.nroped.Name = "nroped"
        Me.nroped.ReadOnly = True
        Me.nroped.Width = 45
        '
        'fechasol
        '
        Me.fechasol.DataPropertyName = "fechasol"
        Me.fechasol.HeaderText = "Fecha"
        Me.fechasol.Name = "fechasol"
        Me.fechasol.ReadOnly = True
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 80
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 50
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'NomTaller
        '
        Me.NomTaller.DataPropertyName = "NomTaller"
        Me.NomTaller.HeaderText = "Taller / Almacen"
        Me.NomTaller.Name = "NomTaller"
        Me.NomTaller.ReadOnly = True
        Me.NomTaller.Width = 140
        '
        'EmpSol
        '
        Me.EmpSol.DataPropertyName = "EmpSol"
        Me.EmpSol.HeaderText = "Solicitante"
        Me.EmpSol.Name = "EmpSol"
        Me.EmpSol.ReadOnly = True
        Me.EmpSol.Width = 250
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'importancia
        '
        Me.importancia.DataPropertyName = "importancia"
        Me.importancia.HeaderText = "Prioridad"
        Me.importancia.MinimumWidth = 2
        Me.importancia.Name = "importancia"
        Me.importancia.ReadOnly = True
        Me.importancia.Width = 60
        '
        'UsuarioSol
        '
        Me.UsuarioSol.DataPropertyName = "UsuarioSol"
        Me.UsuarioSol.HeaderText = "Usuario"
        Me.UsuarioSol.Name = "UsuarioSol"
        Me.UsuarioSol.ReadOnly = True
        Me.UsuarioSol.Width = 50
        '
        'NroCom
        '
        Me.NroCom.DataPropertyName = "NroCompra"
        Me.NroCom.HeaderText = "Nro OT"
        Me.NroCom.MinimumWidth = 2
        Me.NroCom.Name = "NroCom"
        Me.NroCom.ReadOnly = True
        Me.NroCom.Width = 60
        '
        'fechaorden
        '
        Me.fechaorden.DataPropertyName = "fechaorden"
        Me.fechaorden.HeaderText = "F Orden"
        Me.fechaorden.MinimumWidth = 2
        Me.fechaorden.Name = "fechaorden"
        Me.fechaorden.ReadOnly = True
        Me.fechaorden.Width = 60
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        Me.FormaPago.HeaderText = "Forma Pago"
        Me.FormaPago.MinimumWidth = 2
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.ReadOnly = True
        Me.FormaPago.Width = 60
        '
        'DTFormapago
        '
        Me.DTFormapago.DataPropertyName = "DTFormapago"
        Me.DTFormapago.HeaderText = "Detalle"
        Me.DTFormapago.MinimumWidth = 2
        Me.DTFormapago.Name = "DTFormapago"
        Me.DTFormapago.ReadOnly = True
        Me.DTFormapago.Width = 250
        '
        'FrmEstadoOrden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1083, 498)
        Me.Controls.Add(Me.DgvPedidos)
        Me.Controls.Add(Me.GrpCriterios)
        Me.Name = "FrmEstadoOrden"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estado Orden Compra"
        Me.GrpCriterios.ResumeLayout(False)
        Me.GrpCriterios.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnBusPedido As Button
    Friend WithEvents BtnPedido As Button
    Friend WithEvents BtnCotizado As Button
    Friend WithEvents BtnAnulado As Button
    Friend WithEvents BtnAutorizado As Button
    Friend WithEvents BtnOC As Button
    Friend WithEvents GrpCriterios As GroupBox
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpInicio As DateTimePicker
    Friend WithEvents TxtNPedido As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnTodos As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DgvPedidos As DataGridView
    Friend WithEvents ChkFecha As CheckBox
    Friend WithEvents BtnPlaca As Button
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents nroped As DataGridViewTextBoxColumn
    Friend WithEvents fechasol As DataGridViewTextBoxColumn
    Friend WithEvents CCostos As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents NomTaller As DataGridViewTextBoxColumn
    Friend WithEvents EmpSol As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents importancia As DataGridViewTextBoxColumn
    Friend WithEvents UsuarioSol As DataGridViewTextBoxColumn
    Friend WithEvents NroCom As DataGridViewTextBoxColumn
    Friend WithEvents fechaorden As DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As DataGridViewTextBoxColumn
    Friend WithEvents DTFormapago As DataGridViewTextBoxColumn
End Class
