<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOTRepuestos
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
        Me.LblOT = New Label()
        Me.Label2 = New Label()
        Me.LblUnidad = New Label()
        Me.DgvGuias = New DataGridView()
        Me.DgvArticulos = New DataGridView()
        Me.BtnNuevo = New Button()
        Me.BtnEditar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvGuias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "OT"
        Me.LblOT.BorderStyle = BorderStyle.Fixed3D
        Me.LblOT.Location = New Point(40, 12)
        Me.LblOT.Size = New Size(80, 20)
        Me.LblOT.Name = "LblOT"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(135, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Unidad"
        Me.LblUnidad.BorderStyle = BorderStyle.Fixed3D
        Me.LblUnidad.Location = New Point(185, 12)
        Me.LblUnidad.Size = New Size(100, 20)
        Me.LblUnidad.Name = "LblUnidad"
        Me.DgvGuias.AllowUserToAddRows = False
        Me.DgvGuias.AllowUserToDeleteRows = False
        Me.DgvGuias.ReadOnly = True
        Me.DgvGuias.RowHeadersVisible = False
        Me.DgvGuias.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvGuias.Location = New Point(12, 42)
        Me.DgvGuias.Size = New Size(660, 180)
        Me.DgvGuias.Name = "DgvGuias"
        Me.DgvGuias.TabIndex = 0
        Me.DgvGuias.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvArticulos.Location = New Point(12, 230)
        Me.DgvArticulos.Size = New Size(660, 186)
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.TabIndex = 1
        Me.DgvArticulos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.BtnNuevo.Location = New Point(12, 424)
        Me.BtnNuevo.Size = New Size(130, 30)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.TabIndex = 2
        Me.BtnNuevo.Text = "&Nuevo Despacho"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        Me.BtnEditar.Location = New Point(148, 424)
        Me.BtnEditar.Size = New Size(130, 30)
        Me.BtnEditar.Name = "BtnEditar"
        Me.BtnEditar.TabIndex = 3
        Me.BtnEditar.Text = "&Modificar"
        Me.BtnEditar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(582, 424)
        Me.BtnCerrar.Size = New Size(90, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 4
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(684, 466)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnEditar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.DgvArticulos)
        Me.Controls.Add(Me.DgvGuias)
        Me.Controls.Add(Me.LblUnidad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblOT)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmOTRepuestos"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Repuestos de la OT"
        CType(Me.DgvGuias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LblOT As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblUnidad As Label
    Friend WithEvents DgvGuias As DataGridView
    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnEditar As Button
    Friend WithEvents BtnCerrar As Button
End Class
