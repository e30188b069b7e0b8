<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompras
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCompras))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.DtFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBus = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.OcId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RucProv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipomoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Correlativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.locAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.lblID = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.Control
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.Control
        Me.Label3.Name = "Label3"
        '
        'DtFechaInicio
        '
        Me.DtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.DtFechaInicio, "DtFechaInicio")
        Me.DtFechaInicio.Name = "DtFechaInicio"
        '
        'DtFechaFinal
        '
        Me.DtFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.DtFechaFinal, "DtFechaFinal")
        Me.DtFechaFinal.Name = "DtFechaFinal"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.Control
        Me.Label4.Name = "Label4"
        '
        'txtBus
        '
        resources.ApplyResources(Me.txtBus, "txtBus")
        Me.txtBus.Name = "txtBus"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.Control
        Me.Label5.Name = "Label5"
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        resources.ApplyResources(Me.cboAlmacen, "cboAlmacen")
        Me.cboAlmacen.Name = "cboAlmacen"
        '
        'btnNuevo
        '
        resources.ApplyResources(Me.btnNuevo, "btnNuevo")
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'btnEditar
        '
        resources.ApplyResources(Me.btnEditar, "btnEditar")
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'btnCerrar
        '
        resources.ApplyResources(Me.btnCerrar, "btnCerrar")
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OcId, Me.NroPedido, Me.FechaCompra, Me.RucProv, Me.Proveedor, Me.Monto, Me.Tipomoneda, Me.DocSerie, Me.Correlativo, Me.Unidad, Me.Placa, Me.Estado, Me.locAlmacen})
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'OcId
        '
        Me.OcId.DataPropertyName = "Oc_Id"
        resources.ApplyResources(Me.OcId, "OcId")
        Me.OcId.Name = "OcId"
        Me.OcId.ReadOnly = True
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "NroPedido"
        resources.ApplyResources(Me.NroPedido, "NroPedido")
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        '
        'FechaCompra
        '
        Me.FechaCompra.DataPropertyName = "FechaCompra"
        resources.ApplyResources(Me.FechaCompra, "FechaCompra")
        Me.FechaCompra.Name = "FechaCompra"
        Me.FechaCompra.ReadOnly = True
        '
        'RucProv
        '
        Me.RucProv.DataPropertyName = "RucProv"
        resources.ApplyResources(Me.RucProv, "RucProv")
        Me.RucProv.Name = "RucProv"
        Me.RucProv.ReadOnly = True
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        resources.ApplyResources(Me.Proveedor, "Proveedor")
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        resources.ApplyResources(Me.Monto, "Monto")
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        '
        'Tipomoneda
        '
        Me.Tipomoneda.DataPropertyName = "Tipomoneda"
        resources.ApplyResources(Me.Tipomoneda, "Tipomoneda")
        Me.Tipomoneda.Name = "Tipomoneda"
        Me.Tipomoneda.ReadOnly = True
        '
        'DocSerie
        '
        Me.DocSerie.DataPropertyName = "DocSerie"
        resources.ApplyResources(Me.DocSerie, "DocSerie")
        Me.DocSerie.Name = "DocSerie"
        Me.DocSerie.ReadOnly = True
        '
        'Correlativo
        '
        Me.Correlativo.DataPropertyName = "Correlativo"
        resources.ApplyResources(Me.Correlativo, "Correlativo")
        Me.Correlativo.Name = "Correlativo"
        Me.Correlativo.ReadOnly = True
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        resources.ApplyResources(Me.Unidad, "Unidad")
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        resources.ApplyResources(Me.Placa, "Placa")
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        resources.ApplyResources(Me.Estado, "Estado")
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'locAlmacen
        '
        Me.locAlmacen.DataPropertyName = "locAlmacen"
        resources.ApplyResources(Me.locAlmacen, "locAlmacen")
        Me.locAlmacen.Name = "locAlmacen"
        Me.locAlmacen.ReadOnly = True
        '
        'btnConsultar
        '
        resources.ApplyResources(Me.btnConsultar, "btnConsultar")
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'lblID
        '
        resources.ApplyResources(Me.lblID, "lblID")
        Me.lblID.Name = "lblID"
        '
        'FrmCompras
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBus)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DtFechaFinal)
        Me.Controls.Add(Me.DtFechaInicio)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FrmCompras"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DtFechaInicio As DateTimePicker
    Friend WithEvents DtFechaFinal As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents txtBus As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cboAlmacen As ComboBox
    Friend WithEvents btnNuevo As Button
    Friend WithEvents btnEditar As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents btnConsultar As Button
    Friend WithEvents lblID As Label
    Friend WithEvents OcId As DataGridViewTextBoxColumn
    Friend WithEvents NroPedido As DataGridViewTextBoxColumn
    Friend WithEvents FechaCompra As DataGridViewTextBoxColumn
    Friend WithEvents RucProv As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents Tipomoneda As DataGridViewTextBoxColumn
    Friend WithEvents DocSerie As DataGridViewTextBoxColumn
    Friend WithEvents Correlativo As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents locAlmacen As DataGridViewTextBoxColumn
End Class
