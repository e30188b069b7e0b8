<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCatalogo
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
        Me.TxtNombre = New TextBox()
        Me.Label3 = New Label()
        Me.CboEstado = New ComboBox()
        Me.BtnNuevo = New Button()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.AllowUserToDeleteRows = False
        Me.DgvDatos.ReadOnly = True
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.DgvDatos.Location = New Point(12, 136)
        Me.DgvDatos.Size = New Size(396, 234)
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.TabIndex = 6
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Codigo"
        Me.LblId.BorderStyle = BorderStyle.Fixed3D
        Me.LblId.Location = New Point(80, 12)
        Me.LblId.Size = New Size(80, 21)
        Me.LblId.Name = "LblId"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nombre"
        Me.TxtNombre.Location = New Point(80, 42)
        Me.TxtNombre.Size = New Size(328, 20)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.TabIndex = 0
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Estado"
        Me.CboEstado.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboEstado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.CboEstado.Location = New Point(80, 68)
        Me.CboEstado.Size = New Size(120, 21)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.TabIndex = 1
        Me.BtnNuevo.Location = New Point(80, 98)
        Me.BtnNuevo.Size = New Size(90, 29)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.TabIndex = 2
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        Me.BtnGuardar.Location = New Point(175, 98)
        Me.BtnGuardar.Size = New Size(90, 29)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 3
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(270, 98)
        Me.BtnCerrar.Size = New Size(90, 29)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 4
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(420, 382)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.CboEstado)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblId)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DgvDatos)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmCatalogo"
        Me.StartPosition = FormStartPosition.CenterScreen
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents LblId As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtNombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
End Class
