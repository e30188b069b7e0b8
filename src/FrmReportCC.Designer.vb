<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportCC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DvgReportCCostos = New System.Windows.Forms.DataGridView()
        Me.CodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CANT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GrpFechas = New System.Windows.Forms.GroupBox()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GrpPeriodo = New System.Windows.Forms.GroupBox()
        Me.DtpPeriodo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RdBPeriodo = New System.Windows.Forms.RadioButton()
        Me.RdbRango = New System.Windows.Forms.RadioButton()
        Me.BtnExportar = New System.Windows.Forms.Button()
        Me.BtnProcesar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.TxtTotConsulta = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.DvgReportCCostos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GrpFechas.SuspendLayout()
        Me.GrpPeriodo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DvgReportCCostos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 169)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(765, 442)
        Me.Panel1.TabIndex = 0
        '
        'DvgReportCCostos
        '
        Me.DvgReportCCostos.AllowUserToAddRows = False
        Me.DvgReportCCostos.AllowUserToDeleteRows = False
        Me.DvgReportCCostos.AllowUserToOrderColumns = True
        Me.DvgReportCCostos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DvgReportCCostos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodArt, Me.Articulo, Me.Fecha, Me.Documento, Me.CANT, Me.TOTAL})
        Me.DvgReportCCostos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DvgReportCCostos.Location = New System.Drawing.Point(0, 0)
        Me.DvgReportCCostos.Name = "DvgReportCCostos"
        Me.DvgReportCCostos.ReadOnly = True
        Me.DvgReportCCostos.RowHeadersVisible = False
        Me.DvgReportCCostos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DvgReportCCostos.Size = New System.Drawing.Size(765, 442)
        Me.DvgReportCCostos.TabIndex = 0
        '
        'CodArt
        '
        Me.CodArt.DataPropertyName = "CodArt"
        Me.CodArt.HeaderText = "CODIGO"
        Me.CodArt.Name = "CodArt"
        Me.CodArt.ReadOnly = True
        Me.CodArt.Width = 80
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "PRODUCTO"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 300
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "FECHA"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        '
        'Documento
        '
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "SERIE NUMERO"
        Me.Documento.Name = "Documento"
        Me.Documento.ReadOnly = True
        Me.Documento.Width = 120
        '
        'CANT
        '
        Me.CANT.DataPropertyName = "CANT"
        Me.CANT.HeaderText = "CANTIDAD"
        Me.CANT.Name = "CANT"
        Me.CANT.ReadOnly = True
        Me.CANT.Width = 70
        '
        'TOTAL
        '
        Me.TOTAL.DataPropertyName = "TOTAL"
        Me.TOTAL.HeaderText = "C.TOTAL"
        Me.TOTAL.Name = "TOTAL"
        Me.TOTAL.ReadOnly = True
        Me.TOTAL.Width = 70
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.TxtTotConsulta)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.BtnExportar)
        Me.Panel2.Controls.Add(Me.BtnProcesar)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TxtPlaca)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(765, 100)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GrpFechas)
        Me.GroupBox3.Controls.Add(Me.GrpPeriodo)
        Me.GroupBox3.Controls.Add(Me.RdBPeriodo)
        Me.GroupBox3.Controls.Add(Me.RdbRango)
        Me.GroupBox3.Location = New System.Drawing.Point(160, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(415, 98)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'GrpFechas
        '
        Me.GrpFechas.Controls.Add(Me.DtpHasta)
        Me.GrpFechas.Controls.Add(Me.DtpDesde)
        Me.GrpFechas.Controls.Add(Me.Label3)
        Me.GrpFechas.Controls.Add(Me.Label4)
        Me.GrpFechas.Enabled = False
        Me.GrpFechas.Location = New System.Drawing.Point(6, 30)
        Me.GrpFechas.Name = "GrpFechas"
        Me.GrpFechas.Size = New System.Drawing.Size(220, 60)
        Me.GrpFechas.TabIndex = 13
        Me.GrpFechas.TabStop = False
        '
        'DtpHasta
        '
        Me.DtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(116, 29)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(88, 23)
        Me.DtpHasta.TabIndex = 11
        '
        'DtpDesde
        '
        Me.DtpDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(8, 29)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(88, 23)
        Me.DtpDesde.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(116, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Hasta:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Desde:"
        '
        'GrpPeriodo
        '
        Me.GrpPeriodo.Controls.Add(Me.DtpPeriodo)
        Me.GrpPeriodo.Controls.Add(Me.Label5)
        Me.GrpPeriodo.Controls.Add(Me.Label6)
        Me.GrpPeriodo.Location = New System.Drawing.Point(233, 30)
        Me.GrpPeriodo.Name = "GrpPeriodo"
        Me.GrpPeriodo.Size = New System.Drawing.Size(160, 60)
        Me.GrpPeriodo.TabIndex = 14
        Me.GrpPeriodo.TabStop = False
        '
        'DtpPeriodo
        '
        Me.DtpPeriodo.CustomFormat = "MM-yyyy"
        Me.DtpPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpPeriodo.Location = New System.Drawing.Point(6, 29)
        Me.DtpPeriodo.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpPeriodo.Name = "DtpPeriodo"
        Me.DtpPeriodo.Size = New System.Drawing.Size(91, 24)
        Me.DtpPeriodo.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label5.Location = New System.Drawing.Point(101, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "MM-YYYY"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 17)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "De:"
        '
        'RdBPeriodo
        '
        Me.RdBPeriodo.AutoSize = True
        Me.RdBPeriodo.Checked = True
        Me.RdBPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBPeriodo.Location = New System.Drawing.Point(236, 10)
        Me.RdBPeriodo.Name = "RdBPeriodo"
        Me.RdBPeriodo.Size = New System.Drawing.Size(101, 21)
        Me.RdBPeriodo.TabIndex = 4
        Me.RdBPeriodo.TabStop = True
        Me.RdBPeriodo.Text = "Por Periodo"
        Me.RdBPeriodo.UseVisualStyleBackColor = True
        '
        'RdbRango
        '
        Me.RdbRango.AutoSize = True
        Me.RdbRango.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbRango.Location = New System.Drawing.Point(10, 11)
        Me.RdbRango.Name = "RdbRango"
        Me.RdbRango.Size = New System.Drawing.Size(164, 21)
        Me.RdbRango.TabIndex = 4
        Me.RdbRango.TabStop = True
        Me.RdbRango.Text = "Por Rango de Fechas"
        Me.RdbRango.UseVisualStyleBackColor = True
        '
        'BtnExportar
        '
        Me.BtnExportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportar.Location = New System.Drawing.Point(674, 8)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(87, 34)
        Me.BtnExportar.TabIndex = 15
        Me.BtnExportar.Text = "Exportar"
        Me.BtnExportar.UseVisualStyleBackColor = True
        '
        'BtnProcesar
        '
        Me.BtnProcesar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProcesar.Location = New System.Drawing.Point(581, 8)
        Me.BtnProcesar.Name = "BtnProcesar"
        Me.BtnProcesar.Size = New System.Drawing.Size(87, 34)
        Me.BtnProcesar.TabIndex = 13
        Me.BtnProcesar.Text = "Procesar"
        Me.BtnProcesar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Placa Unidad"
        '
        'TxtPlaca
        '
        Me.TxtPlaca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtPlaca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlaca.Location = New System.Drawing.Point(43, 47)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(81, 27)
        Me.TxtPlaca.TabIndex = 1
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.Location = New System.Drawing.Point(0, 100)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(764, 69)
        Me.ListHistorico.TabIndex = 8
        '
        'TxtTotConsulta
        '
        Me.TxtTotConsulta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtTotConsulta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtTotConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotConsulta.Location = New System.Drawing.Point(663, 64)
        Me.TxtTotConsulta.Name = "TxtTotConsulta"
        Me.TxtTotConsulta.Size = New System.Drawing.Size(79, 27)
        Me.TxtTotConsulta.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(594, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Total :  S/ "
        '
        'FrmReportCC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 611)
        Me.Controls.Add(Me.ListHistorico)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmReportCC"
        Me.Text = "REPORTE CENTRO DE COSTOS"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DvgReportCCostos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GrpFechas.ResumeLayout(False)
        Me.GrpFechas.PerformLayout()
        Me.GrpPeriodo.ResumeLayout(False)
        Me.GrpPeriodo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtPlaca As System.Windows.Forms.TextBox
    Friend WithEvents BtnProcesar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DvgReportCCostos As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExportar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GrpFechas As System.Windows.Forms.GroupBox
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents DtpDesde As DateTimePicker
    Friend WithEvents RdbRango As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GrpPeriodo As GroupBox
    Friend WithEvents DtpPeriodo As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents RdBPeriodo As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents CodArt As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Documento As DataGridViewTextBoxColumn
    Friend WithEvents CANT As DataGridViewTextBoxColumn
    Friend WithEvents TOTAL As DataGridViewTextBoxColumn
    Friend WithEvents ListHistorico As ListBox
    Friend WithEvents TxtTotConsulta As TextBox
    Friend WithEvents Label1 As Label
End Class
