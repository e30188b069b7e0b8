<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frmcompraxpagar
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
        Me.TxtBuscar = New TextBox()
        Me.DgvCompras = New DataGridView()
        Me.BtnAceptar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Proveedor"
        Me.TxtBuscar.Location = New Point(80, 12)
        Me.TxtBuscar.Size = New Size(300, 20)
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.TabIndex = 0
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersVisible = False
        Me.DgvCompras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Location = New Point(12, 40)
        Me.DgvCompras.Size = New Size(700, 316)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.TabIndex = 1
        Me.DgvCompras.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.BtnAceptar.Location = New Point(526, 364)
        Me.BtnAceptar.Size = New Size(90, 30)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.TabIndex = 2
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(622, 364)
        Me.BtnCerrar.Size = New Size(90, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 3
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(724, 406)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.DgvCompras)
        Me.Controls.Add(Me.TxtBuscar)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frmcompraxpagar"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Compras por Pagar"
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtBuscar As TextBox
    Friend WithEvents DgvCompras As DataGridView
    Friend WithEvents BtnAceptar As Button
    Friend WithEvents BtnCerrar As Button
End Class
