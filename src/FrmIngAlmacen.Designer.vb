<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmIngAlmacen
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
        Me.DgvPedidos = New DataGridView()
        Me.BtnIngAlmacen = New Button()
        Me.BtnIngFacturacion = New Button()
        Me.BtnSustentar = New Button()
        Me.BtnActualizar = New Button()
        Me.BtnCerrar = New Button()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Location = New Point(12, 12)
        Me.DgvPedidos.Size = New Size(860, 400)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.TabIndex = 0
        Me.DgvPedidos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.BtnIngAlmacen.Location = New Point(12, 420)
        Me.BtnIngAlmacen.Size = New Size(130, 30)
        Me.BtnIngAlmacen.Name = "BtnIngAlmacen"
        Me.BtnIngAlmacen.TabIndex = 1
        Me.BtnIngAlmacen.Text = "Ingresar &Guia"
        Me.BtnIngAlmacen.UseVisualStyleBackColor = True
        Me.BtnIngFacturacion.Location = New Point(148, 420)
        Me.BtnIngFacturacion.Size = New Size(130, 30)
        Me.BtnIngFacturacion.Name = "BtnIngFacturacion"
        Me.BtnIngFacturacion.TabIndex = 2
        Me.BtnIngFacturacion.Text = "Registrar &Factura"
        Me.BtnIngFacturacion.UseVisualStyleBackColor = True
        Me.BtnSustentar.Location = New Point(284, 420)
        Me.BtnSustentar.Size = New Size(130, 30)
        Me.BtnSustentar.Name = "BtnSustentar"
        Me.BtnSustentar.TabIndex = 3
        Me.BtnSustentar.Text = "&Sustentar OC"
        Me.BtnSustentar.UseVisualStyleBackColor = True
        Me.BtnActualizar.Location = New Point(420, 420)
        Me.BtnActualizar.Size = New Size(130, 30)
        Me.BtnActualizar.Name = "BtnActualizar"
        Me.BtnActualizar.TabIndex = 4
        Me.BtnActualizar.Text = "&Actualizar"
        Me.BtnActualizar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(742, 420)
        Me.BtnCerrar.Size = New Size(130, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 5
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(884, 462)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnActualizar)
        Me.Controls.Add(Me.BtnSustentar)
        Me.Controls.Add(Me.BtnIngFacturacion)
        Me.Controls.Add(Me.BtnIngAlmacen)
        Me.Controls.Add(Me.DgvPedidos)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmIngAlmacen"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Ingreso a Almacen"
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents DgvPedidos As DataGridView
    Friend WithEvents BtnIngAlmacen As Button
    Friend WithEvents BtnIngFacturacion As Button
    Friend WithEvents BtnSustentar As Button
    Friend WithEvents BtnActualizar As Button
    Friend WithEvents BtnCerrar As Button
End Class
