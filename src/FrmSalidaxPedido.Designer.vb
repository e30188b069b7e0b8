<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalidaxPedido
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblunidadid = New System.Windows.Forms.Label()
        Me.LblUnidad = New System.Windows.Forms.Label()
        Me.LblOT = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvpedidos = New System.Windows.Forms.DataGridView()
        Me.pedid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ped_fechaautoriza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgvdetallepedido = New System.Windows.Forms.DataGridView()
        Me.Chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvpedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvdetallepedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lblunidadid)
        Me.Panel1.Controls.Add(Me.LblUnidad)
        Me.Panel1.Controls.Add(Me.LblOT)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(645, 31)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(488, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(154, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Asignar Articulos"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblunidadid
        '
        Me.lblunidadid.AutoSize = True
        Me.lblunidadid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidadid.Location = New System.Drawing.Point(575, 11)
        Me.lblunidadid.Name = "lblunidadid"
        Me.lblunidadid.Size = New System.Drawing.Size(47, 13)
        Me.lblunidadid.TabIndex = 11
        Me.lblunidadid.Text = "unidadid"
        '
        'LblUnidad
        '
        Me.LblUnidad.AutoSize = True
        Me.LblUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnidad.Location = New System.Drawing.Point(310, 7)
        Me.LblUnidad.Name = "LblUnidad"
        Me.LblUnidad.Size = New System.Drawing.Size(57, 17)
        Me.LblUnidad.TabIndex = 10
        Me.LblUnidad.Text = "Label4"
        '
        'LblOT
        '
        Me.LblOT.AutoSize = True
        Me.LblOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOT.Location = New System.Drawing.Point(75, 7)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(57, 17)
        Me.LblOT.TabIndex = 9
        Me.LblOT.Text = "Label3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(205, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Nro Unidad:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 17)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Nro OT:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgvpedidos)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(248, 495)
        Me.Panel2.TabIndex = 1
        '
        'dgvpedidos
        '
        Me.dgvpedidos.AllowUserToAddRows = False
        Me.dgvpedidos.AllowUserToDeleteRows = False
        Me.dgvpedidos.AllowUserToOrderColumns = True
        Me.dgvpedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvpedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.pedid, Me.ped_fechaautoriza})
        Me.dgvpedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvpedidos.Location = New System.Drawing.Point(0, 0)
        Me.dgvpedidos.Name = "dgvpedidos"
        Me.dgvpedidos.ReadOnly = True
        Me.dgvpedidos.RowHeadersVisible = False
        Me.dgvpedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvpedidos.Size = New System.Drawing.Size(248, 495)
        Me.dgvpedidos.TabIndex = 0
        '
        'pedid
        '
        Me.pedid.DataPropertyName = "ped_id"
        Me.pedid.HeaderText = "Nro Pedido"
        Me.pedid.Name = "pedid"
        Me.pedid.ReadOnly = True
        '
        'ped_fechaautoriza
        '
        Me.ped_fechaautoriza.DataPropertyName = "ped_fechaautoriza"
        Me.ped_fechaautoriza.HeaderText = "Fecha Autorización"
        Me.ped_fechaautoriza.Name = "ped_fechaautoriza"
        Me.ped_fechaautoriza.ReadOnly = True
        Me.ped_fechaautoriza.Width = 130
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgvdetallepedido)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(248, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(397, 495)
        Me.Panel3.TabIndex = 2
        '
        'dgvdetallepedido
        '
        Me.dgvdetallepedido.AllowUserToAddRows = False
        Me.dgvdetallepedido.AllowUserToDeleteRows = False
        Me.dgvdetallepedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdetallepedido.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Chk, Me.art_id, Me.Articulo, Me.Cantidad})
        Me.dgvdetallepedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvdetallepedido.Location = New System.Drawing.Point(0, 0)
        Me.dgvdetallepedido.Name = "dgvdetallepedido"
        Me.dgvdetallepedido.RowHeadersVisible = False
        Me.dgvdetallepedido.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdetallepedido.Size = New System.Drawing.Size(397, 495)
        Me.dgvdetallepedido.TabIndex = 0
        '
        'Chk
        '
        Me.Chk.HeaderText = "Chk"
        Me.Chk.Name = "Chk"
        Me.Chk.Width = 30
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "artid"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.art_id.Width = 2
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 300
        '
        'Cantidad
        '
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cant"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Width = 40
        '
        'FrmSalidaxPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 526)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmSalidaxPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pedidos / Articulos Disponibles  para la Unidad"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvpedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvdetallepedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgvpedidos As System.Windows.Forms.DataGridView
    Friend WithEvents dgvdetallepedido As System.Windows.Forms.DataGridView
    Friend WithEvents LblUnidad As System.Windows.Forms.Label
    Friend WithEvents LblOT As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblunidadid As System.Windows.Forms.Label
    Friend WithEvents Button1 As Button
    Friend WithEvents pedid As DataGridViewTextBoxColumn
    Friend WithEvents ped_fechaautoriza As DataGridViewTextBoxColumn
    Friend WithEvents Chk As DataGridViewCheckBoxColumn
    Friend WithEvents art_id As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
End Class
