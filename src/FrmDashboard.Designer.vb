<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDashboard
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.CharDatos = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnTipos = New System.Windows.Forms.Button()
        Me.BtnModelos = New System.Windows.Forms.Button()
        Me.BtnMante = New System.Windows.Forms.Button()
        Me.CboMes1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DgvDatos1 = New System.Windows.Forms.DataGridView()
        Me.BtnManxDiaSem = New System.Windows.Forms.Button()
        Me.BtnManxSem = New System.Windows.Forms.Button()
        Me.BtnManxMes = New System.Windows.Forms.Button()
        Me.CboAnio1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlTiempo = New System.Windows.Forms.Panel()
        Me.PnlTipos = New System.Windows.Forms.Panel()
        Me.CboMes2 = New System.Windows.Forms.ComboBox()
        Me.CboAnio2 = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.DgvDatos2 = New System.Windows.Forms.DataGridView()
        Me.BtnMantPreventivo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnMantPredictivo = New System.Windows.Forms.Button()
        Me.BtnMantCorrectivo = New System.Windows.Forms.Button()
        Me.PnlMUS = New System.Windows.Forms.Panel()
        Me.CboMes3 = New System.Windows.Forms.ComboBox()
        Me.CboAnio3 = New System.Windows.Forms.ComboBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.DgvDatos3 = New System.Windows.Forms.DataGridView()
        Me.BtnMantxModelo = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnMantxSede = New System.Windows.Forms.Button()
        Me.BtnMantxUnidad = New System.Windows.Forms.Button()
        CType(Me.CharDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DgvDatos1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.PnlTiempo.SuspendLayout()
        Me.PnlTipos.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DgvDatos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMUS.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.DgvDatos3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CharDatos
        '
        Me.CharDatos.BackColor = System.Drawing.Color.Transparent
        Me.CharDatos.BorderlineColor = System.Drawing.Color.Black
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisY.Interval = 20.0R
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisY.LabelAutoFitMinFontSize = 8
        ChartArea1.Name = "ChartArea1"
        Me.CharDatos.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.CharDatos.Legends.Add(Legend1)
        Me.CharDatos.Location = New System.Drawing.Point(27, 0)
        Me.CharDatos.Name = "CharDatos"
        Me.CharDatos.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.BackImageTransparentColor = System.Drawing.Color.DimGray
        Series1.BorderColor = System.Drawing.Color.OrangeRed
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Series1.CustomProperties = "PointWidth=0.2"
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.IsValueShownAsLabel = True
        Series1.IsVisibleInLegend = False
        Series1.LabelForeColor = System.Drawing.Color.Green
        Series1.Legend = "Legend1"
        Series1.MarkerImageTransparentColor = System.Drawing.Color.Red
        Series1.MarkerSize = 1
        Series1.Name = "Mant_Time"
        Me.CharDatos.Series.Add(Series1)
        Me.CharDatos.Size = New System.Drawing.Size(794, 439)
        Me.CharDatos.TabIndex = 0
        Me.CharDatos.Text = "Chart1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.LblTitulo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1214, 42)
        Me.Panel1.TabIndex = 1
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.Location = New System.Drawing.Point(240, 9)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(626, 20)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "TITULO DE MANTENIMIENTO REALIZADOS POR EL PERIODO DE TIEMPO"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.BtnTipos)
        Me.Panel2.Controls.Add(Me.BtnModelos)
        Me.Panel2.Controls.Add(Me.BtnMante)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(170, 470)
        Me.Panel2.TabIndex = 2
        '
        'BtnTipos
        '
        Me.BtnTipos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnTipos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTipos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnTipos.Location = New System.Drawing.Point(3, 124)
        Me.BtnTipos.Name = "BtnTipos"
        Me.BtnTipos.Size = New System.Drawing.Size(167, 50)
        Me.BtnTipos.TabIndex = 5
        Me.BtnTipos.Text = "Tipos de Mantenimiento"
        Me.BtnTipos.UseVisualStyleBackColor = True
        '
        'BtnModelos
        '
        Me.BtnModelos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnModelos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModelos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnModelos.Location = New System.Drawing.Point(2, 217)
        Me.BtnModelos.Name = "BtnModelos"
        Me.BtnModelos.Size = New System.Drawing.Size(168, 50)
        Me.BtnModelos.TabIndex = 4
        Me.BtnModelos.Text = "Mantenimiento por Moledo"
        Me.BtnModelos.UseVisualStyleBackColor = True
        '
        'BtnMante
        '
        Me.BtnMante.BackColor = System.Drawing.Color.Black
        Me.BtnMante.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMante.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMante.Location = New System.Drawing.Point(3, 46)
        Me.BtnMante.Name = "BtnMante"
        Me.BtnMante.Size = New System.Drawing.Size(167, 50)
        Me.BtnMante.TabIndex = 3
        Me.BtnMante.Text = "Mantenimientos Realizados"
        Me.BtnMante.UseVisualStyleBackColor = False
        '
        'CboMes1
        '
        Me.CboMes1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMes1.FormattingEnabled = True
        Me.CboMes1.Location = New System.Drawing.Point(124, 7)
        Me.CboMes1.Name = "CboMes1"
        Me.CboMes1.Size = New System.Drawing.Size(87, 23)
        Me.CboMes1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(91, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Mes :"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DgvDatos1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 162)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(220, 308)
        Me.Panel4.TabIndex = 7
        '
        'DgvDatos1
        '
        Me.DgvDatos1.AllowUserToAddRows = False
        Me.DgvDatos1.AllowUserToDeleteRows = False
        Me.DgvDatos1.AllowUserToOrderColumns = True
        Me.DgvDatos1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDatos1.Location = New System.Drawing.Point(0, 0)
        Me.DgvDatos1.Name = "DgvDatos1"
        Me.DgvDatos1.ReadOnly = True
        Me.DgvDatos1.RowHeadersVisible = False
        Me.DgvDatos1.Size = New System.Drawing.Size(220, 308)
        Me.DgvDatos1.TabIndex = 0
        '
        'BtnManxDiaSem
        '
        Me.BtnManxDiaSem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnManxDiaSem.ForeColor = System.Drawing.Color.Gold
        Me.BtnManxDiaSem.Location = New System.Drawing.Point(4, 120)
        Me.BtnManxDiaSem.Name = "BtnManxDiaSem"
        Me.BtnManxDiaSem.Size = New System.Drawing.Size(210, 36)
        Me.BtnManxDiaSem.TabIndex = 4
        Me.BtnManxDiaSem.Text = "Mantenimientos por Dia de Semana"
        Me.BtnManxDiaSem.UseVisualStyleBackColor = True
        '
        'BtnManxSem
        '
        Me.BtnManxSem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnManxSem.ForeColor = System.Drawing.Color.Gold
        Me.BtnManxSem.Location = New System.Drawing.Point(4, 78)
        Me.BtnManxSem.Name = "BtnManxSem"
        Me.BtnManxSem.Size = New System.Drawing.Size(210, 36)
        Me.BtnManxSem.TabIndex = 3
        Me.BtnManxSem.Text = "Mantenimientos por Semana del Año"
        Me.BtnManxSem.UseVisualStyleBackColor = True
        '
        'BtnManxMes
        '
        Me.BtnManxMes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnManxMes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnManxMes.ForeColor = System.Drawing.Color.Gold
        Me.BtnManxMes.Location = New System.Drawing.Point(4, 36)
        Me.BtnManxMes.Name = "BtnManxMes"
        Me.BtnManxMes.Size = New System.Drawing.Size(210, 36)
        Me.BtnManxMes.TabIndex = 2
        Me.BtnManxMes.Text = "Mantenimientos por Mes"
        Me.BtnManxMes.UseVisualStyleBackColor = False
        '
        'CboAnio1
        '
        Me.CboAnio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAnio1.FormattingEnabled = True
        Me.CboAnio1.Location = New System.Drawing.Point(34, 7)
        Me.CboAnio1.Name = "CboAnio1"
        Me.CboAnio1.Size = New System.Drawing.Size(54, 23)
        Me.CboAnio1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Año :"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel3.Controls.Add(Me.CharDatos)
        Me.Panel3.Location = New System.Drawing.Point(390, 42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(824, 470)
        Me.Panel3.TabIndex = 3
        '
        'PnlTiempo
        '
        Me.PnlTiempo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlTiempo.Controls.Add(Me.CboMes1)
        Me.PnlTiempo.Controls.Add(Me.CboAnio1)
        Me.PnlTiempo.Controls.Add(Me.Panel4)
        Me.PnlTiempo.Controls.Add(Me.BtnManxMes)
        Me.PnlTiempo.Controls.Add(Me.Label2)
        Me.PnlTiempo.Controls.Add(Me.Label1)
        Me.PnlTiempo.Controls.Add(Me.BtnManxDiaSem)
        Me.PnlTiempo.Controls.Add(Me.BtnManxSem)
        Me.PnlTiempo.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlTiempo.Location = New System.Drawing.Point(170, 42)
        Me.PnlTiempo.Name = "PnlTiempo"
        Me.PnlTiempo.Size = New System.Drawing.Size(220, 470)
        Me.PnlTiempo.TabIndex = 4
        '
        'PnlTipos
        '
        Me.PnlTipos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlTipos.Controls.Add(Me.CboMes2)
        Me.PnlTipos.Controls.Add(Me.CboAnio2)
        Me.PnlTipos.Controls.Add(Me.Panel7)
        Me.PnlTipos.Controls.Add(Me.BtnMantPreventivo)
        Me.PnlTipos.Controls.Add(Me.Label3)
        Me.PnlTipos.Controls.Add(Me.Label4)
        Me.PnlTipos.Controls.Add(Me.BtnMantPredictivo)
        Me.PnlTipos.Controls.Add(Me.BtnMantCorrectivo)
        Me.PnlTipos.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlTipos.Location = New System.Drawing.Point(390, 42)
        Me.PnlTipos.Name = "PnlTipos"
        Me.PnlTipos.Size = New System.Drawing.Size(220, 470)
        Me.PnlTipos.TabIndex = 5
        '
        'CboMes2
        '
        Me.CboMes2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMes2.FormattingEnabled = True
        Me.CboMes2.Location = New System.Drawing.Point(124, 7)
        Me.CboMes2.Name = "CboMes2"
        Me.CboMes2.Size = New System.Drawing.Size(87, 23)
        Me.CboMes2.TabIndex = 9
        '
        'CboAnio2
        '
        Me.CboAnio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAnio2.FormattingEnabled = True
        Me.CboAnio2.Location = New System.Drawing.Point(34, 7)
        Me.CboAnio2.Name = "CboAnio2"
        Me.CboAnio2.Size = New System.Drawing.Size(54, 23)
        Me.CboAnio2.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.DgvDatos2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 162)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(220, 308)
        Me.Panel7.TabIndex = 7
        '
        'DgvDatos2
        '
        Me.DgvDatos2.AllowUserToAddRows = False
        Me.DgvDatos2.AllowUserToDeleteRows = False
        Me.DgvDatos2.AllowUserToOrderColumns = True
        Me.DgvDatos2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDatos2.Location = New System.Drawing.Point(0, 0)
        Me.DgvDatos2.Name = "DgvDatos2"
        Me.DgvDatos2.ReadOnly = True
        Me.DgvDatos2.RowHeadersVisible = False
        Me.DgvDatos2.Size = New System.Drawing.Size(220, 308)
        Me.DgvDatos2.TabIndex = 0
        '
        'BtnMantPreventivo
        '
        Me.BtnMantPreventivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMantPreventivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantPreventivo.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantPreventivo.Location = New System.Drawing.Point(4, 36)
        Me.BtnMantPreventivo.Name = "BtnMantPreventivo"
        Me.BtnMantPreventivo.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantPreventivo.TabIndex = 2
        Me.BtnMantPreventivo.Text = "Mantenimiento Preventivos"
        Me.BtnMantPreventivo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(91, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Mes :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(4, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Año :"
        '
        'BtnMantPredictivo
        '
        Me.BtnMantPredictivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantPredictivo.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantPredictivo.Location = New System.Drawing.Point(4, 120)
        Me.BtnMantPredictivo.Name = "BtnMantPredictivo"
        Me.BtnMantPredictivo.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantPredictivo.TabIndex = 4
        Me.BtnMantPredictivo.Text = "Mantenimiento Predictivo"
        Me.BtnMantPredictivo.UseVisualStyleBackColor = True
        '
        'BtnMantCorrectivo
        '
        Me.BtnMantCorrectivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantCorrectivo.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantCorrectivo.Location = New System.Drawing.Point(4, 78)
        Me.BtnMantCorrectivo.Name = "BtnMantCorrectivo"
        Me.BtnMantCorrectivo.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantCorrectivo.TabIndex = 3
        Me.BtnMantCorrectivo.Text = "Mantenimiento Correctivo"
        Me.BtnMantCorrectivo.UseVisualStyleBackColor = True
        '
        'PnlMUS
        '
        Me.PnlMUS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlMUS.Controls.Add(Me.CboMes3)
        Me.PnlMUS.Controls.Add(Me.CboAnio3)
        Me.PnlMUS.Controls.Add(Me.Panel9)
        Me.PnlMUS.Controls.Add(Me.BtnMantxModelo)
        Me.PnlMUS.Controls.Add(Me.Label5)
        Me.PnlMUS.Controls.Add(Me.Label6)
        Me.PnlMUS.Controls.Add(Me.BtnMantxSede)
        Me.PnlMUS.Controls.Add(Me.BtnMantxUnidad)
        Me.PnlMUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlMUS.Location = New System.Drawing.Point(610, 42)
        Me.PnlMUS.Name = "PnlMUS"
        Me.PnlMUS.Size = New System.Drawing.Size(220, 470)
        Me.PnlMUS.TabIndex = 6
        '
        'CboMes3
        '
        Me.CboMes3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMes3.FormattingEnabled = True
        Me.CboMes3.Location = New System.Drawing.Point(124, 7)
        Me.CboMes3.Name = "CboMes3"
        Me.CboMes3.Size = New System.Drawing.Size(87, 23)
        Me.CboMes3.TabIndex = 9
        '
        'CboAnio3
        '
        Me.CboAnio3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAnio3.FormattingEnabled = True
        Me.CboAnio3.Location = New System.Drawing.Point(34, 7)
        Me.CboAnio3.Name = "CboAnio3"
        Me.CboAnio3.Size = New System.Drawing.Size(54, 23)
        Me.CboAnio3.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.DgvDatos3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 162)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(220, 308)
        Me.Panel9.TabIndex = 7
        '
        'DgvDatos3
        '
        Me.DgvDatos3.AllowUserToAddRows = False
        Me.DgvDatos3.AllowUserToDeleteRows = False
        Me.DgvDatos3.AllowUserToOrderColumns = True
        Me.DgvDatos3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDatos3.Location = New System.Drawing.Point(0, 0)
        Me.DgvDatos3.Name = "DgvDatos3"
        Me.DgvDatos3.ReadOnly = True
        Me.DgvDatos3.RowHeadersVisible = False
        Me.DgvDatos3.Size = New System.Drawing.Size(220, 308)
        Me.DgvDatos3.TabIndex = 0
        '
        'BtnMantxModelo
        '
        Me.BtnMantxModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMantxModelo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantxModelo.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantxModelo.Location = New System.Drawing.Point(4, 36)
        Me.BtnMantxModelo.Name = "BtnMantxModelo"
        Me.BtnMantxModelo.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantxModelo.TabIndex = 2
        Me.BtnMantxModelo.Text = "Mantenimiento por Modelo"
        Me.BtnMantxModelo.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(91, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Mes :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(4, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Año :"
        '
        'BtnMantxSede
        '
        Me.BtnMantxSede.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantxSede.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantxSede.Location = New System.Drawing.Point(4, 120)
        Me.BtnMantxSede.Name = "BtnMantxSede"
        Me.BtnMantxSede.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantxSede.TabIndex = 4
        Me.BtnMantxSede.Text = "Mantenimineto por Sede"
        Me.BtnMantxSede.UseVisualStyleBackColor = True
        '
        'BtnMantxUnidad
        '
        Me.BtnMantxUnidad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMantxUnidad.ForeColor = System.Drawing.Color.Gold
        Me.BtnMantxUnidad.Location = New System.Drawing.Point(4, 78)
        Me.BtnMantxUnidad.Name = "BtnMantxUnidad"
        Me.BtnMantxUnidad.Size = New System.Drawing.Size(210, 36)
        Me.BtnMantxUnidad.TabIndex = 3
        Me.BtnMantxUnidad.Text = "Mantenimiento Por Unidad"
        Me.BtnMantxUnidad.UseVisualStyleBackColor = True
        '
        'FrmDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1214, 512)
        Me.Controls.Add(Me.PnlMUS)
        Me.Controls.Add(Me.PnlTipos)
        Me.Controls.Add(Me.PnlTiempo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FrmDashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmDashboard"
        CType(Me.CharDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.DgvDatos1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.PnlTiempo.ResumeLayout(False)
        Me.PnlTiempo.PerformLayout()
        Me.PnlTipos.ResumeLayout(False)
        Me.PnlTipos.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.DgvDatos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMUS.ResumeLayout(False)
        Me.PnlMUS.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        CType(Me.DgvDatos3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CharDatos As DataVisualization.Charting.Chart
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnManxDiaSem As Button
    Friend WithEvents BtnManxSem As Button
    Friend WithEvents BtnManxMes As Button
    Friend WithEvents CboAnio1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTitulo As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CboMes1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DgvDatos1 As DataGridView
    Friend WithEvents BtnTipos As Button
    Friend WithEvents BtnModelos As Button
    Friend WithEvents BtnMante As Button
    Friend WithEvents PnlTiempo As Panel
    Friend WithEvents PnlTipos As Panel
    Friend WithEvents CboMes2 As ComboBox
    Friend WithEvents CboAnio2 As ComboBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents DgvDatos2 As DataGridView
    Friend WithEvents BtnMantPreventivo As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnMantPredictivo As Button
    Friend WithEvents BtnMantCorrectivo As Button
    Friend WithEvents PnlMUS As Panel
    Friend WithEvents CboMes3 As ComboBox
    Friend WithEvents CboAnio3 As ComboBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents DgvDatos3 As DataGridView
    Friend WithEvents BtnMantxModelo As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnMantxSede As Button
    Friend WithEvents BtnMantxUnidad As Button
End Class
