<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmtoleranciacero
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblregistro = New System.Windows.Forms.Label()
        Me.GrupoNuevo = New System.Windows.Forms.GroupBox()
        Me.lblTipoControl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtobservacion = New System.Windows.Forms.TextBox()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcosto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFechafin = New System.Windows.Forms.DateTimePicker()
        Me.dtfechaini = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lstCtrlMtc = New System.Windows.Forms.ListBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblunidad = New System.Windows.Forms.Label()
        Me.lblplaca = New System.Windows.Forms.Label()
        Me.btnagregar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoCtrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaReg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaIni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fechafin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Costo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrupoNuevo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(799, 76)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TOLERANCIA CERO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(652, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Placa :"
        '
        'lblregistro
        '
        Me.lblregistro.AutoSize = True
        Me.lblregistro.BackColor = System.Drawing.Color.Blue
        Me.lblregistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblregistro.ForeColor = System.Drawing.Color.White
        Me.lblregistro.Location = New System.Drawing.Point(99, 24)
        Me.lblregistro.Name = "lblregistro"
        Me.lblregistro.Size = New System.Drawing.Size(31, 16)
        Me.lblregistro.TabIndex = 2
        Me.lblregistro.Text = "000"
        '
        'GrupoNuevo
        '
        Me.GrupoNuevo.Controls.Add(Me.lblTipoControl)
        Me.GrupoNuevo.Controls.Add(Me.Label3)
        Me.GrupoNuevo.Controls.Add(Me.txtobservacion)
        Me.GrupoNuevo.Controls.Add(Me.btncancelar)
        Me.GrupoNuevo.Controls.Add(Me.btnguardar)
        Me.GrupoNuevo.Controls.Add(Me.Label4)
        Me.GrupoNuevo.Controls.Add(Me.txtcosto)
        Me.GrupoNuevo.Controls.Add(Me.lblregistro)
        Me.GrupoNuevo.Controls.Add(Me.Label8)
        Me.GrupoNuevo.Controls.Add(Me.Label7)
        Me.GrupoNuevo.Controls.Add(Me.Label6)
        Me.GrupoNuevo.Controls.Add(Me.dtFechafin)
        Me.GrupoNuevo.Controls.Add(Me.dtfechaini)
        Me.GrupoNuevo.Location = New System.Drawing.Point(195, 66)
        Me.GrupoNuevo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoNuevo.Name = "GrupoNuevo"
        Me.GrupoNuevo.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoNuevo.Size = New System.Drawing.Size(543, 175)
        Me.GrupoNuevo.TabIndex = 3
        Me.GrupoNuevo.TabStop = False
        Me.GrupoNuevo.Text = "Agregar /Modificar"
        Me.GrupoNuevo.Visible = False
        '
        'lblTipoControl
        '
        Me.lblTipoControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoControl.ForeColor = System.Drawing.Color.White
        Me.lblTipoControl.Location = New System.Drawing.Point(424, 17)
        Me.lblTipoControl.Name = "lblTipoControl"
        Me.lblTipoControl.Size = New System.Drawing.Size(113, 23)
        Me.lblTipoControl.TabIndex = 10
        Me.lblTipoControl.Text = "xxxxx"
        Me.lblTipoControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Observacion"
        '
        'txtobservacion
        '
        Me.txtobservacion.Location = New System.Drawing.Point(11, 118)
        Me.txtobservacion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtobservacion.Multiline = True
        Me.txtobservacion.Name = "txtobservacion"
        Me.txtobservacion.Size = New System.Drawing.Size(407, 46)
        Me.txtobservacion.TabIndex = 8
        '
        'btncancelar
        '
        Me.btncancelar.Location = New System.Drawing.Point(444, 121)
        Me.btncancelar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(93, 43)
        Me.btncancelar.TabIndex = 7
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.UseVisualStyleBackColor = True
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(444, 74)
        Me.btnguardar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(93, 43)
        Me.btnguardar.TabIndex = 6
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(11, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Registro :"
        '
        'txtcosto
        '
        Me.txtcosto.Location = New System.Drawing.Point(285, 76)
        Me.txtcosto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtcosto.Name = "txtcosto"
        Me.txtcosto.Size = New System.Drawing.Size(100, 22)
        Me.txtcosto.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(285, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Costo S/."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(129, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Fecha Caducidad"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Fecha Inicio"
        '
        'dtFechafin
        '
        Me.dtFechafin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechafin.Location = New System.Drawing.Point(129, 76)
        Me.dtFechafin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtFechafin.Name = "dtFechafin"
        Me.dtFechafin.Size = New System.Drawing.Size(115, 22)
        Me.dtFechafin.TabIndex = 1
        '
        'dtfechaini
        '
        Me.dtfechaini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechaini.Location = New System.Drawing.Point(8, 76)
        Me.dtfechaini.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtfechaini.Name = "dtfechaini"
        Me.dtfechaini.Size = New System.Drawing.Size(116, 22)
        Me.dtfechaini.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lstCtrlMtc)
        Me.GroupBox2.Controls.Add(Me.GrupoNuevo)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 76)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(797, 297)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'lstCtrlMtc
        '
        Me.lstCtrlMtc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCtrlMtc.FormattingEnabled = True
        Me.lstCtrlMtc.ItemHeight = 25
        Me.lstCtrlMtc.Location = New System.Drawing.Point(7, 14)
        Me.lstCtrlMtc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstCtrlMtc.Name = "lstCtrlMtc"
        Me.lstCtrlMtc.Size = New System.Drawing.Size(145, 254)
        Me.lstCtrlMtc.TabIndex = 4
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.codUnidad, Me.Placa, Me.TipoCtrl, Me.FechaReg, Me.FechaIni, Me.Fechafin, Me.Costo, Me.Observacion, Me.Estado})
        Me.DataGridView1.Location = New System.Drawing.Point(159, 15)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(631, 274)
        Me.DataGridView1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Blue
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(641, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Unidad :"
        '
        'lblunidad
        '
        Me.lblunidad.AutoSize = True
        Me.lblunidad.BackColor = System.Drawing.Color.Blue
        Me.lblunidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidad.ForeColor = System.Drawing.Color.White
        Me.lblunidad.Location = New System.Drawing.Point(720, 28)
        Me.lblunidad.Name = "lblunidad"
        Me.lblunidad.Size = New System.Drawing.Size(23, 16)
        Me.lblunidad.TabIndex = 7
        Me.lblunidad.Text = "00"
        '
        'lblplaca
        '
        Me.lblplaca.AutoSize = True
        Me.lblplaca.BackColor = System.Drawing.Color.Blue
        Me.lblplaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplaca.ForeColor = System.Drawing.Color.White
        Me.lblplaca.Location = New System.Drawing.Point(720, 52)
        Me.lblplaca.Name = "lblplaca"
        Me.lblplaca.Size = New System.Drawing.Size(60, 16)
        Me.lblplaca.TabIndex = 8
        Me.lblplaca.Text = "000-000"
        '
        'btnagregar
        '
        Me.btnagregar.Location = New System.Drawing.Point(529, 377)
        Me.btnagregar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnagregar.Name = "btnagregar"
        Me.btnagregar.Size = New System.Drawing.Size(120, 37)
        Me.btnagregar.TabIndex = 5
        Me.btnagregar.Text = "Agregar"
        Me.btnagregar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(668, 377)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(120, 37)
        Me.btncerrar.TabIndex = 6
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'id
        '
        Me.id.DataPropertyName = "Docs_id"
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'codUnidad
        '
        Me.codUnidad.DataPropertyName = "unidad"
        Me.codUnidad.HeaderText = "Unidad"
        Me.codUnidad.MinimumWidth = 6
        Me.codUnidad.Name = "codUnidad"
        Me.codUnidad.ReadOnly = True
        Me.codUnidad.Width = 60
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'TipoCtrl
        '
        Me.TipoCtrl.DataPropertyName = "tipoCtrl"
        Me.TipoCtrl.HeaderText = "TipoControl"
        Me.TipoCtrl.MinimumWidth = 6
        Me.TipoCtrl.Name = "TipoCtrl"
        Me.TipoCtrl.ReadOnly = True
        Me.TipoCtrl.Width = 125
        '
        'FechaReg
        '
        Me.FechaReg.DataPropertyName = "fechareg"
        Me.FechaReg.HeaderText = "FechaReg"
        Me.FechaReg.MinimumWidth = 6
        Me.FechaReg.Name = "FechaReg"
        Me.FechaReg.ReadOnly = True
        Me.FechaReg.Width = 125
        '
        'FechaIni
        '
        Me.FechaIni.DataPropertyName = "fechaini"
        Me.FechaIni.HeaderText = "FechaIni"
        Me.FechaIni.MinimumWidth = 6
        Me.FechaIni.Name = "FechaIni"
        Me.FechaIni.ReadOnly = True
        Me.FechaIni.Width = 125
        '
        'Fechafin
        '
        Me.Fechafin.DataPropertyName = "Fechacaduca"
        Me.Fechafin.HeaderText = "FechaCaduca"
        Me.Fechafin.MinimumWidth = 6
        Me.Fechafin.Name = "Fechafin"
        Me.Fechafin.ReadOnly = True
        Me.Fechafin.Width = 125
        '
        'Costo
        '
        Me.Costo.DataPropertyName = "costo"
        Me.Costo.HeaderText = "Costo"
        Me.Costo.MinimumWidth = 6
        Me.Costo.Name = "Costo"
        Me.Costo.ReadOnly = True
        Me.Costo.Width = 125
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "observacion"
        Me.Observacion.HeaderText = "Observacion"
        Me.Observacion.MinimumWidth = 6
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 125
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'Frmtoleranciacero
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(796, 417)
        Me.ControlBox = False
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.lblplaca)
        Me.Controls.Add(Me.btnagregar)
        Me.Controls.Add(Me.lblunidad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frmtoleranciacero"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GrupoNuevo.ResumeLayout(False)
        Me.GrupoNuevo.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblregistro As Label
    Friend WithEvents GrupoNuevo As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblunidad As Label
    Friend WithEvents lblplaca As Label
    Friend WithEvents lstCtrlMtc As ListBox
    Friend WithEvents btncancelar As Button
    Friend WithEvents btnguardar As Button
    Friend WithEvents txtcosto As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents dtFechafin As DateTimePicker
    Friend WithEvents dtfechaini As DateTimePicker
    Friend WithEvents btnagregar As Button
    Friend WithEvents btncerrar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtobservacion As TextBox
    Friend WithEvents lblTipoControl As Label
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents codUnidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents TipoCtrl As DataGridViewTextBoxColumn
    Friend WithEvents FechaReg As DataGridViewTextBoxColumn
    Friend WithEvents FechaIni As DataGridViewTextBoxColumn
    Friend WithEvents Fechafin As DataGridViewTextBoxColumn
    Friend WithEvents Costo As DataGridViewTextBoxColumn
    Friend WithEvents Observacion As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
End Class
