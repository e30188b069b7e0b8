<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegLiquidacion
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
        Me.cboAgencia = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_id = New System.Windows.Forms.Label()
        Me.LBLTITULO = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtventabruta = New System.Windows.Forms.TextBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtfecha = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtdepositos = New System.Windows.Forms.TextBox()
        Me.txtTarjetas = New System.Windows.Forms.TextBox()
        Me.txtefectivo = New System.Windows.Forms.TextBox()
        Me.txtgastos = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNeto = New System.Windows.Forms.TextBox()
        Me.lblnet = New System.Windows.Forms.Label()
        Me.btnNuevaAgencia = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cboAgencia
        '
        Me.cboAgencia.FormattingEnabled = True
        Me.cboAgencia.Location = New System.Drawing.Point(211, 90)
        Me.cboAgencia.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.cboAgencia.Name = "cboAgencia"
        Me.cboAgencia.Size = New System.Drawing.Size(325, 26)
        Me.cboAgencia.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(104, 94)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 18)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "AGENCIA :"
        '
        'lbl_id
        '
        Me.lbl_id.AutoSize = True
        Me.lbl_id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_id.Location = New System.Drawing.Point(543, 59)
        Me.lbl_id.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_id.Name = "lbl_id"
        Me.lbl_id.Size = New System.Drawing.Size(26, 18)
        Me.lbl_id.TabIndex = 40
        Me.lbl_id.Text = "00"
        Me.lbl_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLTITULO
        '
        Me.LBLTITULO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLTITULO.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLTITULO.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTITULO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBLTITULO.Location = New System.Drawing.Point(0, 0)
        Me.LBLTITULO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLTITULO.Name = "LBLTITULO"
        Me.LBLTITULO.Size = New System.Drawing.Size(866, 54)
        Me.LBLTITULO.TabIndex = 39
        Me.LBLTITULO.Text = "REGISTRO DE LIQUIDACION"
        Me.LBLTITULO.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(383, 59)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Nro. Registro :"
        '
        'txtventabruta
        '
        Me.txtventabruta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtventabruta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtventabruta.Location = New System.Drawing.Point(10, 148)
        Me.txtventabruta.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtventabruta.Name = "txtventabruta"
        Me.txtventabruta.Size = New System.Drawing.Size(139, 24)
        Me.txtventabruta.TabIndex = 3
        '
        'btnCancelar
        '
        Me.btnCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelar.Location = New System.Drawing.Point(347, 187)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(190, 44)
        Me.btnCancelar.TabIndex = 33
        Me.btnCancelar.Text = "CANCELAR"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnGuardar
        '
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(151, 184)
        Me.btnGuardar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(186, 47)
        Me.btnGuardar.TabIndex = 8
        Me.btnGuardar.Text = "GUARDAR"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 126)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 18)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "VENTA BRUTA :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(160, 126)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 18)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "DEPOSITOS"
        '
        'Dtfecha
        '
        Me.Dtfecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtfecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtfecha.Location = New System.Drawing.Point(211, 58)
        Me.Dtfecha.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Dtfecha.Name = "Dtfecha"
        Me.Dtfecha.Size = New System.Drawing.Size(147, 22)
        Me.Dtfecha.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(121, 67)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 18)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "FECHA :"
        '
        'txtdepositos
        '
        Me.txtdepositos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdepositos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdepositos.Location = New System.Drawing.Point(151, 148)
        Me.txtdepositos.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtdepositos.Name = "txtdepositos"
        Me.txtdepositos.Size = New System.Drawing.Size(139, 24)
        Me.txtdepositos.TabIndex = 4
        '
        'txtTarjetas
        '
        Me.txtTarjetas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTarjetas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarjetas.Location = New System.Drawing.Point(293, 148)
        Me.txtTarjetas.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtTarjetas.Name = "txtTarjetas"
        Me.txtTarjetas.Size = New System.Drawing.Size(139, 24)
        Me.txtTarjetas.TabIndex = 5
        '
        'txtefectivo
        '
        Me.txtefectivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtefectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtefectivo.Location = New System.Drawing.Point(434, 148)
        Me.txtefectivo.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtefectivo.Name = "txtefectivo"
        Me.txtefectivo.Size = New System.Drawing.Size(139, 24)
        Me.txtefectivo.TabIndex = 6
        '
        'txtgastos
        '
        Me.txtgastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtgastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgastos.Location = New System.Drawing.Point(575, 148)
        Me.txtgastos.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtgastos.Name = "txtgastos"
        Me.txtgastos.Size = New System.Drawing.Size(139, 24)
        Me.txtgastos.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(289, 126)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 18)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "TARJ/BOUCHER"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(430, 126)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 18)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "ING. EFECTIVO"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(567, 126)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 18)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "GASTOS"
        '
        'txtNeto
        '
        Me.txtNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNeto.Enabled = False
        Me.txtNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNeto.Location = New System.Drawing.Point(717, 148)
        Me.txtNeto.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.Size = New System.Drawing.Size(139, 24)
        Me.txtNeto.TabIndex = 34
        '
        'lblnet
        '
        Me.lblnet.AutoSize = True
        Me.lblnet.Location = New System.Drawing.Point(714, 126)
        Me.lblnet.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblnet.Name = "lblnet"
        Me.lblnet.Size = New System.Drawing.Size(54, 18)
        Me.lblnet.TabIndex = 26
        Me.lblnet.Text = "NETO"
        '
        'btnNuevaAgencia
        '
        Me.btnNuevaAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaAgencia.Location = New System.Drawing.Point(536, 90)
        Me.btnNuevaAgencia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNuevaAgencia.Name = "btnNuevaAgencia"
        Me.btnNuevaAgencia.Size = New System.Drawing.Size(37, 26)
        Me.btnNuevaAgencia.TabIndex = 50
        Me.btnNuevaAgencia.Text = "..."
        Me.btnNuevaAgencia.UseVisualStyleBackColor = True
        '
        'FrmRegLiquidacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(866, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNuevaAgencia)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Dtfecha)
        Me.Controls.Add(Me.cboAgencia)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_id)
        Me.Controls.Add(Me.LBLTITULO)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNeto)
        Me.Controls.Add(Me.txtgastos)
        Me.Controls.Add(Me.txtefectivo)
        Me.Controls.Add(Me.txtTarjetas)
        Me.Controls.Add(Me.txtdepositos)
        Me.Controls.Add(Me.txtventabruta)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblnet)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmRegLiquidacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboAgencia As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_id As System.Windows.Forms.Label
    Friend WithEvents LBLTITULO As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtventabruta As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dtfecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtdepositos As System.Windows.Forms.TextBox
    Friend WithEvents txtTarjetas As System.Windows.Forms.TextBox
    Friend WithEvents txtefectivo As System.Windows.Forms.TextBox
    Friend WithEvents txtgastos As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtNeto As System.Windows.Forms.TextBox
    Friend WithEvents lblnet As System.Windows.Forms.Label
    Friend WithEvents btnNuevaAgencia As System.Windows.Forms.Button
End Class
