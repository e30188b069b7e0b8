<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReporteSalidaAlmacen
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.VSalidaRptosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetComprasUnidadBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetComprasUnidad = New MeltaRel.DataSetComprasUnidad()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.dtfecha2 = New System.Windows.Forms.DateTimePicker()
        Me.dtfecha1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMostrarinf = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.V_SalidaRptosTableAdapter = New MeltaRel.DataSetComprasUnidadTableAdapters.V_SalidaRptosTableAdapter()
        CType(Me.VSalidaRptosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetComprasUnidadBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetComprasUnidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'VSalidaRptosBindingSource
        '
        Me.VSalidaRptosBindingSource.DataMember = "V_SalidaRptos"
        Me.VSalidaRptosBindingSource.DataSource = Me.DataSetComprasUnidadBindingSource
        '
        'DataSetComprasUnidadBindingSource
        '
        Me.DataSetComprasUnidadBindingSource.DataSource = Me.DataSetComprasUnidad
        Me.DataSetComprasUnidadBindingSource.Position = 0
        '
        'DataSetComprasUnidad
        '
        Me.DataSetComprasUnidad.DataSetName = "DataSetComprasUnidad"
        Me.DataSetComprasUnidad.EnforceConstraints = False
        Me.DataSetComprasUnidad.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCerrar)
        Me.GroupBox1.Controls.Add(Me.CboUnidad)
        Me.GroupBox1.Controls.Add(Me.dtfecha2)
        Me.GroupBox1.Controls.Add(Me.dtfecha1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnMostrarinf)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1163, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(1082, 15)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(75, 39)
        Me.btnCerrar.TabIndex = 38
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'CboUnidad
        '
        Me.CboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(286, 26)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(133, 28)
        Me.CboUnidad.TabIndex = 37
        '
        'dtfecha2
        '
        Me.dtfecha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha2.Location = New System.Drawing.Point(156, 28)
        Me.dtfecha2.Name = "dtfecha2"
        Me.dtfecha2.Size = New System.Drawing.Size(124, 26)
        Me.dtfecha2.TabIndex = 5
        '
        'dtfecha1
        '
        Me.dtfecha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtfecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha1.Location = New System.Drawing.Point(10, 28)
        Me.dtfecha1.Name = "dtfecha1"
        Me.dtfecha1.Size = New System.Drawing.Size(140, 26)
        Me.dtfecha1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(283, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Codigo de Unidad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(153, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha Inicial"
        '
        'btnMostrarinf
        '
        Me.btnMostrarinf.Location = New System.Drawing.Point(762, 15)
        Me.btnMostrarinf.Name = "btnMostrarinf"
        Me.btnMostrarinf.Size = New System.Drawing.Size(131, 41)
        Me.btnMostrarinf.TabIndex = 0
        Me.btnMostrarinf.Text = "Mostrar"
        Me.btnMostrarinf.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.VSalidaRptosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MeltaRel.RepSalidaRepuestobus.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 68)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(1163, 708)
        Me.ReportViewer1.TabIndex = 2
        '
        'V_SalidaRptosTableAdapter
        '
        Me.V_SalidaRptosTableAdapter.ClearBeforeFill = True
        '
        'frmReporteSalidaAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1163, 776)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmReporteSalidaAlmacen"
        Me.Text = "Reporte : Costo de Mantenimiento por Unidad"
        CType(Me.VSalidaRptosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetComprasUnidadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetComprasUnidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents CboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents dtfecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtfecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMostrarinf As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents VSalidaRptosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetComprasUnidadBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetComprasUnidad As MeltaRel.DataSetComprasUnidad
    Friend WithEvents V_SalidaRptosTableAdapter As MeltaRel.DataSetComprasUnidadTableAdapters.V_SalidaRptosTableAdapter
End Class
