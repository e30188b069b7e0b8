<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistroKM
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
        Me.btnImportar = New System.Windows.Forms.Button()
        Me.DgvRegKM = New System.Windows.Forms.DataGridView()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KM_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.KM_Anterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LstSede = New System.Windows.Forms.ListBox()
        Me.LstCcosto = New System.Windows.Forms.ListBox()
        Me.DptFecReg = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DgvRegistados = New System.Windows.Forms.DataGridView()
        Me.Placa2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KMActual2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LstPlaca = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DgvRegKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvRegistados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnImportar
        '
        Me.btnImportar.Location = New System.Drawing.Point(289, 6)
        Me.btnImportar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(92, 33)
        Me.btnImportar.TabIndex = 0
        Me.btnImportar.Text = "Importar"
        Me.btnImportar.UseVisualStyleBackColor = True
        '
        'DgvRegKM
        '
        Me.DgvRegKM.AllowUserToOrderColumns = True
        Me.DgvRegKM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegKM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa, Me.KM_Actual, Me.Sede, Me.Cliente, Me.KM_Anterior})
        Me.DgvRegKM.Location = New System.Drawing.Point(13, 43)
        Me.DgvRegKM.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvRegKM.Name = "DgvRegKM"
        Me.DgvRegKM.RowHeadersVisible = False
        Me.DgvRegKM.Size = New System.Drawing.Size(740, 445)
        Me.DgvRegKM.TabIndex = 3
        '
        'Placa
        '
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.Width = 120
        '
        'KM_Actual
        '
        Me.KM_Actual.HeaderText = "KM Actual"
        Me.KM_Actual.Name = "KM_Actual"
        Me.KM_Actual.Width = 120
        '
        'Sede
        '
        Me.Sede.HeaderText = "Sede"
        Me.Sede.Name = "Sede"
        Me.Sede.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sede.Width = 150
        '
        'Cliente
        '
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cliente.Width = 200
        '
        'KM_Anterior
        '
        Me.KM_Anterior.HeaderText = "KM Anterior"
        Me.KM_Anterior.Name = "KM_Anterior"
        Me.KM_Anterior.Width = 120
        '
        'LstSede
        '
        Me.LstSede.FormattingEnabled = True
        Me.LstSede.ItemHeight = 16
        Me.LstSede.Location = New System.Drawing.Point(12, 495)
        Me.LstSede.Name = "LstSede"
        Me.LstSede.Size = New System.Drawing.Size(152, 244)
        Me.LstSede.TabIndex = 4
        '
        'LstCcosto
        '
        Me.LstCcosto.FormattingEnabled = True
        Me.LstCcosto.ItemHeight = 16
        Me.LstCcosto.Location = New System.Drawing.Point(171, 495)
        Me.LstCcosto.Name = "LstCcosto"
        Me.LstCcosto.Size = New System.Drawing.Size(203, 244)
        Me.LstCcosto.TabIndex = 5
        '
        'DptFecReg
        '
        Me.DptFecReg.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DptFecReg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DptFecReg.Location = New System.Drawing.Point(98, 11)
        Me.DptFecReg.Name = "DptFecReg"
        Me.DptFecReg.Size = New System.Drawing.Size(155, 23)
        Me.DptFecReg.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Fecha Reg.:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(894, 6)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 33)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DgvRegistados
        '
        Me.DgvRegistados.AllowUserToAddRows = False
        Me.DgvRegistados.AllowUserToDeleteRows = False
        Me.DgvRegistados.AllowUserToOrderColumns = True
        Me.DgvRegistados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegistados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa2, Me.KMActual2})
        Me.DgvRegistados.Location = New System.Drawing.Point(761, 43)
        Me.DgvRegistados.Name = "DgvRegistados"
        Me.DgvRegistados.ReadOnly = True
        Me.DgvRegistados.RowHeadersVisible = False
        Me.DgvRegistados.Size = New System.Drawing.Size(230, 445)
        Me.DgvRegistados.TabIndex = 11
        '
        'Placa2
        '
        Me.Placa2.DataPropertyName = "Placa"
        Me.Placa2.HeaderText = "Placa"
        Me.Placa2.Name = "Placa2"
        Me.Placa2.ReadOnly = True
        '
        'KMActual2
        '
        Me.KMActual2.DataPropertyName = "Medida"
        Me.KMActual2.HeaderText = "KM Actual"
        Me.KMActual2.Name = "KMActual2"
        Me.KMActual2.ReadOnly = True
        '
        'LstPlaca
        '
        Me.LstPlaca.FormattingEnabled = True
        Me.LstPlaca.ItemHeight = 16
        Me.LstPlaca.Location = New System.Drawing.Point(380, 495)
        Me.LstPlaca.Name = "LstPlaca"
        Me.LstPlaca.Size = New System.Drawing.Size(120, 244)
        Me.LstPlaca.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(555, 4)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(195, 33)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Exportar Excel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmRegistroKM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 494)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LstPlaca)
        Me.Controls.Add(Me.DgvRegistados)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DptFecReg)
        Me.Controls.Add(Me.LstCcosto)
        Me.Controls.Add(Me.LstSede)
        Me.Controls.Add(Me.DgvRegKM)
        Me.Controls.Add(Me.btnImportar)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegistroKM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmRegistroKM"
        CType(Me.DgvRegKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvRegistados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnImportar As Button
    Friend WithEvents DgvRegKM As DataGridView
    Friend WithEvents LstSede As ListBox
    Friend WithEvents LstCcosto As ListBox
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents KM_Actual As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewButtonColumn
    Friend WithEvents Cliente As DataGridViewButtonColumn
    Friend WithEvents KM_Anterior As DataGridViewTextBoxColumn
    Friend WithEvents DptFecReg As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents DgvRegistados As DataGridView
    Friend WithEvents Placa2 As DataGridViewTextBoxColumn
    Friend WithEvents KMActual2 As DataGridViewTextBoxColumn
    Friend WithEvents LstPlaca As ListBox
    Friend WithEvents Button1 As Button
End Class
