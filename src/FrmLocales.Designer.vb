<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmLocales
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
        Me.TxtNroReg = New TextBox()
        Me.Label2 = New Label()
        Me.TxtNombre = New TextBox()
        Me.Label3 = New Label()
        Me.CboLocalidad = New ComboBox()
        Me.Label4 = New Label()
        Me.CboAlcance = New ComboBox()
        Me.Label5 = New Label()
        Me.CboArea = New ComboBox()
        Me.Label6 = New Label()
        Me.CboDependencia = New ComboBox()
        Me.Label7 = New Label()
        Me.CboCOperaciones = New ComboBox()
        Me.Label8 = New Label()
        Me.CboEstado = New ComboBox()
        Me.BtnGuardar = New Button()
        Me.BtnCancelar = New Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nro Reg"
        Me.TxtNroReg.ReadOnly = True
        Me.TxtNroReg.Location = New Point(110, 15)
        Me.TxtNroReg.Size = New Size(80, 21)
        Me.TxtNroReg.Name = "TxtNroReg"
        Me.TxtNroReg.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nombre"
        Me.TxtNombre.Location = New Point(110, 43)
        Me.TxtNombre.Size = New Size(250, 21)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.TabIndex = 1
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Localidad"
        Me.CboLocalidad.Location = New Point(110, 71)
        Me.CboLocalidad.Size = New Size(250, 21)
        Me.CboLocalidad.Name = "CboLocalidad"
        Me.CboLocalidad.TabIndex = 2
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Alcance"
        Me.CboAlcance.Location = New Point(110, 99)
        Me.CboAlcance.Size = New Size(250, 21)
        Me.CboAlcance.Name = "CboAlcance"
        Me.CboAlcance.TabIndex = 3
        Me.CboAlcance.Items.AddRange(New Object() {"Taller", "Todos", "Almacen", "Terminal"})
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Area"
        Me.CboArea.Location = New Point(110, 127)
        Me.CboArea.Size = New Size(250, 21)
        Me.CboArea.Name = "CboArea"
        Me.CboArea.TabIndex = 4
        Me.CboArea.Items.AddRange(New Object() {"Almacen", "Operaciones"})
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Dependencia"
        Me.CboDependencia.Location = New Point(110, 155)
        Me.CboDependencia.Size = New Size(250, 21)
        Me.CboDependencia.Name = "CboDependencia"
        Me.CboDependencia.TabIndex = 5
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "C. Operaciones"
        Me.CboCOperaciones.Location = New Point(110, 183)
        Me.CboCOperaciones.Size = New Size(250, 21)
        Me.CboCOperaciones.Name = "CboCOperaciones"
        Me.CboCOperaciones.TabIndex = 6
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(12, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Estado"
        Me.CboEstado.Location = New Point(110, 211)
        Me.CboEstado.Size = New Size(250, 21)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.TabIndex = 7
        Me.CboEstado.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboEstado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.BtnGuardar.Location = New Point(174, 245)
        Me.BtnGuardar.Size = New Size(90, 29)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 8
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCancelar.Location = New Point(270, 245)
        Me.BtnCancelar.Size = New Size(90, 29)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.TabIndex = 9
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(380, 285)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.CboEstado)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CboCOperaciones)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CboDependencia)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CboArea)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboAlcance)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CboLocalidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtNroReg)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmLocales"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Locales / Areas"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtNroReg As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtNombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboLocalidad As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CboAlcance As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CboArea As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CboDependencia As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CboCOperaciones As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCancelar As Button
End Class
