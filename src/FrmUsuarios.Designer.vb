<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmUsuarios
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
        Me.DgvDatos = New DataGridView()
        Me.Label1 = New Label()
        Me.LblId = New Label()
        Me.Label2 = New Label()
        Me.TxtUsuario = New TextBox()
        Me.Label4 = New Label()
        Me.TxtClave = New TextBox()
        Me.Label5 = New Label()
        Me.CboLocal = New ComboBox()
        Me.Label6 = New Label()
        Me.CboNivel = New ComboBox()
        Me.Label3 = New Label()
        Me.CboEstado = New ComboBox()
        Me.BtnNuevo = New Button()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.ReadOnly = True
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.DgvDatos.Location = New Point(12, 156)
        Me.DgvDatos.Size = New Size(478, 234)
        Me.DgvDatos.Name = "DgvDatos"
        Me.Label1.Location = New Point(12, 16)
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Codigo"
        Me.LblId.Location = New Point(90, 12)
        Me.LblId.Size = New Size(80, 21)
        Me.LblId.Name = "LblId"
        Me.Label2.Location = New Point(12, 45)
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Usuario"
        Me.TxtUsuario.Location = New Point(90, 42)
        Me.TxtUsuario.Size = New Size(200, 20)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.Label4.Location = New Point(12, 71)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Clave"
        Me.TxtClave.Location = New Point(90, 68)
        Me.TxtClave.Size = New Size(200, 20)
        Me.TxtClave.Name = "TxtClave"
        Me.Label5.Location = New Point(12, 97)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Local"
        Me.CboLocal.Location = New Point(90, 94)
        Me.CboLocal.Size = New Size(200, 21)
        Me.CboLocal.Name = "CboLocal"
        Me.Label6.Location = New Point(12, 123)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Nivel"
        Me.CboNivel.Location = New Point(90, 120)
        Me.CboNivel.Size = New Size(60, 21)
        Me.CboNivel.Name = "CboNivel"
        Me.Label3.Location = New Point(160, 123)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Estado"
        Me.CboEstado.Location = New Point(210, 120)
        Me.CboEstado.Size = New Size(80, 21)
        Me.CboEstado.Name = "CboEstado"
        Me.BtnNuevo.Location = New Point(300, 12)
        Me.BtnNuevo.Size = New Size(90, 29)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnGuardar.Location = New Point(300, 46)
        Me.BtnGuardar.Size = New Size(90, 29)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnCerrar.Location = New Point(300, 80)
        Me.BtnCerrar.Size = New Size(90, 29)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Text = "&Salir"
        Me.LblId.BorderStyle = BorderStyle.Fixed3D
        Me.TxtClave.UseSystemPasswordChar = True
        Me.CboLocal.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboNivel.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboNivel.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.CboEstado.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboEstado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(502, 402)
        Me.Controls.Add(Me.DgvDatos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtUsuario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtClave)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboLocal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CboNivel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboEstado)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmUsuarios"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Usuarios"
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents LblId As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtUsuario As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtClave As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CboLocal As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CboNivel As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
End Class
