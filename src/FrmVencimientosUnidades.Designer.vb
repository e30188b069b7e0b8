<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVencimientosUnidades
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
        Me.DataBuses = New System.Windows.Forms.DataGridView()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.grupocontrol = New System.Windows.Forms.GroupBox()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optCITV = New System.Windows.Forms.RadioButton()
        Me.optExtintor = New System.Windows.Forms.RadioButton()
        Me.optSoat = New System.Windows.Forms.RadioButton()
        Me.GrupoNuevo = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbltipoDoc = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPlaca = New System.Windows.Forms.Label()
        Me.lblTipoControl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtobservacion = New System.Windows.Forms.TextBox()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcosto = New System.Windows.Forms.TextBox()
        Me.lblregistro = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFechafin = New System.Windows.Forms.DateTimePicker()
        Me.dtfechaini = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.DataBuses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupocontrol.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrupoNuevo.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataBuses
        '
        Me.DataBuses.AllowUserToAddRows = False
        Me.DataBuses.AllowUserToDeleteRows = False
        Me.DataBuses.AllowUserToOrderColumns = True
        Me.DataBuses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataBuses.Location = New System.Drawing.Point(6, 56)
        Me.DataBuses.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataBuses.Name = "DataBuses"
        Me.DataBuses.ReadOnly = True
        Me.DataBuses.RowHeadersVisible = False
        Me.DataBuses.RowHeadersWidth = 51
        Me.DataBuses.RowTemplate.Height = 24
        Me.DataBuses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataBuses.Size = New System.Drawing.Size(1022, 507)
        Me.DataBuses.TabIndex = 0
        '
        'btncerrar
        '
        Me.btncerrar.BackColor = System.Drawing.Color.Red
        Me.btncerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrar.ForeColor = System.Drawing.Color.White
        Me.btncerrar.Location = New System.Drawing.Point(954, 11)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(77, 48)
        Me.btncerrar.TabIndex = 14
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = False
        '
        'grupocontrol
        '
        Me.grupocontrol.Controls.Add(Me.btnEditar)
        Me.grupocontrol.Controls.Add(Me.GroupBox1)
        Me.grupocontrol.Controls.Add(Me.GrupoNuevo)
        Me.grupocontrol.Controls.Add(Me.DataBuses)
        Me.grupocontrol.Location = New System.Drawing.Point(3, 76)
        Me.grupocontrol.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupocontrol.Name = "grupocontrol"
        Me.grupocontrol.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupocontrol.Size = New System.Drawing.Size(1037, 563)
        Me.grupocontrol.TabIndex = 11
        Me.grupocontrol.TabStop = False
        '
        'btnEditar
        '
        Me.btnEditar.Location = New System.Drawing.Point(957, 15)
        Me.btnEditar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(71, 37)
        Me.btnEditar.TabIndex = 12
        Me.btnEditar.Text = "Agregar"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optCITV)
        Me.GroupBox1.Controls.Add(Me.optExtintor)
        Me.GroupBox1.Controls.Add(Me.optSoat)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(441, 40)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'optCITV
        '
        Me.optCITV.AutoSize = True
        Me.optCITV.Location = New System.Drawing.Point(288, 13)
        Me.optCITV.Name = "optCITV"
        Me.optCITV.Size = New System.Drawing.Size(58, 20)
        Me.optCITV.TabIndex = 2
        Me.optCITV.TabStop = True
        Me.optCITV.Text = "CITV"
        Me.optCITV.UseVisualStyleBackColor = True
        '
        'optExtintor
        '
        Me.optExtintor.AutoSize = True
        Me.optExtintor.Location = New System.Drawing.Point(131, 13)
        Me.optExtintor.Name = "optExtintor"
        Me.optExtintor.Size = New System.Drawing.Size(114, 20)
        Me.optExtintor.TabIndex = 1
        Me.optExtintor.TabStop = True
        Me.optExtintor.Text = "EXTINTORES"
        Me.optExtintor.UseVisualStyleBackColor = True
        '
        'optSoat
        '
        Me.optSoat.AutoSize = True
        Me.optSoat.Checked = True
        Me.optSoat.Location = New System.Drawing.Point(26, 13)
        Me.optSoat.Name = "optSoat"
        Me.optSoat.Size = New System.Drawing.Size(65, 20)
        Me.optSoat.TabIndex = 0
        Me.optSoat.TabStop = True
        Me.optSoat.Text = "SOAT"
        Me.optSoat.UseVisualStyleBackColor = True
        '
        'GrupoNuevo
        '
        Me.GrupoNuevo.BackColor = System.Drawing.Color.MidnightBlue
        Me.GrupoNuevo.Controls.Add(Me.Label11)
        Me.GrupoNuevo.Controls.Add(Me.lbltipoDoc)
        Me.GrupoNuevo.Controls.Add(Me.Label9)
        Me.GrupoNuevo.Controls.Add(Me.lblPlaca)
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
        Me.GrupoNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrupoNuevo.ForeColor = System.Drawing.Color.Yellow
        Me.GrupoNuevo.Location = New System.Drawing.Point(230, 157)
        Me.GrupoNuevo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoNuevo.Name = "GrupoNuevo"
        Me.GrupoNuevo.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoNuevo.Size = New System.Drawing.Size(588, 205)
        Me.GrupoNuevo.TabIndex = 3
        Me.GrupoNuevo.TabStop = False
        Me.GrupoNuevo.Text = "Agregar /Modificar"
        Me.GrupoNuevo.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(14, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 16)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "TipoDoc :"
        '
        'lbltipoDoc
        '
        Me.lbltipoDoc.AutoSize = True
        Me.lbltipoDoc.BackColor = System.Drawing.Color.Blue
        Me.lbltipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltipoDoc.ForeColor = System.Drawing.Color.White
        Me.lbltipoDoc.Location = New System.Drawing.Point(93, 52)
        Me.lbltipoDoc.Name = "lbltipoDoc"
        Me.lbltipoDoc.Size = New System.Drawing.Size(31, 16)
        Me.lbltipoDoc.TabIndex = 13
        Me.lbltipoDoc.Text = "000"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(286, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Unidad :"
        '
        'lblPlaca
        '
        Me.lblPlaca.AutoSize = True
        Me.lblPlaca.BackColor = System.Drawing.Color.Blue
        Me.lblPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaca.ForeColor = System.Drawing.Color.White
        Me.lblPlaca.Location = New System.Drawing.Point(358, 30)
        Me.lblPlaca.Name = "lblPlaca"
        Me.lblPlaca.Size = New System.Drawing.Size(31, 16)
        Me.lblPlaca.TabIndex = 11
        Me.lblPlaca.Text = "000"
        '
        'lblTipoControl
        '
        Me.lblTipoControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoControl.ForeColor = System.Drawing.Color.White
        Me.lblTipoControl.Location = New System.Drawing.Point(445, 23)
        Me.lblTipoControl.Name = "lblTipoControl"
        Me.lblTipoControl.Size = New System.Drawing.Size(113, 23)
        Me.lblTipoControl.TabIndex = 10
        Me.lblTipoControl.Text = "xxxxx"
        Me.lblTipoControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Descripcion"
        '
        'txtobservacion
        '
        Me.txtobservacion.Location = New System.Drawing.Point(14, 144)
        Me.txtobservacion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtobservacion.Multiline = True
        Me.txtobservacion.Name = "txtobservacion"
        Me.txtobservacion.Size = New System.Drawing.Size(407, 46)
        Me.txtobservacion.TabIndex = 8
        '
        'btncancelar
        '
        Me.btncancelar.BackColor = System.Drawing.Color.Navy
        Me.btncancelar.Location = New System.Drawing.Point(456, 147)
        Me.btncancelar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(102, 43)
        Me.btncancelar.TabIndex = 7
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.UseVisualStyleBackColor = False
        '
        'btnguardar
        '
        Me.btnguardar.BackColor = System.Drawing.Color.Navy
        Me.btnguardar.Location = New System.Drawing.Point(456, 76)
        Me.btnguardar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(102, 43)
        Me.btnguardar.TabIndex = 6
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(13, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Registro :"
        '
        'txtcosto
        '
        Me.txtcosto.Location = New System.Drawing.Point(321, 144)
        Me.txtcosto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtcosto.Name = "txtcosto"
        Me.txtcosto.Size = New System.Drawing.Size(100, 24)
        Me.txtcosto.TabIndex = 5
        '
        'lblregistro
        '
        Me.lblregistro.AutoSize = True
        Me.lblregistro.BackColor = System.Drawing.Color.Blue
        Me.lblregistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblregistro.ForeColor = System.Drawing.Color.White
        Me.lblregistro.Location = New System.Drawing.Point(93, 30)
        Me.lblregistro.Name = "lblregistro"
        Me.lblregistro.Size = New System.Drawing.Size(31, 16)
        Me.lblregistro.TabIndex = 2
        Me.lblregistro.Text = "000"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(298, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Costo S/."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(157, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 18)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Fecha Caducidad"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Fecha Inicio"
        '
        'dtFechafin
        '
        Me.dtFechafin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechafin.Location = New System.Drawing.Point(160, 95)
        Me.dtFechafin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtFechafin.Name = "dtFechafin"
        Me.dtFechafin.Size = New System.Drawing.Size(127, 24)
        Me.dtFechafin.TabIndex = 1
        '
        'dtfechaini
        '
        Me.dtfechaini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechaini.Location = New System.Drawing.Point(16, 94)
        Me.dtfechaini.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtfechaini.Name = "dtfechaini"
        Me.dtfechaini.Size = New System.Drawing.Size(138, 24)
        Me.dtfechaini.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1043, 76)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "VENCIMIENTOS IMPORTANTES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmVencimientosUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 644)
        Me.Controls.Add(Me.grupocontrol)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVencimientosUnidades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmVencimientosUnidades"
        CType(Me.DataBuses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupocontrol.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrupoNuevo.ResumeLayout(False)
        Me.GrupoNuevo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataBuses As DataGridView
    Friend WithEvents btncerrar As Button
    Friend WithEvents grupocontrol As GroupBox
    Friend WithEvents GrupoNuevo As GroupBox
    Friend WithEvents lblTipoControl As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtobservacion As TextBox
    Friend WithEvents btncancelar As Button
    Friend WithEvents btnguardar As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents txtcosto As TextBox
    Friend WithEvents lblregistro As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents dtFechafin As DateTimePicker
    Friend WithEvents dtfechaini As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents optCITV As RadioButton
    Friend WithEvents optExtintor As RadioButton
    Friend WithEvents optSoat As RadioButton
    Friend WithEvents btnEditar As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents lbltipoDoc As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblPlaca As Label
End Class
