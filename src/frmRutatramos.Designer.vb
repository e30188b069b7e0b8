<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRutatramos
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
        Me.grupodatos = New System.Windows.Forms.GroupBox()
        Me.btndestino = New System.Windows.Forms.Button()
        Me.btnorigen = New System.Windows.Forms.Button()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtobserva = New System.Windows.Forms.TextBox()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbolocorigen = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbodestino = New System.Windows.Forms.ComboBox()
        Me.cboorigen = New System.Windows.Forms.ComboBox()
        Me.txtkms = New System.Windows.Forms.TextBox()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.dgvDatos = New System.Windows.Forms.DataGridView()
        Me.Tram_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tramo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Destino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistanciaKMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnnuevo = New System.Windows.Forms.Button()
        Me.btnmodificar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.grupodatos.SuspendLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grupodatos
        '
        Me.grupodatos.Controls.Add(Me.btndestino)
        Me.grupodatos.Controls.Add(Me.btnorigen)
        Me.grupodatos.Controls.Add(Me.btncancelar)
        Me.grupodatos.Controls.Add(Me.Label8)
        Me.grupodatos.Controls.Add(Me.txtobserva)
        Me.grupodatos.Controls.Add(Me.cboEstado)
        Me.grupodatos.Controls.Add(Me.btnguardar)
        Me.grupodatos.Controls.Add(Me.Label7)
        Me.grupodatos.Controls.Add(Me.cbolocorigen)
        Me.grupodatos.Controls.Add(Me.Label6)
        Me.grupodatos.Controls.Add(Me.cbodestino)
        Me.grupodatos.Controls.Add(Me.cboorigen)
        Me.grupodatos.Controls.Add(Me.txtkms)
        Me.grupodatos.Controls.Add(Me.txtnombre)
        Me.grupodatos.Controls.Add(Me.Label4)
        Me.grupodatos.Controls.Add(Me.Label3)
        Me.grupodatos.Controls.Add(Me.Label2)
        Me.grupodatos.Controls.Add(Me.Label1)
        Me.grupodatos.Controls.Add(Me.txtcodigo)
        Me.grupodatos.Controls.Add(Me.Label5)
        Me.grupodatos.Controls.Add(Me.txtid)
        Me.grupodatos.Location = New System.Drawing.Point(5, -1)
        Me.grupodatos.Margin = New System.Windows.Forms.Padding(4)
        Me.grupodatos.Name = "grupodatos"
        Me.grupodatos.Padding = New System.Windows.Forms.Padding(4)
        Me.grupodatos.Size = New System.Drawing.Size(783, 202)
        Me.grupodatos.TabIndex = 0
        Me.grupodatos.TabStop = False
        '
        'btndestino
        '
        Me.btndestino.Location = New System.Drawing.Point(554, 98)
        Me.btndestino.Name = "btndestino"
        Me.btndestino.Size = New System.Drawing.Size(24, 19)
        Me.btndestino.TabIndex = 21
        Me.btndestino.Text = "***"
        Me.btndestino.UseVisualStyleBackColor = True
        '
        'btnorigen
        '
        Me.btnorigen.Location = New System.Drawing.Point(553, 69)
        Me.btnorigen.Name = "btnorigen"
        Me.btnorigen.Size = New System.Drawing.Size(24, 19)
        Me.btnorigen.TabIndex = 20
        Me.btnorigen.Text = "**"
        Me.btnorigen.UseVisualStyleBackColor = True
        '
        'btncancelar
        '
        Me.btncancelar.Location = New System.Drawing.Point(668, 163)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(91, 29)
        Me.btncancelar.TabIndex = 19
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(561, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 17)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Observ/Descripcion :"
        '
        'txtobserva
        '
        Me.txtobserva.Location = New System.Drawing.Point(584, 37)
        Me.txtobserva.Multiline = True
        Me.txtobserva.Name = "txtobserva"
        Me.txtobserva.Size = New System.Drawing.Size(176, 120)
        Me.txtobserva.TabIndex = 7
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboEstado.Location = New System.Drawing.Point(110, 172)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(445, 24)
        Me.cboEstado.TabIndex = 6
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(584, 163)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(79, 32)
        Me.btnguardar.TabIndex = 14
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 17)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Estado :"
        '
        'cbolocorigen
        '
        Me.cbolocorigen.FormattingEnabled = True
        Me.cbolocorigen.Location = New System.Drawing.Point(110, 145)
        Me.cbolocorigen.Name = "cbolocorigen"
        Me.cbolocorigen.Size = New System.Drawing.Size(445, 24)
        Me.cbolocorigen.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Local Origen :"
        '
        'cbodestino
        '
        Me.cbodestino.FormattingEnabled = True
        Me.cbodestino.Location = New System.Drawing.Point(110, 92)
        Me.cbodestino.Name = "cbodestino"
        Me.cbodestino.Size = New System.Drawing.Size(445, 24)
        Me.cbodestino.TabIndex = 3
        '
        'cboorigen
        '
        Me.cboorigen.FormattingEnabled = True
        Me.cboorigen.Location = New System.Drawing.Point(110, 65)
        Me.cboorigen.Name = "cboorigen"
        Me.cboorigen.Size = New System.Drawing.Size(444, 24)
        Me.cboorigen.TabIndex = 2
        '
        'txtkms
        '
        Me.txtkms.Location = New System.Drawing.Point(110, 119)
        Me.txtkms.Name = "txtkms"
        Me.txtkms.Size = New System.Drawing.Size(445, 23)
        Me.txtkms.TabIndex = 4
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(110, 39)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(445, 23)
        Me.txtnombre.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(44, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Destino :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Origen :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tramo/Ruta :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Codigo :"
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(110, 13)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(445, 23)
        Me.txtcodigo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Distancia Kms:"
        '
        'txtid
        '
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.Location = New System.Drawing.Point(110, 16)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(17, 20)
        Me.txtid.TabIndex = 15
        '
        'dgvDatos
        '
        Me.dgvDatos.AllowUserToAddRows = False
        Me.dgvDatos.AllowUserToDeleteRows = False
        Me.dgvDatos.AllowUserToOrderColumns = True
        Me.dgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tram_id, Me.Codigo, Me.tramo, Me.Origen, Me.Destino, Me.DistanciaKMS, Me.LocOrigen, Me.Observa, Me.Estado})
        Me.dgvDatos.Location = New System.Drawing.Point(5, 205)
        Me.dgvDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.ReadOnly = True
        Me.dgvDatos.RowHeadersVisible = False
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(939, 484)
        Me.dgvDatos.TabIndex = 1
        '
        'Tram_id
        '
        Me.Tram_id.DataPropertyName = "tram_id"
        Me.Tram_id.HeaderText = "Id"
        Me.Tram_id.MinimumWidth = 2
        Me.Tram_id.Name = "Tram_id"
        Me.Tram_id.ReadOnly = True
        Me.Tram_id.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Width = 80
        '
        'tramo
        '
        Me.tramo.DataPropertyName = "Nombre"
        Me.tramo.HeaderText = "Nombre de Ruta/Tramo"
        Me.tramo.Name = "tramo"
        Me.tramo.ReadOnly = True
        Me.tramo.Width = 280
        '
        'Origen
        '
        Me.Origen.DataPropertyName = "Origen"
        Me.Origen.HeaderText = "Origen"
        Me.Origen.Name = "Origen"
        Me.Origen.ReadOnly = True
        Me.Origen.Width = 120
        '
        'Destino
        '
        Me.Destino.DataPropertyName = "destino"
        Me.Destino.HeaderText = "Destino"
        Me.Destino.Name = "Destino"
        Me.Destino.ReadOnly = True
        Me.Destino.Width = 120
        '
        'DistanciaKMS
        '
        Me.DistanciaKMS.DataPropertyName = "distanciakms"
        Me.DistanciaKMS.HeaderText = "DistKMS"
        Me.DistanciaKMS.Name = "DistanciaKMS"
        Me.DistanciaKMS.ReadOnly = True
        Me.DistanciaKMS.Width = 80
        '
        'LocOrigen
        '
        Me.LocOrigen.DataPropertyName = "LocOrigen"
        Me.LocOrigen.HeaderText = "Local Origen"
        Me.LocOrigen.MinimumWidth = 2
        Me.LocOrigen.Name = "LocOrigen"
        Me.LocOrigen.ReadOnly = True
        Me.LocOrigen.Width = 2
        '
        'Observa
        '
        Me.Observa.DataPropertyName = "observa"
        Me.Observa.HeaderText = "Observacion"
        Me.Observa.Name = "Observa"
        Me.Observa.ReadOnly = True
        Me.Observa.Width = 150
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(812, 15)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(110, 40)
        Me.btnnuevo.TabIndex = 2
        Me.btnnuevo.Text = "Nuevo"
        Me.btnnuevo.UseVisualStyleBackColor = True
        '
        'btnmodificar
        '
        Me.btnmodificar.Location = New System.Drawing.Point(812, 69)
        Me.btnmodificar.Name = "btnmodificar"
        Me.btnmodificar.Size = New System.Drawing.Size(110, 41)
        Me.btnmodificar.TabIndex = 3
        Me.btnmodificar.Text = "Modificar"
        Me.btnmodificar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(812, 123)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(110, 44)
        Me.btncerrar.TabIndex = 4
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'frmRutatramos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(951, 605)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnmodificar)
        Me.Controls.Add(Me.btnnuevo)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.grupodatos)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmRutatramos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FORMULARIO DE TRAMOS /RUTAS"
        Me.grupodatos.ResumeLayout(False)
        Me.grupodatos.PerformLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grupodatos As GroupBox
    Friend WithEvents dgvDatos As DataGridView
    Friend WithEvents txtkms As TextBox
    Friend WithEvents txtnombre As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtcodigo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cbolocorigen As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cbodestino As ComboBox
    Friend WithEvents cboorigen As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnguardar As Button
    Friend WithEvents btnnuevo As Button
    Friend WithEvents btnmodificar As Button
    Friend WithEvents btncerrar As Button
    Friend WithEvents txtid As TextBox
    Friend WithEvents cboEstado As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtobserva As TextBox
    Friend WithEvents Tram_id As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents tramo As DataGridViewTextBoxColumn
    Friend WithEvents Origen As DataGridViewTextBoxColumn
    Friend WithEvents Destino As DataGridViewTextBoxColumn
    Friend WithEvents DistanciaKMS As DataGridViewTextBoxColumn
    Friend WithEvents LocOrigen As DataGridViewTextBoxColumn
    Friend WithEvents Observa As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents btncancelar As Button
    Friend WithEvents btndestino As Button
    Friend WithEvents btnorigen As Button
End Class
