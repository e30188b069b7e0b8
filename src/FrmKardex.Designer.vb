<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKardex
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
        Me.dgvKardex = New System.Windows.Forms.DataGridView()
        Me.btnObtenr = New System.Windows.Forms.Button()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboExistencia = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblProveedor = New System.Windows.Forms.Label()
        Me.LblExistencia = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.BtnExportaXls = New System.Windows.Forms.Button()
        Me.BtnExportaTodo = New System.Windows.Forms.Button()
        Me.CboCategoria = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Nro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDOc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipOperaccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioUe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioProm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalProm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kardid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipomov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CboAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.dgvKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvKardex
        '
        Me.dgvKardex.AllowUserToAddRows = False
        Me.dgvKardex.AllowUserToDeleteRows = False
        Me.dgvKardex.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKardex.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nro, Me.Fecha, Me.TipoDOc, Me.Documento, Me.TipOperaccion, Me.Descripcion, Me.CantE, Me.PrecioUe, Me.TotalEnt, Me.CantSal, Me.PrecioSal, Me.TotalSal, Me.CantTotal, Me.PrecioProm, Me.TotalProm, Me.kardid, Me.tipomov})
        Me.dgvKardex.Location = New System.Drawing.Point(2, 210)
        Me.dgvKardex.Name = "dgvKardex"
        Me.dgvKardex.RowHeadersVisible = False
        Me.dgvKardex.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvKardex.Size = New System.Drawing.Size(1146, 374)
        Me.dgvKardex.TabIndex = 0
        '
        'btnObtenr
        '
        Me.btnObtenr.Location = New System.Drawing.Point(732, 3)
        Me.btnObtenr.Name = "btnObtenr"
        Me.btnObtenr.Size = New System.Drawing.Size(80, 40)
        Me.btnObtenr.TabIndex = 1
        Me.btnObtenr.Text = "Obtener" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kardex"
        Me.btnObtenr.UseVisualStyleBackColor = True
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.Location = New System.Drawing.Point(2, 45)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(1146, 160)
        Me.ListHistorico.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Fecha Inicio"
        '
        'CboExistencia
        '
        Me.CboExistencia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboExistencia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboExistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExistencia.FormattingEnabled = True
        Me.CboExistencia.Location = New System.Drawing.Point(328, 18)
        Me.CboExistencia.Name = "CboExistencia"
        Me.CboExistencia.Size = New System.Drawing.Size(393, 24)
        Me.CboExistencia.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(330, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Existencia :"
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.Location = New System.Drawing.Point(12, 68)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(39, 13)
        Me.LblProveedor.TabIndex = 35
        Me.LblProveedor.Text = "Label4"
        '
        'LblExistencia
        '
        Me.LblExistencia.AutoSize = True
        Me.LblExistencia.Location = New System.Drawing.Point(12, 95)
        Me.LblExistencia.Name = "LblExistencia"
        Me.LblExistencia.Size = New System.Drawing.Size(39, 13)
        Me.LblExistencia.TabIndex = 36
        Me.LblExistencia.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(229, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Fecha Fin"
        '
        'dtfecha2
        '
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(232, 19)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(88, 20)
        Me.dtfecha2.TabIndex = 37
        '
        'dtfecha1
        '
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(143, 19)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(80, 20)
        Me.dtfecha1.TabIndex = 38
        '
        'BtnExportaXls
        '
        Me.BtnExportaXls.Location = New System.Drawing.Point(818, 4)
        Me.BtnExportaXls.Name = "BtnExportaXls"
        Me.BtnExportaXls.Size = New System.Drawing.Size(80, 40)
        Me.BtnExportaXls.TabIndex = 39
        Me.BtnExportaXls.Text = "Exportar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kardex"
        Me.BtnExportaXls.UseVisualStyleBackColor = True
        '
        'BtnExportaTodo
        '
        Me.BtnExportaTodo.Location = New System.Drawing.Point(1082, 3)
        Me.BtnExportaTodo.Name = "BtnExportaTodo"
        Me.BtnExportaTodo.Size = New System.Drawing.Size(62, 39)
        Me.BtnExportaTodo.TabIndex = 40
        Me.BtnExportaTodo.Text = "Exportar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Categoria"
        Me.BtnExportaTodo.UseVisualStyleBackColor = True
        '
        'CboCategoria
        '
        Me.CboCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCategoria.FormattingEnabled = True
        Me.CboCategoria.Location = New System.Drawing.Point(905, 18)
        Me.CboCategoria.Name = "CboCategoria"
        Me.CboCategoria.Size = New System.Drawing.Size(175, 24)
        Me.CboCategoria.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(908, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Categoria:"
        '
        'Nro
        '
        Me.Nro.DataPropertyName = "nro"
        Me.Nro.HeaderText = "Nro"
        Me.Nro.Name = "Nro"
        Me.Nro.Width = 40
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        '
        'TipoDOc
        '
        Me.TipoDOc.DataPropertyName = "tpdocSunat"
        Me.TipoDOc.HeaderText = "TipoD"
        Me.TipoDOc.Name = "TipoDOc"
        Me.TipoDOc.Width = 40
        '
        'Documento
        '
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "Documento"
        Me.Documento.Name = "Documento"
        Me.Documento.Width = 65
        '
        'TipOperaccion
        '
        Me.TipOperaccion.DataPropertyName = "tpoperacion"
        Me.TipOperaccion.HeaderText = "Operacion"
        Me.TipOperaccion.Name = "TipOperaccion"
        Me.TipOperaccion.Width = 60
        '
        'Descripcion
        '
        Me.Descripcion.DataPropertyName = "Descripcion"
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Width = 200
        '
        'CantE
        '
        Me.CantE.DataPropertyName = "CantE"
        Me.CantE.HeaderText = "CantE"
        Me.CantE.Name = "CantE"
        Me.CantE.Width = 50
        '
        'PrecioUe
        '
        Me.PrecioUe.DataPropertyName = "PrecioUe"
        Me.PrecioUe.HeaderText = "PrecioUe"
        Me.PrecioUe.Name = "PrecioUe"
        Me.PrecioUe.Width = 60
        '
        'TotalEnt
        '
        Me.TotalEnt.DataPropertyName = "TotalEnt"
        Me.TotalEnt.HeaderText = "TotalEnt"
        Me.TotalEnt.Name = "TotalEnt"
        '
        'CantSal
        '
        Me.CantSal.DataPropertyName = "CantSal"
        Me.CantSal.HeaderText = "CantSal"
        Me.CantSal.Name = "CantSal"
        Me.CantSal.Width = 50
        '
        'PrecioSal
        '
        Me.PrecioSal.DataPropertyName = "PrecioSal"
        Me.PrecioSal.HeaderText = "PrecioSal"
        Me.PrecioSal.Name = "PrecioSal"
        Me.PrecioSal.Width = 70
        '
        'TotalSal
        '
        Me.TotalSal.DataPropertyName = "TotalSal"
        Me.TotalSal.HeaderText = "TotalSal"
        Me.TotalSal.Name = "TotalSal"
        Me.TotalSal.Width = 80
        '
        'CantTotal
        '
        Me.CantTotal.DataPropertyName = "CantTotal"
        Me.CantTotal.HeaderText = "Saldos"
        Me.CantTotal.Name = "CantTotal"
        Me.CantTotal.Width = 50
        '
        'PrecioProm
        '
        Me.PrecioProm.DataPropertyName = "PrecioProm"
        Me.PrecioProm.HeaderText = "CostoUni"
        Me.PrecioProm.Name = "PrecioProm"
        Me.PrecioProm.Width = 60
        '
        'TotalProm
        '
        Me.TotalProm.DataPropertyName = "TotalProm"
        Me.TotalProm.HeaderText = "CostoProm"
        Me.TotalProm.Name = "TotalProm"
        '
        'kardid
        '
        Me.kardid.DataPropertyName = "kard_id"
        Me.kardid.HeaderText = "KardId"
        Me.kardid.MinimumWidth = 2
        Me.kardid.Name = "kardid"
        Me.kardid.Width = 2
        '
        'tipomov
        '
        Me.tipomov.DataPropertyName = "TipoMov"
        Me.tipomov.HeaderText = "TipoMov"
        Me.tipomov.MinimumWidth = 2
        Me.tipomov.Name = "tipomov"
        Me.tipomov.Width = 2
        '
        'CboAlmacen
        '
        Me.CboAlmacen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboAlmacen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(10, 20)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(125, 21)
        Me.CboAlmacen.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Almacen"
        '
        'FrmKardex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1151, 616)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboCategoria)
        Me.Controls.Add(Me.BtnExportaTodo)
        Me.Controls.Add(Me.BtnExportaXls)
        Me.Controls.Add(Me.dtfecha1)
        Me.Controls.Add(Me.dtfecha2)
        Me.Controls.Add(Me.ListHistorico)
        Me.Controls.Add(Me.LblExistencia)
        Me.Controls.Add(Me.LblProveedor)
        Me.Controls.Add(Me.CboExistencia)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnObtenr)
        Me.Controls.Add(Me.dgvKardex)
        Me.Name = "FrmKardex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "KARDEX - Generado "
        CType(Me.dgvKardex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvKardex As DataGridView
    Friend WithEvents btnObtenr As Button
    Friend WithEvents ListHistorico As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CboExistencia As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LblProveedor As Label
    Friend WithEvents LblExistencia As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtfecha2 As DateTimePicker
    Friend WithEvents dtfecha1 As DateTimePicker
    Friend WithEvents BtnExportaXls As Button
    Friend WithEvents BtnExportaTodo As Button
    Friend WithEvents CboCategoria As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Nro As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents TipoDOc As DataGridViewTextBoxColumn
    Friend WithEvents Documento As DataGridViewTextBoxColumn
    Friend WithEvents TipOperaccion As DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As DataGridViewTextBoxColumn
    Friend WithEvents CantE As DataGridViewTextBoxColumn
    Friend WithEvents PrecioUe As DataGridViewTextBoxColumn
    Friend WithEvents TotalEnt As DataGridViewTextBoxColumn
    Friend WithEvents CantSal As DataGridViewTextBoxColumn
    Friend WithEvents PrecioSal As DataGridViewTextBoxColumn
    Friend WithEvents TotalSal As DataGridViewTextBoxColumn
    Friend WithEvents CantTotal As DataGridViewTextBoxColumn
    Friend WithEvents PrecioProm As DataGridViewTextBoxColumn
    Friend WithEvents TotalProm As DataGridViewTextBoxColumn
    Friend WithEvents kardid As DataGridViewTextBoxColumn
    Friend WithEvents tipomov As DataGridViewTextBoxColumn
    Friend WithEvents CboAlmacen As ComboBox
    Friend WithEvents Label5 As Label
End Class
