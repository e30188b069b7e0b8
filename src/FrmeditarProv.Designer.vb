<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmeditarProv
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DgvDetProv = New System.Windows.Forms.DataGridView()
        Me.Prov_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TpPago = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Procentaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblProv = New System.Windows.Forms.Label()
        Me.Lbloc = New System.Windows.Forms.Label()
        Me.LblImpOC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblNroCuotas = New System.Windows.Forms.Label()
        Me.LblTipoPago = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        CType(Me.DgvDetProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvDetProv
        '
        Me.DgvDetProv.AllowUserToAddRows = False
        Me.DgvDetProv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetProv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Prov_id, Me.NroCuota, Me.TpPago, Me.Procentaje, Me.Monto, Me.FechaPago})
        Me.DgvDetProv.Location = New System.Drawing.Point(0, 0)
        Me.DgvDetProv.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DgvDetProv.Name = "DgvDetProv"
        Me.DgvDetProv.RowHeadersVisible = False
        Me.DgvDetProv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetProv.Size = New System.Drawing.Size(513, 264)
        Me.DgvDetProv.TabIndex = 0
        '
        'Prov_id
        '
        Me.Prov_id.DataPropertyName = "id"
        Me.Prov_id.HeaderText = "Prov_id"
        Me.Prov_id.MinimumWidth = 2
        Me.Prov_id.Name = "Prov_id"
        Me.Prov_id.Width = 2
        '
        'NroCuota
        '
        Me.NroCuota.DataPropertyName = "nrocuota"
        Me.NroCuota.HeaderText = "Cuota"
        Me.NroCuota.Name = "NroCuota"
        Me.NroCuota.Width = 60
        '
        'TpPago
        '
        Me.TpPago.DataPropertyName = "formapago"
        Me.TpPago.HeaderText = "TipoPago"
        Me.TpPago.Items.AddRange(New Object() {"Contado", "Credito", "Letras"})
        Me.TpPago.Name = "TpPago"
        Me.TpPago.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TpPago.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.TpPago.Width = 120
        '
        'Procentaje
        '
        Me.Procentaje.DataPropertyName = "Porcentaje"
        Me.Procentaje.HeaderText = "% Cuota"
        Me.Procentaje.Name = "Procentaje"
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        '
        'FechaPago
        '
        Me.FechaPago.DataPropertyName = "fechavcto"
        Me.FechaPago.HeaderText = "FechaPago"
        Me.FechaPago.Name = "FechaPago"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nº Prov: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(121, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nº OC :"
        '
        'LblProv
        '
        Me.LblProv.AutoSize = True
        Me.LblProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProv.Location = New System.Drawing.Point(59, 2)
        Me.LblProv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProv.Name = "LblProv"
        Me.LblProv.Size = New System.Drawing.Size(64, 17)
        Me.LblProv.TabIndex = 4
        Me.LblProv.Text = "9999999"
        '
        'Lbloc
        '
        Me.Lbloc.AutoSize = True
        Me.Lbloc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbloc.Location = New System.Drawing.Point(173, 2)
        Me.Lbloc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbloc.Name = "Lbloc"
        Me.Lbloc.Size = New System.Drawing.Size(48, 17)
        Me.Lbloc.TabIndex = 5
        Me.Lbloc.Text = "99999"
        '
        'LblImpOC
        '
        Me.LblImpOC.AutoSize = True
        Me.LblImpOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpOC.Location = New System.Drawing.Point(300, 2)
        Me.LblImpOC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblImpOC.Name = "LblImpOC"
        Me.LblImpOC.Size = New System.Drawing.Size(64, 17)
        Me.LblImpOC.TabIndex = 9
        Me.LblImpOC.Text = "9,999.99"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(218, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Importe :  S/"
        '
        'LblNroCuotas
        '
        Me.LblNroCuotas.AutoSize = True
        Me.LblNroCuotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroCuotas.Location = New System.Drawing.Point(424, 224)
        Me.LblNroCuotas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNroCuotas.Name = "LblNroCuotas"
        Me.LblNroCuotas.Size = New System.Drawing.Size(18, 20)
        Me.LblNroCuotas.TabIndex = 10
        Me.LblNroCuotas.Text = "0"
        '
        'LblTipoPago
        '
        Me.LblTipoPago.AutoSize = True
        Me.LblTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPago.Location = New System.Drawing.Point(301, 224)
        Me.LblTipoPago.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTipoPago.Name = "LblTipoPago"
        Me.LblTipoPago.Size = New System.Drawing.Size(99, 17)
        Me.LblTipoPago.TabIndex = 12
        Me.LblTipoPago.Text = "TIPODEPAGO"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(225, 224)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Tipo Pago:"
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.Red
        Me.BtnCerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BtnCerrar.Location = New System.Drawing.Point(494, 2)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(28, 26)
        Me.BtnCerrar.TabIndex = 13
        Me.BtnCerrar.Text = "X"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'FrmeditarProv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 264)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.DgvDetProv)
        Me.Controls.Add(Me.LblProv)
        Me.Controls.Add(Me.LblTipoPago)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblNroCuotas)
        Me.Controls.Add(Me.LblImpOC)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbloc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmeditarProv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editar Provision"
        CType(Me.DgvDetProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvDetProv As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblProv As Label
    Friend WithEvents Lbloc As Label
    Friend WithEvents LblImpOC As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LblNroCuotas As Label
    Friend WithEvents LblTipoPago As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Prov_id As DataGridViewTextBoxColumn
    Friend WithEvents NroCuota As DataGridViewTextBoxColumn
    Friend WithEvents TpPago As DataGridViewComboBoxColumn
    Friend WithEvents Procentaje As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents FechaPago As DataGridViewTextBoxColumn
    Friend WithEvents BtnCerrar As Button
End Class
