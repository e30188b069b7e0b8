<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepOC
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
        Me.V_DTPedidosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetOC = New MeltaRel.DataSetOC()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.V_DTPedidosTableAdapter = New MeltaRel.DataSetOCTableAdapters.V_DTPedidosTableAdapter()
        CType(Me.V_DTPedidosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'V_DTPedidosBindingSource
        '
        Me.V_DTPedidosBindingSource.DataMember = "V_DTPedidos"
        Me.V_DTPedidosBindingSource.DataSource = Me.DataSetOC
        '
        'DataSetOC
        '
        Me.DataSetOC.DataSetName = "DataSetOC"
        Me.DataSetOC.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.V_DTPedidosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MeltaRel.Report2.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(778, 586)
        Me.ReportViewer1.TabIndex = 0
        '
        'V_DTPedidosTableAdapter
        '
        Me.V_DTPedidosTableAdapter.ClearBeforeFill = True
        '
        'frmRepOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 586)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmRepOC"
        Me.Text = "frmRepOC"
        CType(Me.V_DTPedidosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents V_DTPedidosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetOC As MeltaRel.DataSetOC
    Friend WithEvents V_DTPedidosTableAdapter As MeltaRel.DataSetOCTableAdapters.V_DTPedidosTableAdapter
End Class
