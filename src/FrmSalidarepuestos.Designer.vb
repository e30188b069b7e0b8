<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalidarepuestos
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
        Me.V_SalidaRepuestosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSetSalidaRptos = New MeltaRel.DSetSalidaRptos()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.dtfecha = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.btnprocesar = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.DSetSalidaRptosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.V_SalidaRepuestosTableAdapter = New MeltaRel.DSetSalidaRptosTableAdapters.V_SalidaRepuestosTableAdapter()
        CType(Me.V_SalidaRepuestosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSetSalidaRptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSetSalidaRptosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'V_SalidaRepuestosBindingSource
        '
        Me.V_SalidaRepuestosBindingSource.DataMember = "V_SalidaRepuestos"
        Me.V_SalidaRepuestosBindingSource.DataSource = Me.DSetSalidaRptos
        '
        'DSetSalidaRptos
        '
        Me.DSetSalidaRptos.DataSetName = "DSetSalidaRptos"
        Me.DSetSalidaRptos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(253, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Almacen :"
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(333, 1)
        Me.cboAlmacen.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(180, 24)
        Me.cboAlmacen.TabIndex = 2
        '
        'dtfecha
        '
        Me.dtfecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha.Location = New System.Drawing.Point(99, 1)
        Me.dtfecha.Margin = New System.Windows.Forms.Padding(4)
        Me.dtfecha.Name = "dtfecha"
        Me.dtfecha.Size = New System.Drawing.Size(125, 22)
        Me.dtfecha.TabIndex = 3
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1455, 30)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'btnprocesar
        '
        Me.btnprocesar.Location = New System.Drawing.Point(1185, 0)
        Me.btnprocesar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnprocesar.Name = "btnprocesar"
        Me.btnprocesar.Size = New System.Drawing.Size(151, 28)
        Me.btnprocesar.TabIndex = 6
        Me.btnprocesar.Text = "Procesar"
        Me.btnprocesar.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.V_SalidaRepuestosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MeltaRel.RepSalidaRptos.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 30)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(1455, 454)
        Me.ReportViewer1.TabIndex = 7
        '
        'DSetSalidaRptosBindingSource
        '
        Me.DSetSalidaRptosBindingSource.DataSource = Me.DSetSalidaRptos
        Me.DSetSalidaRptosBindingSource.Position = 0
        '
        'V_SalidaRepuestosTableAdapter
        '
        Me.V_SalidaRepuestosTableAdapter.ClearBeforeFill = True
        '
        'FrmSalidarepuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1455, 484)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.btnprocesar)
        Me.Controls.Add(Me.dtfecha)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmSalidarepuestos"
        Me.Text = "FrmSalidarepuestos"
        CType(Me.V_SalidaRepuestosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSetSalidaRptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSetSalidaRptosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cboAlmacen As ComboBox
    Friend WithEvents dtfecha As DateTimePicker
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents btnprocesar As Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DSetSalidaRptosBindingSource As BindingSource
    Friend WithEvents DSetSalidaRptos As DSetSalidaRptos
    Friend WithEvents V_SalidaRepuestosBindingSource As BindingSource
    Friend WithEvents V_SalidaRepuestosTableAdapter As DSetSalidaRptosTableAdapters.V_SalidaRepuestosTableAdapter
End Class
