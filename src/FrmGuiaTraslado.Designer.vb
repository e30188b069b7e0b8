<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGuiaTraslado
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrpCabGuia = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CboRecibe = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboEnvia = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtMotivo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtFechaGuia = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboDestino = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboOrigen = New System.Windows.Forms.ComboBox()
        Me.GrpDetGuia = New System.Windows.Forms.GroupBox()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtStkAct = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.TxtArtId = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.DgvTraslado = New System.Windows.Forms.DataGridView()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpCabGuia.SuspendLayout()
        Me.GrpDetGuia.SuspendLayout()
        CType(Me.DgvTraslado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpCabGuia
        '
        Me.GrpCabGuia.Controls.Add(Me.Label12)
        Me.GrpCabGuia.Controls.Add(Me.CboRecibe)
        Me.GrpCabGuia.Controls.Add(Me.Label11)
        Me.GrpCabGuia.Controls.Add(Me.Label10)
        Me.GrpCabGuia.Controls.Add(Me.CboEnvia)
        Me.GrpCabGuia.Controls.Add(Me.Label9)
        Me.GrpCabGuia.Controls.Add(Me.BtnGuardar)
        Me.GrpCabGuia.Controls.Add(Me.Label4)
        Me.GrpCabGuia.Controls.Add(Me.TxtMotivo)
        Me.GrpCabGuia.Controls.Add(Me.Label3)
        Me.GrpCabGuia.Controls.Add(Me.DtFechaGuia)
        Me.GrpCabGuia.Controls.Add(Me.Label2)
        Me.GrpCabGuia.Controls.Add(Me.CboDestino)
        Me.GrpCabGuia.Controls.Add(Me.Label1)
        Me.GrpCabGuia.Controls.Add(Me.CboOrigen)
        Me.GrpCabGuia.Enabled = False
        Me.GrpCabGuia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCabGuia.Location = New System.Drawing.Point(3, 0)
        Me.GrpCabGuia.Name = "GrpCabGuia"
        Me.GrpCabGuia.Size = New System.Drawing.Size(542, 151)
        Me.GrpCabGuia.TabIndex = 0
        Me.GrpCabGuia.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(192, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(163, 17)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Responsable en Destino"
        '
        'CboRecibe
        '
        Me.CboRecibe.FormattingEnabled = True
        Me.CboRecibe.Location = New System.Drawing.Point(192, 120)
        Me.CboRecibe.Name = "CboRecibe"
        Me.CboRecibe.Size = New System.Drawing.Size(248, 24)
        Me.CboRecibe.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(192, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 17)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Responsable Envio"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(164, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "8888888"
        '
        'CboEnvia
        '
        Me.CboEnvia.FormattingEnabled = True
        Me.CboEnvia.Location = New System.Drawing.Point(192, 78)
        Me.CboEnvia.Name = "CboEnvia"
        Me.CboEnvia.Size = New System.Drawing.Size(248, 24)
        Me.CboEnvia.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(75, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 20)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "N° GUIA :"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(448, 108)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(86, 31)
        Me.BtnGuardar.TabIndex = 8
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(328, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Motivo Traslado :"
        '
        'TxtMotivo
        '
        Me.TxtMotivo.Location = New System.Drawing.Point(328, 27)
        Me.TxtMotivo.Multiline = True
        Me.TxtMotivo.Name = "TxtMotivo"
        Me.TxtMotivo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMotivo.Size = New System.Drawing.Size(208, 46)
        Me.TxtMotivo.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Fecha Guia :"
        '
        'DtFechaGuia
        '
        Me.DtFechaGuia.CustomFormat = "dd/MM/yyyy hh:mm tt"
        Me.DtFechaGuia.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtFechaGuia.Location = New System.Drawing.Point(124, 32)
        Me.DtFechaGuia.Name = "DtFechaGuia"
        Me.DtFechaGuia.Size = New System.Drawing.Size(167, 23)
        Me.DtFechaGuia.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Almacen Destino :"
        '
        'CboDestino
        '
        Me.CboDestino.FormattingEnabled = True
        Me.CboDestino.Location = New System.Drawing.Point(6, 120)
        Me.CboDestino.Name = "CboDestino"
        Me.CboDestino.Size = New System.Drawing.Size(178, 24)
        Me.CboDestino.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Almacen Origen"
        '
        'CboOrigen
        '
        Me.CboOrigen.FormattingEnabled = True
        Me.CboOrigen.Location = New System.Drawing.Point(6, 78)
        Me.CboOrigen.Name = "CboOrigen"
        Me.CboOrigen.Size = New System.Drawing.Size(178, 24)
        Me.CboOrigen.TabIndex = 0
        '
        'GrpDetGuia
        '
        Me.GrpDetGuia.Controls.Add(Me.TxtPrecio)
        Me.GrpDetGuia.Controls.Add(Me.Label6)
        Me.GrpDetGuia.Controls.Add(Me.TxtStkAct)
        Me.GrpDetGuia.Controls.Add(Me.Label5)
        Me.GrpDetGuia.Controls.Add(Me.BtnAgregar)
        Me.GrpDetGuia.Controls.Add(Me.TxtArtId)
        Me.GrpDetGuia.Controls.Add(Me.Label8)
        Me.GrpDetGuia.Controls.Add(Me.TxtArticulo)
        Me.GrpDetGuia.Controls.Add(Me.Label7)
        Me.GrpDetGuia.Controls.Add(Me.TxtCantidad)
        Me.GrpDetGuia.Enabled = False
        Me.GrpDetGuia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDetGuia.Location = New System.Drawing.Point(3, 145)
        Me.GrpDetGuia.Name = "GrpDetGuia"
        Me.GrpDetGuia.Size = New System.Drawing.Size(542, 61)
        Me.GrpDetGuia.TabIndex = 1
        Me.GrpDetGuia.TabStop = False
        '
        'TxtPrecio
        '
        Me.TxtPrecio.Location = New System.Drawing.Point(290, 30)
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.Size = New System.Drawing.Size(50, 23)
        Me.TxtPrecio.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(345, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Stock Act"
        '
        'TxtStkAct
        '
        Me.TxtStkAct.Location = New System.Drawing.Point(348, 30)
        Me.TxtStkAct.Name = "TxtStkAct"
        Me.TxtStkAct.Size = New System.Drawing.Size(50, 23)
        Me.TxtStkAct.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Codigo"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(472, 18)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(56, 31)
        Me.BtnAgregar.TabIndex = 5
        Me.BtnAgregar.Text = "<<<"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'TxtArtId
        '
        Me.TxtArtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArtId.Location = New System.Drawing.Point(9, 30)
        Me.TxtArtId.Name = "TxtArtId"
        Me.TxtArtId.Size = New System.Drawing.Size(40, 23)
        Me.TxtArtId.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(64, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Articulo"
        '
        'TxtArticulo
        '
        Me.TxtArticulo.Location = New System.Drawing.Point(48, 30)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(243, 23)
        Me.TxtArticulo.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(401, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Cantidad"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Location = New System.Drawing.Point(403, 30)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(50, 23)
        Me.TxtCantidad.TabIndex = 0
        '
        'DgvTraslado
        '
        Me.DgvTraslado.AllowUserToAddRows = False
        Me.DgvTraslado.AllowUserToDeleteRows = False
        Me.DgvTraslado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTraslado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Articulo, Me.Cantidad})
        Me.DgvTraslado.Location = New System.Drawing.Point(10, 212)
        Me.DgvTraslado.Name = "DgvTraslado"
        Me.DgvTraslado.ReadOnly = True
        Me.DgvTraslado.RowHeadersVisible = False
        Me.DgvTraslado.Size = New System.Drawing.Size(627, 275)
        Me.DgvTraslado.TabIndex = 2
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(551, 10)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(86, 35)
        Me.BtnNuevo.TabIndex = 6
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.Location = New System.Drawing.Point(551, 61)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(86, 35)
        Me.BtnModificar.TabIndex = 7
        Me.BtnModificar.Text = "&Modificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(551, 112)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(86, 35)
        Me.BtnBuscar.TabIndex = 9
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(551, 163)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(86, 35)
        Me.BtnCerrar.TabIndex = 10
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'Articulo
        '
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 350
        '
        'Cantidad
        '
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        '
        'FrmGuiaTraslado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 499)
        Me.Controls.Add(Me.GrpCabGuia)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.DgvTraslado)
        Me.Controls.Add(Me.GrpDetGuia)
        Me.Name = "FrmGuiaTraslado"
        Me.Text = "Guia Traslado de Equipos y Suministros"
        Me.GrpCabGuia.ResumeLayout(False)
        Me.GrpCabGuia.PerformLayout()
        Me.GrpDetGuia.ResumeLayout(False)
        Me.GrpDetGuia.PerformLayout()
        CType(Me.DgvTraslado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpCabGuia As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtMotivo As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DtFechaGuia As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents CboDestino As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CboOrigen As ComboBox
    Friend WithEvents GrpDetGuia As GroupBox
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents TxtArtId As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtArticulo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtCantidad As TextBox
    Friend WithEvents DgvTraslado As DataGridView
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnModificar As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtStkAct As TextBox
    Friend WithEvents TxtPrecio As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CboRecibe As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CboEnvia As ComboBox
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
End Class
