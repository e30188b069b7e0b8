<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmconsultaUnidad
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
        Me.GrupoControl = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btnmodelo = New System.Windows.Forms.Button()
        Me.btnMenu = New System.Windows.Forms.Button()
        Me.bntmarca = New System.Windows.Forms.Button()
        Me.btnpropietario = New System.Windows.Forms.Button()
        Me.btnplaca = New System.Windows.Forms.Button()
        Me.btnCc = New System.Windows.Forms.Button()
        Me.btnCodigo = New System.Windows.Forms.Button()
        Me.btntodos = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvUnidad = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechareg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chasis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Motor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AñoFab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Asientos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.galonaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tanqueo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceptorGps = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grupoFiltro = New System.Windows.Forms.GroupBox()
        Me.GrupoControl.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvUnidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrupoControl
        '
        Me.GrupoControl.Controls.Add(Me.Label1)
        Me.GrupoControl.Controls.Add(Me.ComboBox1)
        Me.GrupoControl.Controls.Add(Me.btnmodelo)
        Me.GrupoControl.Controls.Add(Me.btnMenu)
        Me.GrupoControl.Controls.Add(Me.bntmarca)
        Me.GrupoControl.Controls.Add(Me.btnpropietario)
        Me.GrupoControl.Controls.Add(Me.btnplaca)
        Me.GrupoControl.Controls.Add(Me.btnCc)
        Me.GrupoControl.Controls.Add(Me.btnCodigo)
        Me.GrupoControl.Controls.Add(Me.btntodos)
        Me.GrupoControl.Location = New System.Drawing.Point(4, 4)
        Me.GrupoControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrupoControl.Name = "GrupoControl"
        Me.GrupoControl.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrupoControl.Size = New System.Drawing.Size(161, 535)
        Me.GrupoControl.TabIndex = 0
        Me.GrupoControl.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 423)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Estado de Unidad"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 442)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(144, 24)
        Me.ComboBox1.TabIndex = 20
        '
        'btnmodelo
        '
        Me.btnmodelo.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnmodelo.Location = New System.Drawing.Point(20, 369)
        Me.btnmodelo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnmodelo.Name = "btnmodelo"
        Me.btnmodelo.Size = New System.Drawing.Size(120, 37)
        Me.btnmodelo.TabIndex = 19
        Me.btnmodelo.Text = "Modelo"
        Me.btnmodelo.UseVisualStyleBackColor = False
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMenu.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnMenu.FlatAppearance.BorderSize = 0
        Me.btnMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(36, 18)
        Me.btnMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(89, 57)
        Me.btnMenu.TabIndex = 18
        Me.btnMenu.Text = ">>"
        Me.btnMenu.UseVisualStyleBackColor = False
        '
        'bntmarca
        '
        Me.bntmarca.BackColor = System.Drawing.Color.DodgerBlue
        Me.bntmarca.Location = New System.Drawing.Point(20, 322)
        Me.bntmarca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bntmarca.Name = "bntmarca"
        Me.bntmarca.Size = New System.Drawing.Size(120, 37)
        Me.bntmarca.TabIndex = 5
        Me.bntmarca.Text = "Marca"
        Me.bntmarca.UseVisualStyleBackColor = False
        '
        'btnpropietario
        '
        Me.btnpropietario.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnpropietario.Location = New System.Drawing.Point(20, 276)
        Me.btnpropietario.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnpropietario.Name = "btnpropietario"
        Me.btnpropietario.Size = New System.Drawing.Size(120, 37)
        Me.btnpropietario.TabIndex = 4
        Me.btnpropietario.Text = "Propietario"
        Me.btnpropietario.UseVisualStyleBackColor = False
        '
        'btnplaca
        '
        Me.btnplaca.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnplaca.Location = New System.Drawing.Point(20, 182)
        Me.btnplaca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnplaca.Name = "btnplaca"
        Me.btnplaca.Size = New System.Drawing.Size(120, 37)
        Me.btnplaca.TabIndex = 3
        Me.btnplaca.Text = "Por Placa"
        Me.btnplaca.UseVisualStyleBackColor = False
        '
        'btnCc
        '
        Me.btnCc.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnCc.Location = New System.Drawing.Point(20, 229)
        Me.btnCc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCc.Name = "btnCc"
        Me.btnCc.Size = New System.Drawing.Size(120, 37)
        Me.btnCc.TabIndex = 2
        Me.btnCc.Text = "Por CC"
        Me.btnCc.UseVisualStyleBackColor = False
        '
        'btnCodigo
        '
        Me.btnCodigo.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnCodigo.Location = New System.Drawing.Point(20, 135)
        Me.btnCodigo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCodigo.Name = "btnCodigo"
        Me.btnCodigo.Size = New System.Drawing.Size(120, 37)
        Me.btnCodigo.TabIndex = 1
        Me.btnCodigo.Text = "Por Codigo"
        Me.btnCodigo.UseVisualStyleBackColor = False
        '
        'btntodos
        '
        Me.btntodos.BackColor = System.Drawing.Color.DodgerBlue
        Me.btntodos.Location = New System.Drawing.Point(20, 89)
        Me.btntodos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btntodos.Name = "btntodos"
        Me.btntodos.Size = New System.Drawing.Size(120, 37)
        Me.btntodos.TabIndex = 0
        Me.btntodos.Text = "Todos"
        Me.btntodos.UseVisualStyleBackColor = False
        '
        'btncerrar
        '
        Me.btncerrar.BackColor = System.Drawing.Color.Red
        Me.btncerrar.Location = New System.Drawing.Point(1196, 580)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(120, 31)
        Me.btncerrar.TabIndex = 7
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = False
        '
        'btnexportar
        '
        Me.btnexportar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnexportar.Location = New System.Drawing.Point(1068, 580)
        Me.btnexportar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(120, 31)
        Me.btnexportar.TabIndex = 6
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgvUnidad)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(169, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(1160, 569)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'dgvUnidad
        '
        Me.dgvUnidad.AllowUserToAddRows = False
        Me.dgvUnidad.AllowUserToDeleteRows = False
        Me.dgvUnidad.AllowUserToOrderColumns = True
        Me.dgvUnidad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUnidad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.fechareg, Me.Unidad, Me.Placa, Me.Marca, Me.Modelo, Me.Chasis, Me.Motor, Me.AñoFab, Me.Colores, Me.Asientos, Me.Pax, Me.TipoServicio, Me.Estado, Me.Observaciones, Me.galonaje, Me.tanqueo, Me.ReceptorGps})
        Me.dgvUnidad.Location = New System.Drawing.Point(5, 12)
        Me.dgvUnidad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgvUnidad.Name = "dgvUnidad"
        Me.dgvUnidad.ReadOnly = True
        Me.dgvUnidad.RowHeadersVisible = False
        Me.dgvUnidad.RowHeadersWidth = 51
        Me.dgvUnidad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUnidad.Size = New System.Drawing.Size(1148, 550)
        Me.dgvUnidad.TabIndex = 29
        '
        'id
        '
        Me.id.DataPropertyName = "bus_id"
        Me.id.HeaderText = "ID"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'fechareg
        '
        Me.fechareg.DataPropertyName = "fechareg"
        Me.fechareg.HeaderText = "Registrado"
        Me.fechareg.MinimumWidth = 6
        Me.fechareg.Name = "fechareg"
        Me.fechareg.ReadOnly = True
        Me.fechareg.Width = 125
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 60
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.MinimumWidth = 6
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        Me.Marca.Width = 70
        '
        'Modelo
        '
        Me.Modelo.DataPropertyName = "Modelo"
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.MinimumWidth = 6
        Me.Modelo.Name = "Modelo"
        Me.Modelo.ReadOnly = True
        Me.Modelo.Width = 80
        '
        'Chasis
        '
        Me.Chasis.DataPropertyName = "Chasis"
        Me.Chasis.HeaderText = "Chasis"
        Me.Chasis.MinimumWidth = 6
        Me.Chasis.Name = "Chasis"
        Me.Chasis.ReadOnly = True
        Me.Chasis.Width = 120
        '
        'Motor
        '
        Me.Motor.DataPropertyName = "Motor"
        Me.Motor.HeaderText = "Motor"
        Me.Motor.MinimumWidth = 6
        Me.Motor.Name = "Motor"
        Me.Motor.ReadOnly = True
        Me.Motor.Width = 120
        '
        'AñoFab
        '
        Me.AñoFab.DataPropertyName = "AñoFab"
        Me.AñoFab.HeaderText = "Año"
        Me.AñoFab.MinimumWidth = 6
        Me.AñoFab.Name = "AñoFab"
        Me.AñoFab.ReadOnly = True
        Me.AñoFab.Width = 70
        '
        'Colores
        '
        Me.Colores.DataPropertyName = "Colores"
        Me.Colores.HeaderText = "Color"
        Me.Colores.MinimumWidth = 6
        Me.Colores.Name = "Colores"
        Me.Colores.ReadOnly = True
        Me.Colores.Width = 125
        '
        'Asientos
        '
        Me.Asientos.DataPropertyName = "Asientos"
        Me.Asientos.HeaderText = "Asientos"
        Me.Asientos.MinimumWidth = 6
        Me.Asientos.Name = "Asientos"
        Me.Asientos.ReadOnly = True
        Me.Asientos.Width = 125
        '
        'Pax
        '
        Me.Pax.DataPropertyName = "Pax"
        Me.Pax.HeaderText = "Pasajeros"
        Me.Pax.MinimumWidth = 6
        Me.Pax.Name = "Pax"
        Me.Pax.ReadOnly = True
        Me.Pax.Width = 125
        '
        'TipoServicio
        '
        Me.TipoServicio.DataPropertyName = "TipoServicio"
        Me.TipoServicio.HeaderText = "Servicio"
        Me.TipoServicio.MinimumWidth = 6
        Me.TipoServicio.Name = "TipoServicio"
        Me.TipoServicio.ReadOnly = True
        Me.TipoServicio.Width = 125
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
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.MinimumWidth = 6
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.Width = 125
        '
        'galonaje
        '
        Me.galonaje.DataPropertyName = "galonaje"
        Me.galonaje.HeaderText = "Galonaje"
        Me.galonaje.MinimumWidth = 6
        Me.galonaje.Name = "galonaje"
        Me.galonaje.ReadOnly = True
        Me.galonaje.Width = 125
        '
        'tanqueo
        '
        Me.tanqueo.DataPropertyName = "tanqueo"
        Me.tanqueo.HeaderText = "Tanqueo"
        Me.tanqueo.MinimumWidth = 6
        Me.tanqueo.Name = "tanqueo"
        Me.tanqueo.ReadOnly = True
        Me.tanqueo.Width = 125
        '
        'ReceptorGps
        '
        Me.ReceptorGps.DataPropertyName = "ReceptorGps"
        Me.ReceptorGps.HeaderText = "GPS"
        Me.ReceptorGps.MinimumWidth = 6
        Me.ReceptorGps.Name = "ReceptorGps"
        Me.ReceptorGps.ReadOnly = True
        Me.ReceptorGps.Width = 125
        '
        'grupoFiltro
        '
        Me.grupoFiltro.Location = New System.Drawing.Point(5, 87)
        Me.grupoFiltro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grupoFiltro.Name = "grupoFiltro"
        Me.grupoFiltro.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grupoFiltro.Size = New System.Drawing.Size(161, 485)
        Me.grupoFiltro.TabIndex = 2
        Me.grupoFiltro.TabStop = False
        '
        'frmconsultaUnidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(1332, 617)
        Me.Controls.Add(Me.GrupoControl)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.grupoFiltro)
        Me.Controls.Add(Me.btnexportar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmconsultaUnidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FORMULARIO :: Consulta de Unidades"
        Me.GrupoControl.ResumeLayout(False)
        Me.GrupoControl.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgvUnidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrupoControl As GroupBox
    Friend WithEvents btncerrar As Button
    Friend WithEvents btnexportar As Button
    Friend WithEvents bntmarca As Button
    Friend WithEvents btnpropietario As Button
    Friend WithEvents btnplaca As Button
    Friend WithEvents btnCc As Button
    Friend WithEvents btnCodigo As Button
    Friend WithEvents btntodos As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents grupoFiltro As GroupBox
    Friend WithEvents btnMenu As Button
    Friend WithEvents dgvUnidad As DataGridView
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents fechareg As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Marca As DataGridViewTextBoxColumn
    Friend WithEvents Modelo As DataGridViewTextBoxColumn
    Friend WithEvents Chasis As DataGridViewTextBoxColumn
    Friend WithEvents Motor As DataGridViewTextBoxColumn
    Friend WithEvents AñoFab As DataGridViewTextBoxColumn
    Friend WithEvents Colores As DataGridViewTextBoxColumn
    Friend WithEvents Asientos As DataGridViewTextBoxColumn
    Friend WithEvents Pax As DataGridViewTextBoxColumn
    Friend WithEvents TipoServicio As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Observaciones As DataGridViewTextBoxColumn
    Friend WithEvents galonaje As DataGridViewTextBoxColumn
    Friend WithEvents tanqueo As DataGridViewTextBoxColumn
    Friend WithEvents ReceptorGps As DataGridViewTextBoxColumn
    Friend WithEvents btnmodelo As Button
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label1 As Label
End Class
