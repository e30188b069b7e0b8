<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaGastos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvdatos = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbolocal = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTOTDetraccion = New System.Windows.Forms.Label()
        Me.txtTotRetencion = New System.Windows.Forms.Label()
        Me.txtEgresoNeto = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1022, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CONSULTA DE EGRESOS (Gastos)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgvdatos
        '
        Me.dgvdatos.AllowUserToAddRows = False
        Me.dgvdatos.AllowUserToDeleteRows = False
        Me.dgvdatos.AllowUserToOrderColumns = True
        Me.dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdatos.Location = New System.Drawing.Point(0, 88)
        Me.dgvdatos.Name = "dgvdatos"
        Me.dgvdatos.ReadOnly = True
        Me.dgvdatos.RowHeadersVisible = False
        Me.dgvdatos.RowHeadersWidth = 51
        Me.dgvdatos.RowTemplate.Height = 24
        Me.dgvdatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdatos.Size = New System.Drawing.Size(1056, 486)
        Me.dgvdatos.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha Ini"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Fecha Fin"
        '
        'dtfecha1
        '
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(9, 60)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(108, 22)
        Me.dtfecha1.TabIndex = 4
        '
        'dtfecha2
        '
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(123, 60)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(112, 22)
        Me.dtfecha2.TabIndex = 5
        '
        'btnConsultar
        '
        Me.btnConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultar.Location = New System.Drawing.Point(710, 40)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(90, 42)
        Me.btnConsultar.TabIndex = 6
        Me.btnConsultar.Text = "Consultar"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'btnexportar
        '
        Me.btnexportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexportar.Location = New System.Drawing.Point(806, 39)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(91, 43)
        Me.btnexportar.TabIndex = 7
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.BackColor = System.Drawing.Color.Red
        Me.btncerrar.ForeColor = System.Drawing.Color.White
        Me.btncerrar.Location = New System.Drawing.Point(929, 39)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(85, 42)
        Me.btncerrar.TabIndex = 8
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(252, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Local /Taller"
        '
        'cbolocal
        '
        Me.cbolocal.FormattingEnabled = True
        Me.cbolocal.Location = New System.Drawing.Point(254, 58)
        Me.cbolocal.Name = "cbolocal"
        Me.cbolocal.Size = New System.Drawing.Size(232, 24)
        Me.cbolocal.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-4, 582)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(251, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "TOTALES S/. ::  MONTO Bruto :"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTotal.Location = New System.Drawing.Point(244, 584)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(40, 18)
        Me.lblTotal.TabIndex = 12
        Me.lblTotal.Text = "0000"
        '
        'txtTOTDetraccion
        '
        Me.txtTOTDetraccion.AutoSize = True
        Me.txtTOTDetraccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOTDetraccion.ForeColor = System.Drawing.Color.Red
        Me.txtTOTDetraccion.Location = New System.Drawing.Point(459, 584)
        Me.txtTOTDetraccion.Name = "txtTOTDetraccion"
        Me.txtTOTDetraccion.Size = New System.Drawing.Size(40, 18)
        Me.txtTOTDetraccion.TabIndex = 12
        Me.txtTOTDetraccion.Text = "0000"
        '
        'txtTotRetencion
        '
        Me.txtTotRetencion.AutoSize = True
        Me.txtTotRetencion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotRetencion.ForeColor = System.Drawing.Color.Red
        Me.txtTotRetencion.Location = New System.Drawing.Point(647, 585)
        Me.txtTotRetencion.Name = "txtTotRetencion"
        Me.txtTotRetencion.Size = New System.Drawing.Size(40, 18)
        Me.txtTotRetencion.TabIndex = 12
        Me.txtTotRetencion.Text = "0000"
        '
        'txtEgresoNeto
        '
        Me.txtEgresoNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEgresoNeto.ForeColor = System.Drawing.Color.Red
        Me.txtEgresoNeto.Location = New System.Drawing.Point(898, 579)
        Me.txtEgresoNeto.Name = "txtEgresoNeto"
        Me.txtEgresoNeto.Size = New System.Drawing.Size(118, 29)
        Me.txtEgresoNeto.TabIndex = 12
        Me.txtEgresoNeto.Text = "0000"
        Me.txtEgresoNeto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(563, 584)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 18)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "RETENC.. :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(731, 583)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(154, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "EGRESO NETO :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(377, 583)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 18)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "DETRA.. :"
        '
        'FrmConsultaGastos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Wheat
        Me.ClientSize = New System.Drawing.Size(1022, 618)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtEgresoNeto)
        Me.Controls.Add(Me.txtTotRetencion)
        Me.Controls.Add(Me.txtTOTDetraccion)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbolocal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnexportar)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.dtfecha2)
        Me.Controls.Add(Me.dtfecha1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvdatos)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmConsultaGastos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dgvdatos As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dtfecha1 As DateTimePicker
    Friend WithEvents dtfecha2 As DateTimePicker
    Friend WithEvents btnConsultar As Button
    Friend WithEvents btnexportar As Button
    Friend WithEvents btncerrar As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents cbolocal As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lblTotal As Label
    Friend WithEvents txtTOTDetraccion As Label
    Friend WithEvents txtTotRetencion As Label
    Friend WithEvents txtEgresoNeto As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
End Class
