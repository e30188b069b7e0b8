<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDevolucion
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.TxtPedido = New TextBox()
        Me.BtnBuscar = New Button()
        Me.LblProveedor = New Label()
        Me.DgvDetalle = New DataGridView()
        Me.Label2 = New Label()
        Me.CboAlmacen = New ComboBox()
        Me.Label3 = New Label()
        Me.TxtCantidad = New TextBox()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nro OC"
        Me.TxtPedido.Location = New Point(70, 12)
        Me.TxtPedido.Size = New Size(90, 20)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.TabIndex = 0
        Me.BtnBuscar.Location = New Point(166, 9)
        Me.BtnBuscar.Size = New Size(80, 26)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.TabIndex = 1
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        Me.LblProveedor.BorderStyle = BorderStyle.Fixed3D
        Me.LblProveedor.Location = New Point(252, 12)
        Me.LblProveedor.Size = New Size(320, 20)
        Me.LblProveedor.Name = "LblProveedor"
        Me.DgvDetalle.AllowUserToAddRows = False
        Me.DgvDetalle.AllowUserToDeleteRows = False
        Me.DgvDetalle.ReadOnly = True
        Me.DgvDetalle.RowHeadersVisible = False
        Me.DgvDetalle.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetalle.Location = New Point(12, 44)
        Me.DgvDetalle.Size = New Size(560, 240)
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.TabIndex = 2
        Me.DgvDetalle.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 298)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Almacen"
        Me.CboAlmacen.Location = New Point(70, 295)
        Me.CboAlmacen.Size = New Size(180, 21)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.TabIndex = 3
        Me.CboAlmacen.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(265, 298)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Cant. a devolver"
        Me.TxtCantidad.Location = New Point(360, 295)
        Me.TxtCantidad.Size = New Size(70, 20)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.TabIndex = 4
        Me.BtnGuardar.Location = New Point(386, 330)
        Me.BtnGuardar.Size = New Size(90, 30)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 5
        Me.BtnGuardar.Text = "&Devolver"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(482, 330)
        Me.BtnCerrar.Size = New Size(90, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 6
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(584, 372)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.TxtCantidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvDetalle)
        Me.Controls.Add(Me.LblProveedor)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.TxtPedido)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmDevolucion"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Devoluciones"
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtPedido As TextBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents LblProveedor As Label
    Friend WithEvents DgvDetalle As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents CboAlmacen As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtCantidad As TextBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
End Class
