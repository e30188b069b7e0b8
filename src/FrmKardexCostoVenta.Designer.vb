<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmKardexCostoVenta
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DgvSaldos = New System.Windows.Forms.DataGridView()
        Me.ord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codCont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descripccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantInv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalInv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUnitVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.BtnConsulta = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DgvTitulos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboAlmacen = New System.Windows.Forms.ComboBox()
        CType(Me.DgvSaldos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvSaldos
        '
        Me.DgvSaldos.AllowUserToAddRows = False
        Me.DgvSaldos.AllowUserToDeleteRows = False
        Me.DgvSaldos.AllowUserToOrderColumns = True
        Me.DgvSaldos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvSaldos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSaldos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ord, Me.codigo, Me.codCont, Me.descripccion, Me.CantInv, Me.TotalInv, Me.CantEnt, Me.TotalEnt, Me.CantSal, Me.TotalSal, Me.CantSaldo, Me.TotSaldo, Me.CUnitVenta, Me.TotVenta})
        Me.DgvSaldos.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.DgvSaldos.Location = New System.Drawing.Point(2, 155)
        Me.DgvSaldos.Name = "DgvSaldos"
        Me.DgvSaldos.ReadOnly = True
        Me.DgvSaldos.RowHeadersVisible = False
        Me.DgvSaldos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSaldos.Size = New System.Drawing.Size(1058, 439)
        Me.DgvSaldos.TabIndex = 20
        '
        'ord
        '
        Me.ord.DataPropertyName = "row"
        Me.ord.HeaderText = "N°"
        Me.ord.Name = "ord"
        Me.ord.ReadOnly = True
        Me.ord.Width = 30
        '
        'codigo
        '
        Me.codigo.DataPropertyName = "CodArt"
        Me.codigo.HeaderText = "Codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.ReadOnly = True
        Me.codigo.Width = 60
        '
        'codCont
        '
        Me.codCont.DataPropertyName = "codCont"
        Me.codCont.HeaderText = "Codigo Contable"
        Me.codCont.Name = "codCont"
        Me.codCont.ReadOnly = True
        '
        'descripccion
        '
        Me.descripccion.DataPropertyName = "ARTICULO"
        Me.descripccion.HeaderText = "Descripcion"
        Me.descripccion.Name = "descripccion"
        Me.descripccion.ReadOnly = True
        Me.descripccion.Width = 250
        '
        'CantInv
        '
        Me.CantInv.DataPropertyName = "CantidadINV"
        Me.CantInv.HeaderText = "Cantidad"
        Me.CantInv.Name = "CantInv"
        Me.CantInv.ReadOnly = True
        Me.CantInv.Width = 60
        '
        'TotalInv
        '
        Me.TotalInv.DataPropertyName = "TotalInv"
        Me.TotalInv.HeaderText = "Total"
        Me.TotalInv.Name = "TotalInv"
        Me.TotalInv.ReadOnly = True
        Me.TotalInv.Width = 60
        '
        'CantEnt
        '
        Me.CantEnt.DataPropertyName = "CantEnt"
        Me.CantEnt.HeaderText = "Cantidad"
        Me.CantEnt.Name = "CantEnt"
        Me.CantEnt.ReadOnly = True
        Me.CantEnt.Width = 60
        '
        'TotalEnt
        '
        Me.TotalEnt.DataPropertyName = "TotEnt"
        Me.TotalEnt.HeaderText = "Total"
        Me.TotalEnt.Name = "TotalEnt"
        Me.TotalEnt.ReadOnly = True
        Me.TotalEnt.Width = 60
        '
        'CantSal
        '
        Me.CantSal.DataPropertyName = "CantSal"
        Me.CantSal.HeaderText = "Cantidad"
        Me.CantSal.Name = "CantSal"
        Me.CantSal.ReadOnly = True
        Me.CantSal.Width = 60
        '
        'TotalSal
        '
        Me.TotalSal.DataPropertyName = "TotalSal"
        Me.TotalSal.HeaderText = "Total"
        Me.TotalSal.Name = "TotalSal"
        Me.TotalSal.ReadOnly = True
        Me.TotalSal.Width = 60
        '
        'CantSaldo
        '
        Me.CantSaldo.DataPropertyName = "CantSaldo"
        Me.CantSaldo.HeaderText = "Cantidad"
        Me.CantSaldo.Name = "CantSaldo"
        Me.CantSaldo.ReadOnly = True
        Me.CantSaldo.Width = 60
        '
        'TotSaldo
        '
        Me.TotSaldo.DataPropertyName = "TotalSaldo"
        Me.TotSaldo.HeaderText = "Total"
        Me.TotSaldo.Name = "TotSaldo"
        Me.TotSaldo.ReadOnly = True
        Me.TotSaldo.Width = 60
        '
        'CUnitVenta
        '
        Me.CUnitVenta.DataPropertyName = "PrecioUnit"
        Me.CUnitVenta.HeaderText = "Unit."
        Me.CUnitVenta.Name = "CUnitVenta"
        Me.CUnitVenta.ReadOnly = True
        Me.CUnitVenta.Width = 60
        '
        'TotVenta
        '
        Me.TotVenta.DataPropertyName = "TotalCVenta"
        Me.TotVenta.HeaderText = "Total"
        Me.TotVenta.Name = "TotVenta"
        Me.TotVenta.ReadOnly = True
        Me.TotVenta.Width = 60
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.Location = New System.Drawing.Point(2, 42)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(1058, 95)
        Me.ListHistorico.TabIndex = 22
        '
        'BtnConsulta
        '
        Me.BtnConsulta.Location = New System.Drawing.Point(360, 6)
        Me.BtnConsulta.Name = "BtnConsulta"
        Me.BtnConsulta.Size = New System.Drawing.Size(151, 32)
        Me.BtnConsulta.TabIndex = 21
        Me.BtnConsulta.Text = "Consulta Stock"
        Me.BtnConsulta.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(517, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 32)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Exportar "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dtfecha1
        '
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(158, 18)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(80, 20)
        Me.dtfecha1.TabIndex = 42
        '
        'dtfecha2
        '
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(247, 18)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(88, 20)
        Me.dtfecha2.TabIndex = 41
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(244, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Fecha Fin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(155, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Fecha Inicio"
        '
        'DgvTitulos
        '
        Me.DgvTitulos.AllowUserToAddRows = False
        Me.DgvTitulos.AllowUserToDeleteRows = False
        Me.DgvTitulos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvTitulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTitulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DgvTitulos.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.DgvTitulos.Location = New System.Drawing.Point(2, 135)
        Me.DgvTitulos.Name = "DgvTitulos"
        Me.DgvTitulos.ReadOnly = True
        Me.DgvTitulos.RowHeadersVisible = False
        Me.DgvTitulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTitulos.Size = New System.Drawing.Size(1043, 21)
        Me.DgvTitulos.TabIndex = 43
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "row"
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodArt"
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ARTICULO"
        Me.DataGridViewTextBoxColumn3.HeaderText = ""
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CantidadINV"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Inventario Inicial"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TotalInv"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Entradas"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CantEnt"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Salidas"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TotalEnt"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Saldo Final"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CantSal"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Costo de Venta"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Almacen"
        '
        'CboAlmacen
        '
        Me.CboAlmacen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CboAlmacen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(8, 19)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(125, 21)
        Me.CboAlmacen.TabIndex = 45
        '
        'FrmKardexCostoVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1066, 596)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.DgvSaldos)
        Me.Controls.Add(Me.DgvTitulos)
        Me.Controls.Add(Me.dtfecha1)
        Me.Controls.Add(Me.dtfecha2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListHistorico)
        Me.Controls.Add(Me.BtnConsulta)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FrmKardexCostoVenta"
        Me.Text = "REPORTE COSTO DE VENTA"
        CType(Me.DgvSaldos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvSaldos As DataGridView
    Friend WithEvents ListHistorico As ListBox
    Friend WithEvents BtnConsulta As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents dtfecha1 As DateTimePicker
    Friend WithEvents dtfecha2 As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DgvTitulos As DataGridView
    Friend WithEvents ord As DataGridViewTextBoxColumn
    Friend WithEvents codigo As DataGridViewTextBoxColumn
    Friend WithEvents codCont As DataGridViewTextBoxColumn
    Friend WithEvents descripccion As DataGridViewTextBoxColumn
    Friend WithEvents CantInv As DataGridViewTextBoxColumn
    Friend WithEvents TotalInv As DataGridViewTextBoxColumn
    Friend WithEvents CantEnt As DataGridViewTextBoxColumn
    Friend WithEvents TotalEnt As DataGridViewTextBoxColumn
    Friend WithEvents CantSal As DataGridViewTextBoxColumn
    Friend WithEvents TotalSal As DataGridViewTextBoxColumn
    Friend WithEvents CantSaldo As DataGridViewTextBoxColumn
    Friend WithEvents TotSaldo As DataGridViewTextBoxColumn
    Friend WithEvents CUnitVenta As DataGridViewTextBoxColumn
    Friend WithEvents TotVenta As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents CboAlmacen As System.Windows.Forms.ComboBox
End Class
