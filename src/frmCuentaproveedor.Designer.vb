<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCuentaproveedor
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
        Me.lbprov_id = New Label()
        Me.LblNombre = New Label()
        Me.DgvCuentas = New DataGridView()
        Me.Label2 = New Label()
        Me.CboBanco = New ComboBox()
        Me.Label3 = New Label()
        Me.CboMoneda = New ComboBox()
        Me.Label4 = New Label()
        Me.TxtCuenta = New TextBox()
        Me.Label5 = New Label()
        Me.TxtCCI = New TextBox()
        Me.BtnNuevo = New Button()
        Me.BtnGuardar = New Button()
        Me.BtnEliminar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Proveedor"
        Me.lbprov_id.BorderStyle = BorderStyle.Fixed3D
        Me.lbprov_id.Location = New Point(80, 12)
        Me.lbprov_id.Size = New Size(60, 20)
        Me.lbprov_id.Name = "lbprov_id"
        Me.LblNombre.BorderStyle = BorderStyle.Fixed3D
        Me.LblNombre.Location = New Point(146, 12)
        Me.LblNombre.Size = New Size(386, 20)
        Me.LblNombre.Name = "LblNombre"
        Me.DgvCuentas.AllowUserToAddRows = False
        Me.DgvCuentas.AllowUserToDeleteRows = False
        Me.DgvCuentas.ReadOnly = True
        Me.DgvCuentas.RowHeadersVisible = False
        Me.DgvCuentas.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvCuentas.Location = New Point(12, 40)
        Me.DgvCuentas.Size = New Size(520, 150)
        Me.DgvCuentas.Name = "DgvCuentas"
        Me.DgvCuentas.TabIndex = 0
        Me.DgvCuentas.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Banco"
        Me.CboBanco.Location = New Point(90, 200)
        Me.CboBanco.Size = New Size(200, 21)
        Me.CboBanco.Name = "CboBanco"
        Me.CboBanco.TabIndex = 1
        Me.CboBanco.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(305, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Moneda"
        Me.CboMoneda.Location = New Point(360, 200)
        Me.CboMoneda.Size = New Size(110, 21)
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.TabIndex = 2
        Me.CboMoneda.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboMoneda.Items.AddRange(New Object() {"SOLES", "DOLAR"})
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(12, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Nro Cuenta"
        Me.TxtCuenta.Location = New Point(90, 228)
        Me.TxtCuenta.Size = New Size(200, 20)
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.TabIndex = 3
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(305, 231)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "CCI"
        Me.TxtCCI.Location = New Point(360, 228)
        Me.TxtCCI.Size = New Size(172, 20)
        Me.TxtCCI.Name = "TxtCCI"
        Me.TxtCCI.TabIndex = 4
        Me.BtnNuevo.Location = New Point(154, 300)
        Me.BtnNuevo.Size = New Size(90, 30)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.TabIndex = 5
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        Me.BtnGuardar.Location = New Point(250, 300)
        Me.BtnGuardar.Size = New Size(90, 30)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 6
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnEliminar.Location = New Point(346, 300)
        Me.BtnEliminar.Size = New Size(90, 30)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.TabIndex = 7
        Me.BtnEliminar.Text = "&Eliminar"
        Me.BtnEliminar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(442, 300)
        Me.BtnCerrar.Size = New Size(90, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 8
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(544, 346)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnEliminar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.TxtCCI)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CboMoneda)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboBanco)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvCuentas)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.lbprov_id)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCuentaproveedor"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Cuentas del Proveedor"
        CType(Me.DgvCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lbprov_id As Label
    Friend WithEvents LblNombre As Label
    Friend WithEvents DgvCuentas As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents CboBanco As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboMoneda As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtCuenta As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtCCI As TextBox
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents BtnCerrar As Button
End Class
