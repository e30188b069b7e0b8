<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoricoBus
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtplaca = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOts = New System.Windows.Forms.Button()
        Me.btnMp = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.DataOts = New System.Windows.Forms.DataGridView()
        Me.NroOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KmEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnostico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estadoot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvActividad = New System.Windows.Forms.DataGridView()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOTs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaTerm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SISTEMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkFecha = New System.Windows.Forms.CheckBox()
        Me.ChkTaller = New System.Windows.Forms.CheckBox()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtFFin = New System.Windows.Forms.DateTimePicker()
        Me.DtFInicio = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnHistorico = New System.Windows.Forms.Button()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.grupoHistorico = New System.Windows.Forms.GroupBox()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.btnCerrarH = New System.Windows.Forms.Button()
        Me.btnexportarH = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataOts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvActividad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grupoHistorico.SuspendLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(548, 67)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de Unidad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(113, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Placa : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(462, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Estado Actual"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(355, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Fecha Ultima OT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(266, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Km Actual"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Modelo"
        '
        'txtplaca
        '
        Me.txtplaca.Location = New System.Drawing.Point(6, 41)
        Me.txtplaca.Name = "txtplaca"
        Me.txtplaca.Size = New System.Drawing.Size(82, 20)
        Me.txtplaca.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Placa : "
        '
        'btnOts
        '
        Me.btnOts.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnOts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOts.FlatAppearance.BorderSize = 0
        Me.btnOts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOts.ForeColor = System.Drawing.Color.Red
        Me.btnOts.Location = New System.Drawing.Point(3, 83)
        Me.btnOts.Name = "btnOts"
        Me.btnOts.Size = New System.Drawing.Size(75, 45)
        Me.btnOts.TabIndex = 1
        Me.btnOts.Text = "OT's"
        Me.btnOts.UseVisualStyleBackColor = True
        '
        'btnMp
        '
        Me.btnMp.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnMp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMp.FlatAppearance.BorderSize = 0
        Me.btnMp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMp.ForeColor = System.Drawing.Color.Red
        Me.btnMp.Location = New System.Drawing.Point(3, 134)
        Me.btnMp.Name = "btnMp"
        Me.btnMp.Size = New System.Drawing.Size(75, 54)
        Me.btnMp.TabIndex = 1
        Me.btnMp.Text = "M.P."
        Me.btnMp.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(3, 194)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 54)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Rptos"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BtnExport
        '
        Me.BtnExport.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.FlatAppearance.BorderSize = 0
        Me.BtnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.Red
        Me.BtnExport.Location = New System.Drawing.Point(3, 374)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(75, 65)
        Me.BtnExport.TabIndex = 1
        Me.BtnExport.Text = "Expor"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'DataOts
        '
        Me.DataOts.AllowUserToAddRows = False
        Me.DataOts.AllowUserToOrderColumns = True
        Me.DataOts.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataOts.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataOts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataOts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOt, Me.Placa, Me.FechaOt, Me.KmEntrada, Me.TipoOT, Me.Taller, Me.Diagnostico, Me.Comentario, Me.Estadoot})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataOts.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataOts.Location = New System.Drawing.Point(84, 74)
        Me.DataOts.Name = "DataOts"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataOts.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataOts.RowHeadersVisible = False
        Me.DataOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataOts.Size = New System.Drawing.Size(1083, 365)
        Me.DataOts.TabIndex = 2
        '
        'NroOt
        '
        Me.NroOt.DataPropertyName = "nroot"
        Me.NroOt.HeaderText = "Nº OT"
        Me.NroOt.Name = "NroOt"
        Me.NroOt.Width = 60
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.Width = 80
        '
        'FechaOt
        '
        Me.FechaOt.DataPropertyName = "fechaing"
        Me.FechaOt.HeaderText = "Fecha OT"
        Me.FechaOt.Name = "FechaOt"
        '
        'KmEntrada
        '
        Me.KmEntrada.DataPropertyName = "km"
        Me.KmEntrada.HeaderText = "KmEntrada"
        Me.KmEntrada.Name = "KmEntrada"
        Me.KmEntrada.Width = 80
        '
        'TipoOT
        '
        Me.TipoOT.DataPropertyName = "tipoman"
        Me.TipoOT.HeaderText = "Tipo OT"
        Me.TipoOT.Name = "TipoOT"
        '
        'Taller
        '
        Me.Taller.DataPropertyName = "taller"
        Me.Taller.HeaderText = "Taller"
        Me.Taller.Name = "Taller"
        '
        'Diagnostico
        '
        Me.Diagnostico.DataPropertyName = "diagnostico"
        Me.Diagnostico.HeaderText = "Diagnostico"
        Me.Diagnostico.Name = "Diagnostico"
        Me.Diagnostico.Width = 225
        '
        'Comentario
        '
        Me.Comentario.DataPropertyName = "Comentario"
        Me.Comentario.HeaderText = "Comentario"
        Me.Comentario.Name = "Comentario"
        Me.Comentario.Width = 225
        '
        'Estadoot
        '
        Me.Estadoot.DataPropertyName = "estado"
        Me.Estadoot.HeaderText = "EstadoOT"
        Me.Estadoot.Name = "Estadoot"
        '
        'DgvActividad
        '
        Me.DgvActividad.AllowUserToAddRows = False
        Me.DgvActividad.AllowUserToDeleteRows = False
        Me.DgvActividad.AllowUserToOrderColumns = True
        Me.DgvActividad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OT, Me.FechaOTs, Me.FechaTerm, Me.TipoPlan, Me.SISTEMA, Me.Actividad, Me.Estado})
        Me.DgvActividad.Location = New System.Drawing.Point(84, 95)
        Me.DgvActividad.Name = "DgvActividad"
        Me.DgvActividad.ReadOnly = True
        Me.DgvActividad.RowHeadersVisible = False
        Me.DgvActividad.Size = New System.Drawing.Size(992, 344)
        Me.DgvActividad.TabIndex = 3
        '
        'OT
        '
        Me.OT.DataPropertyName = "OT"
        Me.OT.HeaderText = "Nº OT"
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 60
        '
        'FechaOTs
        '
        Me.FechaOTs.DataPropertyName = "FECHAOT"
        Me.FechaOTs.HeaderText = "Fecha OT"
        Me.FechaOTs.Name = "FechaOTs"
        Me.FechaOTs.ReadOnly = True
        '
        'FechaTerm
        '
        Me.FechaTerm.DataPropertyName = "FECHATERMINO"
        Me.FechaTerm.HeaderText = "Fecha Term"
        Me.FechaTerm.Name = "FechaTerm"
        Me.FechaTerm.ReadOnly = True
        '
        'TipoPlan
        '
        Me.TipoPlan.DataPropertyName = "TIPOPLAN"
        Me.TipoPlan.HeaderText = "TipoPlan"
        Me.TipoPlan.Name = "TipoPlan"
        Me.TipoPlan.ReadOnly = True
        Me.TipoPlan.Width = 60
        '
        'SISTEMA
        '
        Me.SISTEMA.DataPropertyName = "sistema"
        Me.SISTEMA.HeaderText = "Sistema"
        Me.SISTEMA.Name = "SISTEMA"
        Me.SISTEMA.ReadOnly = True
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "ACTIVIDAD"
        Me.Actividad.HeaderText = "Nomb Actividad"
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 400
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "ESTADO"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkFecha)
        Me.GroupBox2.Controls.Add(Me.ChkTaller)
        Me.GroupBox2.Controls.Add(Me.CboTaller)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtplaca)
        Me.GroupBox2.Controls.Add(Me.DtFFin)
        Me.GroupBox2.Controls.Add(Me.DtFInicio)
        Me.GroupBox2.Location = New System.Drawing.Point(568, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(431, 67)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opciones de Consulta"
        '
        'ChkFecha
        '
        Me.ChkFecha.AutoSize = True
        Me.ChkFecha.Location = New System.Drawing.Point(153, 7)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(75, 17)
        Me.ChkFecha.TabIndex = 7
        Me.ChkFecha.Text = "Por Fecha"
        Me.ChkFecha.UseVisualStyleBackColor = True
        '
        'ChkTaller
        '
        Me.ChkTaller.AutoSize = True
        Me.ChkTaller.Checked = True
        Me.ChkTaller.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTaller.Location = New System.Drawing.Point(272, 20)
        Me.ChkTaller.Name = "ChkTaller"
        Me.ChkTaller.Size = New System.Drawing.Size(91, 17)
        Me.ChkTaller.TabIndex = 6
        Me.ChkTaller.Text = "Todos (Taller)"
        Me.ChkTaller.UseVisualStyleBackColor = True
        Me.ChkTaller.Visible = False
        '
        'CboTaller
        '
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Location = New System.Drawing.Point(272, 41)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(131, 21)
        Me.CboTaller.TabIndex = 5
        Me.CboTaller.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(137, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Fin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(137, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Inicio"
        '
        'DtFFin
        '
        Me.DtFFin.Enabled = False
        Me.DtFFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFFin.Location = New System.Drawing.Point(173, 45)
        Me.DtFFin.Name = "DtFFin"
        Me.DtFFin.Size = New System.Drawing.Size(80, 20)
        Me.DtFFin.TabIndex = 1
        '
        'DtFInicio
        '
        Me.DtFInicio.Enabled = False
        Me.DtFInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFInicio.Location = New System.Drawing.Point(173, 24)
        Me.DtFInicio.Name = "DtFInicio"
        Me.DtFInicio.Size = New System.Drawing.Size(80, 20)
        Me.DtFInicio.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(3, 254)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 55)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Serv."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncerrar.Location = New System.Drawing.Point(1074, 13)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(87, 36)
        Me.btncerrar.TabIndex = 5
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnHistorico
        '
        Me.btnHistorico.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnHistorico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHistorico.FlatAppearance.BorderSize = 0
        Me.btnHistorico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHistorico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistorico.ForeColor = System.Drawing.Color.Red
        Me.btnHistorico.Location = New System.Drawing.Point(3, 313)
        Me.btnHistorico.Name = "btnHistorico"
        Me.btnHistorico.Size = New System.Drawing.Size(75, 55)
        Me.btnHistorico.TabIndex = 1
        Me.btnHistorico.Text = "Historico"
        Me.btnHistorico.UseVisualStyleBackColor = True
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.Location = New System.Drawing.Point(6, 41)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(1065, 381)
        Me.ListHistorico.TabIndex = 6
        '
        'grupoHistorico
        '
        Me.grupoHistorico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grupoHistorico.Controls.Add(Me.DgvDatos)
        Me.grupoHistorico.Controls.Add(Me.btnCerrarH)
        Me.grupoHistorico.Controls.Add(Me.btnexportarH)
        Me.grupoHistorico.Controls.Add(Me.ListHistorico)
        Me.grupoHistorico.Location = New System.Drawing.Point(84, 18)
        Me.grupoHistorico.Name = "grupoHistorico"
        Me.grupoHistorico.Size = New System.Drawing.Size(1077, 426)
        Me.grupoHistorico.TabIndex = 7
        Me.grupoHistorico.TabStop = False
        Me.grupoHistorico.Text = "HISTORICO DE UNIDAD"
        Me.grupoHistorico.Visible = False
        '
        'DgvDatos
        '
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Location = New System.Drawing.Point(277, 200)
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.Size = New System.Drawing.Size(240, 150)
        Me.DgvDatos.TabIndex = 8
        Me.DgvDatos.Visible = False
        '
        'btnCerrarH
        '
        Me.btnCerrarH.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrarH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarH.ForeColor = System.Drawing.Color.White
        Me.btnCerrarH.Location = New System.Drawing.Point(990, 5)
        Me.btnCerrarH.Name = "btnCerrarH"
        Me.btnCerrarH.Size = New System.Drawing.Size(75, 34)
        Me.btnCerrarH.TabIndex = 7
        Me.btnCerrarH.Text = "Cerrar"
        Me.btnCerrarH.UseVisualStyleBackColor = False
        '
        'btnexportarH
        '
        Me.btnexportarH.BackColor = System.Drawing.Color.Blue
        Me.btnexportarH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexportarH.ForeColor = System.Drawing.Color.Yellow
        Me.btnexportarH.Location = New System.Drawing.Point(909, 5)
        Me.btnexportarH.Name = "btnexportarH"
        Me.btnexportarH.Size = New System.Drawing.Size(75, 34)
        Me.btnexportarH.TabIndex = 7
        Me.btnexportarH.Text = "Exportar"
        Me.btnexportarH.UseVisualStyleBackColor = False
        '
        'frmHistoricoBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(1173, 451)
        Me.Controls.Add(Me.grupoHistorico)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DgvActividad)
        Me.Controls.Add(Me.DataOts)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.btnHistorico)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.btnMp)
        Me.Controls.Add(Me.btnOts)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmHistoricoBus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Formulario : Datos Historicos  de Unidad"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataOts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvActividad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grupoHistorico.ResumeLayout(False)
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtplaca As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOts As System.Windows.Forms.Button
    Friend WithEvents btnMp As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents DataOts As System.Windows.Forms.DataGridView
    Friend WithEvents DgvActividad As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTaller As System.Windows.Forms.CheckBox
    Friend WithEvents CboTaller As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DtFFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtFInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChkFecha As System.Windows.Forms.CheckBox
    Friend WithEvents NroOt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Placa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaOt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KmEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoOT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diagnostico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Comentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estadoot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnHistorico As System.Windows.Forms.Button
    Friend WithEvents ListHistorico As System.Windows.Forms.ListBox
    Friend WithEvents grupoHistorico As System.Windows.Forms.GroupBox
    Friend WithEvents btnCerrarH As System.Windows.Forms.Button
    Friend WithEvents btnexportarH As System.Windows.Forms.Button
    Friend WithEvents DgvDatos As System.Windows.Forms.DataGridView
    Friend WithEvents OT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaOTs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaTerm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoPlan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SISTEMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
