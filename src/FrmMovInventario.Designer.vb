<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMovInventario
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.BtnRegSalidas = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnagregarinput = New System.Windows.Forms.Button()
        Me.btnVermovis = New System.Windows.Forms.Button()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.chktodos = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtfecha = New System.Windows.Forms.DateTimePicker()
        Me.listMovis = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DgvGuiaSalida = New System.Windows.Forms.DataGridView()
        Me.OtArtId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.origen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Responsable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoInvId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvGuiaSalida, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnEliminar)
        Me.GroupBox1.Controls.Add(Me.BtnRegSalidas)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.btnagregarinput)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Location = New System.Drawing.Point(236, 14)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(80, 35)
        Me.BtnEliminar.TabIndex = 8
        Me.BtnEliminar.Text = "Eliminar Registro"
        Me.BtnEliminar.UseVisualStyleBackColor = True
        '
        'BtnRegSalidas
        '
        Me.BtnRegSalidas.Location = New System.Drawing.Point(10, 14)
        Me.BtnRegSalidas.Name = "BtnRegSalidas"
        Me.BtnRegSalidas.Size = New System.Drawing.Size(80, 35)
        Me.BtnRegSalidas.TabIndex = 7
        Me.BtnRegSalidas.Text = "Registrar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Salidas"
        Me.BtnRegSalidas.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(349, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 35)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnagregarinput
        '
        Me.btnagregarinput.Location = New System.Drawing.Point(123, 14)
        Me.btnagregarinput.Name = "btnagregarinput"
        Me.btnagregarinput.Size = New System.Drawing.Size(80, 35)
        Me.btnagregarinput.TabIndex = 5
        Me.btnagregarinput.Text = "Registrar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entradas"
        Me.btnagregarinput.UseVisualStyleBackColor = True
        '
        'btnVermovis
        '
        Me.btnVermovis.Location = New System.Drawing.Point(110, 12)
        Me.btnVermovis.Name = "btnVermovis"
        Me.btnVermovis.Size = New System.Drawing.Size(90, 40)
        Me.btnVermovis.TabIndex = 4
        Me.btnVermovis.Text = "Ver Movimientos"
        Me.btnVermovis.UseVisualStyleBackColor = True
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(110, 32)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(189, 21)
        Me.cboAlmacen.TabIndex = 2
        Me.cboAlmacen.Visible = False
        '
        'chktodos
        '
        Me.chktodos.AutoSize = True
        Me.chktodos.Location = New System.Drawing.Point(110, 12)
        Me.chktodos.Name = "chktodos"
        Me.chktodos.Size = New System.Drawing.Size(127, 17)
        Me.chktodos.TabIndex = 3
        Me.chktodos.Text = "Todos los Almacenes"
        Me.chktodos.UseVisualStyleBackColor = True
        Me.chktodos.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha Mov"
        '
        'dtfecha
        '
        Me.dtfecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha.Location = New System.Drawing.Point(9, 32)
        Me.dtfecha.Name = "dtfecha"
        Me.dtfecha.Size = New System.Drawing.Size(95, 20)
        Me.dtfecha.TabIndex = 0
        '
        'listMovis
        '
        Me.listMovis.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader8})
        Me.listMovis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listMovis.FullRowSelect = True
        Me.listMovis.HideSelection = False
        Me.listMovis.Location = New System.Drawing.Point(8, 409)
        Me.listMovis.Name = "listMovis"
        Me.listMovis.Size = New System.Drawing.Size(770, 27)
        Me.listMovis.TabIndex = 1
        Me.listMovis.UseCompatibleStateImageBehavior = False
        Me.listMovis.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Mov_id"
        Me.ColumnHeader1.Width = 54
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Fecha"
        Me.ColumnHeader2.Width = 88
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Motivo de Mov"
        Me.ColumnHeader3.Width = 169
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "NroDoc"
        Me.ColumnHeader4.Width = 68
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Almacen"
        Me.ColumnHeader5.Width = 113
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "CCostos"
        Me.ColumnHeader6.Width = 88
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Observacion"
        Me.ColumnHeader8.Width = 127
        '
        'DgvGuiaSalida
        '
        Me.DgvGuiaSalida.AllowUserToAddRows = False
        Me.DgvGuiaSalida.AllowUserToDeleteRows = False
        Me.DgvGuiaSalida.AllowUserToOrderColumns = True
        Me.DgvGuiaSalida.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvGuiaSalida.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OtArtId, Me.Fecha, Me.origen, Me.NumDoc, Me.Area, Me.Responsable, Me.Estado, Me.TipoInvId})
        Me.DgvGuiaSalida.Location = New System.Drawing.Point(2, 66)
        Me.DgvGuiaSalida.Name = "DgvGuiaSalida"
        Me.DgvGuiaSalida.ReadOnly = True
        Me.DgvGuiaSalida.RowHeadersVisible = False
        Me.DgvGuiaSalida.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvGuiaSalida.Size = New System.Drawing.Size(776, 280)
        Me.DgvGuiaSalida.TabIndex = 2
        '
        'OtArtId
        '
        Me.OtArtId.DataPropertyName = "movinv_id"
        Me.OtArtId.HeaderText = "Codigo"
        Me.OtArtId.Name = "OtArtId"
        Me.OtArtId.ReadOnly = True
        Me.OtArtId.Width = 60
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        '
        'origen
        '
        Me.origen.DataPropertyName = "Motivo"
        Me.origen.HeaderText = "Motivo"
        Me.origen.Name = "origen"
        Me.origen.ReadOnly = True
        '
        'NumDoc
        '
        Me.NumDoc.DataPropertyName = "NumDoc"
        Me.NumDoc.HeaderText = "NumDoc"
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.ReadOnly = True
        Me.NumDoc.Width = 70
        '
        'Area
        '
        Me.Area.DataPropertyName = "Almacen"
        Me.Area.HeaderText = "Almacen"
        Me.Area.Name = "Area"
        Me.Area.ReadOnly = True
        Me.Area.Width = 120
        '
        'Responsable
        '
        Me.Responsable.DataPropertyName = "CCosto"
        Me.Responsable.HeaderText = "Centro Costo"
        Me.Responsable.Name = "Responsable"
        Me.Responsable.ReadOnly = True
        Me.Responsable.Width = 120
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Observa"
        Me.Estado.HeaderText = "Observa"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 200
        '
        'TipoInvId
        '
        Me.TipoInvId.DataPropertyName = "TipoInvId"
        Me.TipoInvId.HeaderText = "TipoInvId"
        Me.TipoInvId.MinimumWidth = 2
        Me.TipoInvId.Name = "TipoInvId"
        Me.TipoInvId.ReadOnly = True
        Me.TipoInvId.Width = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.OldLace
        Me.GroupBox2.Controls.Add(Me.btnVermovis)
        Me.GroupBox2.Controls.Add(Me.dtfecha)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboAlmacen)
        Me.GroupBox2.Controls.Add(Me.chktodos)
        Me.GroupBox2.Location = New System.Drawing.Point(557, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 60)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ver Movimientos"
        '
        'FrmMovInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 354)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DgvGuiaSalida)
        Me.Controls.Add(Me.listMovis)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmMovInventario"
        Me.Text = "MOVIMIENTO DE INVENTARIO (Entradas y Salidas de existencias)"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DgvGuiaSalida, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtfecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnagregarinput As System.Windows.Forms.Button
    Friend WithEvents btnVermovis As System.Windows.Forms.Button
    Friend WithEvents cboAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents chktodos As System.Windows.Forms.CheckBox
    Friend WithEvents listMovis As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnRegSalidas As Button
    Friend WithEvents DgvGuiaSalida As DataGridView
    Friend WithEvents OtArtId As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents origen As DataGridViewTextBoxColumn
    Friend WithEvents NumDoc As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents Responsable As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents TipoInvId As DataGridViewTextBoxColumn
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents GroupBox2 As GroupBox
End Class
