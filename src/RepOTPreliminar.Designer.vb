<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepOTPreliminar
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.V_OTActividadesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetOT = New MeltaRel.DataSetOT()
        Me.V_OTBusArticulosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.V_OTServiciosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.V_OTActividadesTableAdapter = New MeltaRel.DataSetOTTableAdapters.V_OTActividadesTableAdapter()
        Me.V_OTBusArticulosTableAdapter = New MeltaRel.DataSetOTTableAdapters.V_OTBusArticulosTableAdapter()
        Me.V_OTServiciosTableAdapter = New MeltaRel.DataSetOTTableAdapters.V_OTServiciosTableAdapter()
        CType(Me.V_OTActividadesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V_OTBusArticulosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V_OTServiciosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'V_OTActividadesBindingSource
        '
        Me.V_OTActividadesBindingSource.DataMember = "V_OTActividades"
        Me.V_OTActividadesBindingSource.DataSource = Me.DataSetOT
        '
        'DataSetOT
        '
        Me.DataSetOT.DataSetName = "DataSetOT"
        Me.DataSetOT.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'V_OTBusArticulosBindingSource
        '
        Me.V_OTBusArticulosBindingSource.DataMember = "V_OTBusArticulos"
        Me.V_OTBusArticulosBindingSource.DataSource = Me.DataSetOT
        '
        'V_OTServiciosBindingSource
        '
        Me.V_OTServiciosBindingSource.DataMember = "V_OTServicios"
        Me.V_OTServiciosBindingSource.DataSource = Me.DataSetOT
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.V_OTActividadesBindingSource
        ReportDataSource2.Name = "DataSet2"
        ReportDataSource2.Value = Me.V_OTBusArticulosBindingSource
        ReportDataSource3.Name = "DataSet3"
        ReportDataSource3.Value = Me.V_OTServiciosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MeltaRel.RepOTPreliminar.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(682, 261)
        Me.ReportViewer1.TabIndex = 0
        '
        'V_OTActividadesTableAdapter
        '
        Me.V_OTActividadesTableAdapter.ClearBeforeFill = True
        '
        'V_OTBusArticulosTableAdapter
        '
        Me.V_OTBusArticulosTableAdapter.ClearBeforeFill = True
        '
        'V_OTServiciosTableAdapter
        '
        Me.V_OTServiciosTableAdapter.ClearBeforeFill = True
        '
        'RepOTPreliminar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 261)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RepOTPreliminar"
        Me.Text = "RepOTPreliminar"
        CType(Me.V_OTActividadesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.V_OTBusArticulosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.V_OTServiciosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents V_OTActividadesBindingSource As BindingSource
    Friend WithEvents DataSetOT As MeltaRel.DataSetOT
    Friend WithEvents V_OTBusArticulosBindingSource As BindingSource
    Friend WithEvents V_OTServiciosBindingSource As BindingSource
    Friend WithEvents V_OTActividadesTableAdapter As MeltaRel.DataSetOTTableAdapters.V_OTActividadesTableAdapter
    Friend WithEvents V_OTBusArticulosTableAdapter As MeltaRel.DataSetOTTableAdapters.V_OTBusArticulosTableAdapter
    Friend WithEvents V_OTServiciosTableAdapter As MeltaRel.DataSetOTTableAdapters.V_OTServiciosTableAdapter
End Class
