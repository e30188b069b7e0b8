<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCCBus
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
        Me.LblUnidad = New Label()
        Me.Label2 = New Label()
        Me.LblPlaca = New Label()
        Me.Label3 = New Label()
        Me.CboCCosto = New ComboBox()
        Me.Label4 = New Label()
        Me.DtFecha = New DateTimePicker()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        Me.DgvHistorial = New DataGridView()
        CType(Me.DgvHistorial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Unidad"
        Me.LblUnidad.BorderStyle = BorderStyle.Fixed3D
        Me.LblUnidad.Location = New Point(90, 12)
        Me.LblUnidad.Size = New Size(100, 20)
        Me.LblUnidad.Name = "LblUnidad"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(210, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Placa"
        Me.LblPlaca.BorderStyle = BorderStyle.Fixed3D
        Me.LblPlaca.Location = New Point(250, 12)
        Me.LblPlaca.Size = New Size(100, 20)
        Me.LblPlaca.Name = "LblPlaca"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(12, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Centro Costo"
        Me.CboCCosto.Location = New Point(90, 40)
        Me.CboCCosto.Size = New Size(260, 21)
        Me.CboCCosto.Name = "CboCCosto"
        Me.CboCCosto.TabIndex = 0
        Me.CboCCosto.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(12, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Desde"
        Me.DtFecha.Format = DateTimePickerFormat.Short
        Me.DtFecha.Location = New Point(90, 68)
        Me.DtFecha.Size = New Size(110, 20)
        Me.DtFecha.Name = "DtFecha"
        Me.DtFecha.TabIndex = 1
        Me.BtnGuardar.Location = New Point(260, 66)
        Me.BtnGuardar.Size = New Size(90, 28)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 2
        Me.BtnGuardar.Text = "&Asignar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(356, 66)
        Me.BtnCerrar.Size = New Size(86, 28)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 3
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.DgvHistorial.AllowUserToAddRows = False
        Me.DgvHistorial.AllowUserToDeleteRows = False
        Me.DgvHistorial.ReadOnly = True
        Me.DgvHistorial.RowHeadersVisible = False
        Me.DgvHistorial.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvHistorial.Location = New Point(12, 104)
        Me.DgvHistorial.Size = New Size(430, 214)
        Me.DgvHistorial.Name = "DgvHistorial"
        Me.DgvHistorial.TabIndex = 4
        Me.DgvHistorial.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(454, 330)
        Me.Controls.Add(Me.DgvHistorial)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.DtFecha)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CboCCosto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblPlaca)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblUnidad)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmCCBus"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Centro de Costo de la Unidad"
        CType(Me.DgvHistorial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LblUnidad As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblPlaca As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CboCCosto As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DtFecha As DateTimePicker
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents DgvHistorial As DataGridView
End Class
