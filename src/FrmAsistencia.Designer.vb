Partial Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboLocal = New System.Windows.Forms.ComboBox()
        Me.DgvAsistencias = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.emp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.asistio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dlt = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.descanso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.falta = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.descmedico = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.permiso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.suspendido = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.vacacion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.adfinsem = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.adfinmes = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Estado1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Justifica1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cargo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtpAsistencia = New System.Windows.Forms.DateTimePicker()
        Me.LblNomDia = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DatePickerFin = New System.Windows.Forms.DateTimePicker()
        Me.DatePickerInicial = New System.Windows.Forms.DateTimePicker()
        Me.DtpPrimDiaMesSelec = New System.Windows.Forms.DateTimePicker()
        Me.DtpUltDiaMesSelec = New System.Windows.Forms.DateTimePicker()
        Me.PnlCliente = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DgvCliente = New System.Windows.Forms.DataGridView()
        Me.ccclicorp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clicorp_nombre = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PnlImportes = New System.Windows.Forms.Panel()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.DgvAdicional = New System.Windows.Forms.DataGridView()
        Me.ServAdd = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFecIng = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtpFecSal = New System.Windows.Forms.DateTimePicker()
        Me.DtpHrIng = New System.Windows.Forms.DateTimePicker()
        Me.DtpHrSal = New System.Windows.Forms.DateTimePicker()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.LblEstado = New System.Windows.Forms.Label()
        Me.CboJustifica = New System.Windows.Forms.ComboBox()
        Me.LblJustifica = New System.Windows.Forms.Label()
        Me.BtnVistaPrevia = New System.Windows.Forms.Button()
        Me.LblTitVista = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DgvVistaAsistencia = New System.Windows.Forms.DataGridView()
        Me.Ord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Doc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cargo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FecIng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlVistaAsistencia = New System.Windows.Forms.Panel()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.TxtDni = New System.Windows.Forms.TextBox()
        Me.LblNombres = New System.Windows.Forms.Label()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAdicional = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtCliente = New System.Windows.Forms.TextBox()
        Me.GrpResAsis = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lbld = New System.Windows.Forms.Label()
        Me.lblf = New System.Windows.Forms.Label()
        Me.TxtDLTD = New System.Windows.Forms.TextBox()
        Me.TxtS = New System.Windows.Forms.TextBox()
        Me.lbldltd = New System.Windows.Forms.Label()
        Me.lbldm = New System.Windows.Forms.Label()
        Me.lblct = New System.Windows.Forms.Label()
        Me.lbln = New System.Windows.Forms.Label()
        Me.TxtDLTN = New System.Windows.Forms.TextBox()
        Me.TxtCT = New System.Windows.Forms.TextBox()
        Me.TxtAD = New System.Windows.Forms.TextBox()
        Me.TxtN = New System.Windows.Forms.TextBox()
        Me.lblv = New System.Windows.Forms.Label()
        Me.TxtDLT = New System.Windows.Forms.TextBox()
        Me.lbls = New System.Windows.Forms.Label()
        Me.TxtV = New System.Windows.Forms.TextBox()
        Me.lbldltn = New System.Windows.Forms.Label()
        Me.TxtP = New System.Windows.Forms.TextBox()
        Me.lblp = New System.Windows.Forms.Label()
        Me.TxtF = New System.Windows.Forms.TextBox()
        Me.lbldlt = New System.Windows.Forms.Label()
        Me.TxtDM = New System.Windows.Forms.TextBox()
        Me.lblad = New System.Windows.Forms.Label()
        Me.TxtD = New System.Windows.Forms.TextBox()
        Me.Lbla = New System.Windows.Forms.Label()
        Me.TxtA = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.D7 = New System.Windows.Forms.Label()
        Me.D6 = New System.Windows.Forms.Label()
        Me.D5 = New System.Windows.Forms.Label()
        Me.D4 = New System.Windows.Forms.Label()
        Me.D3 = New System.Windows.Forms.Label()
        Me.D2 = New System.Windows.Forms.Label()
        Me.D1 = New System.Windows.Forms.Label()
        Me.T7 = New System.Windows.Forms.TextBox()
        Me.T6 = New System.Windows.Forms.TextBox()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.CboCargo = New System.Windows.Forms.ComboBox()
        Me.CboConLaboral = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnGuardarAsistencia = New System.Windows.Forms.Button()
        Me.TxtCliente2 = New System.Windows.Forms.TextBox()
        Me.TxtAdicional2 = New System.Windows.Forms.TextBox()
        Me.BtnVerTodos = New System.Windows.Forms.Button()
        CType(Me.DgvAsistencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.PnlCliente.SuspendLayout()
        CType(Me.DgvCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlImportes.SuspendLayout()
        CType(Me.DgvAdicional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvVistaAsistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlVistaAsistencia.SuspendLayout()
        Me.GrpResAsis.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sede:"
        '
        'CboLocal
        '
        Me.CboLocal.FormattingEnabled = True
        Me.CboLocal.Location = New System.Drawing.Point(8, 18)
        Me.CboLocal.Margin = New System.Windows.Forms.Padding(4)
        Me.CboLocal.Name = "CboLocal"
        Me.CboLocal.Size = New System.Drawing.Size(180, 25)
        Me.CboLocal.TabIndex = 1
        '
        'DgvAsistencias
        '
        Me.DgvAsistencias.AllowUserToAddRows = False
        Me.DgvAsistencias.AllowUserToDeleteRows = False
        Me.DgvAsistencias.AllowUserToOrderColumns = True
        Me.DgvAsistencias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAsistencias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.emp_id, Me.dni, Me.nombres, Me.asistio, Me.dlt, Me.descanso, Me.falta, Me.descmedico, Me.permiso, Me.suspendido, Me.vacacion, Me.adfinsem, Me.adfinmes, Me.Estado1, Me.Justifica1, Me.Sede, Me.Observa, Me.Cargo1})
        Me.DgvAsistencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAsistencias.Location = New System.Drawing.Point(3, 18)
        Me.DgvAsistencias.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvAsistencias.Name = "DgvAsistencias"
        Me.DgvAsistencias.RowHeadersVisible = False
        Me.DgvAsistencias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAsistencias.Size = New System.Drawing.Size(942, 470)
        Me.DgvAsistencias.TabIndex = 3
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.Frozen = True
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.Width = 2
        '
        'emp_id
        '
        Me.emp_id.DataPropertyName = "emp_id"
        Me.emp_id.Frozen = True
        Me.emp_id.HeaderText = "emp_id"
        Me.emp_id.MinimumWidth = 2
        Me.emp_id.Name = "emp_id"
        Me.emp_id.Width = 2
        '
        'dni
        '
        Me.dni.DataPropertyName = "Documento"
        Me.dni.Frozen = True
        Me.dni.HeaderText = "DNI"
        Me.dni.Name = "dni"
        Me.dni.Width = 65
        '
        'nombres
        '
        Me.nombres.DataPropertyName = "Nombres"
        Me.nombres.Frozen = True
        Me.nombres.HeaderText = "Apellidos y Nombres"
        Me.nombres.Name = "nombres"
        Me.nombres.Width = 250
        '
        'asistio
        '
        Me.asistio.Frozen = True
        Me.asistio.HeaderText = "A"
        Me.asistio.Name = "asistio"
        Me.asistio.ToolTipText = "Asistio"
        Me.asistio.Width = 40
        '
        'dlt
        '
        Me.dlt.Frozen = True
        Me.dlt.HeaderText = "DLT"
        Me.dlt.Name = "dlt"
        Me.dlt.ToolTipText = "Descanso Laboral Trabajado"
        Me.dlt.Width = 40
        '
        'descanso
        '
        Me.descanso.Frozen = True
        Me.descanso.HeaderText = "D"
        Me.descanso.Name = "descanso"
        Me.descanso.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.descanso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.descanso.Width = 40
        '
        'falta
        '
        Me.falta.Frozen = True
        Me.falta.HeaderText = "F"
        Me.falta.Name = "falta"
        Me.falta.ToolTipText = "Falto"
        Me.falta.Width = 40
        '
        'descmedico
        '
        Me.descmedico.Frozen = True
        Me.descmedico.HeaderText = "DM"
        Me.descmedico.Name = "descmedico"
        Me.descmedico.ToolTipText = "Descanso Medico"
        Me.descmedico.Width = 40
        '
        'permiso
        '
        Me.permiso.Frozen = True
        Me.permiso.HeaderText = "P"
        Me.permiso.Name = "permiso"
        Me.permiso.ToolTipText = "Permiso"
        Me.permiso.Width = 40
        '
        'suspendido
        '
        Me.suspendido.Frozen = True
        Me.suspendido.HeaderText = "S"
        Me.suspendido.Name = "suspendido"
        Me.suspendido.ToolTipText = "Suspendido"
        Me.suspendido.Width = 40
        '
        'vacacion
        '
        Me.vacacion.Frozen = True
        Me.vacacion.HeaderText = "V"
        Me.vacacion.Name = "vacacion"
        Me.vacacion.Width = 40
        '
        'adfinsem
        '
        Me.adfinsem.Frozen = True
        Me.adfinsem.HeaderText = "BSD"
        Me.adfinsem.Name = "adfinsem"
        Me.adfinsem.Width = 40
        '
        'adfinmes
        '
        Me.adfinmes.Frozen = True
        Me.adfinmes.HeaderText = "BC"
        Me.adfinmes.Name = "adfinmes"
        Me.adfinmes.Width = 40
        '
        'Estado1
        '
        Me.Estado1.DataPropertyName = "Estado"
        Me.Estado1.Frozen = True
        Me.Estado1.HeaderText = "Estado"
        Me.Estado1.MinimumWidth = 2
        Me.Estado1.Name = "Estado1"
        Me.Estado1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Estado1.Width = 2
        '
        'Justifica1
        '
        Me.Justifica1.DataPropertyName = "Justifica"
        Me.Justifica1.Frozen = True
        Me.Justifica1.HeaderText = "Justifica"
        Me.Justifica1.Name = "Justifica1"
        Me.Justifica1.Width = 200
        '
        'Sede
        '
        Me.Sede.DataPropertyName = "Sede"
        Me.Sede.Frozen = True
        Me.Sede.HeaderText = "Sede"
        Me.Sede.MinimumWidth = 2
        Me.Sede.Name = "Sede"
        Me.Sede.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Sede.Width = 2
        '
        'Observa
        '
        Me.Observa.DataPropertyName = "Observa"
        Me.Observa.Frozen = True
        Me.Observa.HeaderText = "Observa"
        Me.Observa.MinimumWidth = 2
        Me.Observa.Name = "Observa"
        Me.Observa.Width = 2
        '
        'Cargo1
        '
        Me.Cargo1.DataPropertyName = "Cargo"
        Me.Cargo1.HeaderText = "Cargo"
        Me.Cargo1.MinimumWidth = 2
        Me.Cargo1.Name = "Cargo1"
        Me.Cargo1.Width = 2
        '
        'DtpAsistencia
        '
        Me.DtpAsistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpAsistencia.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpAsistencia.Location = New System.Drawing.Point(194, 19)
        Me.DtpAsistencia.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpAsistencia.Name = "DtpAsistencia"
        Me.DtpAsistencia.Size = New System.Drawing.Size(101, 24)
        Me.DtpAsistencia.TabIndex = 5
        '
        'LblNomDia
        '
        Me.LblNomDia.AutoSize = True
        Me.LblNomDia.Location = New System.Drawing.Point(303, 21)
        Me.LblNomDia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNomDia.Name = "LblNomDia"
        Me.LblNomDia.Size = New System.Drawing.Size(94, 17)
        Me.LblNomDia.TabIndex = 6
        Me.LblNomDia.Text = "NOMBRE DIA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(194, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Fecha Laboral"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DgvAsistencias)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 72)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(948, 492)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'DatePickerFin
        '
        Me.DatePickerFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePickerFin.Location = New System.Drawing.Point(447, 582)
        Me.DatePickerFin.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePickerFin.Name = "DatePickerFin"
        Me.DatePickerFin.Size = New System.Drawing.Size(92, 23)
        Me.DatePickerFin.TabIndex = 37
        '
        'DatePickerInicial
        '
        Me.DatePickerInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePickerInicial.Location = New System.Drawing.Point(354, 582)
        Me.DatePickerInicial.Margin = New System.Windows.Forms.Padding(4)
        Me.DatePickerInicial.Name = "DatePickerInicial"
        Me.DatePickerInicial.Size = New System.Drawing.Size(91, 23)
        Me.DatePickerInicial.TabIndex = 36
        '
        'DtpPrimDiaMesSelec
        '
        Me.DtpPrimDiaMesSelec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpPrimDiaMesSelec.Location = New System.Drawing.Point(541, 582)
        Me.DtpPrimDiaMesSelec.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpPrimDiaMesSelec.Name = "DtpPrimDiaMesSelec"
        Me.DtpPrimDiaMesSelec.Size = New System.Drawing.Size(92, 23)
        Me.DtpPrimDiaMesSelec.TabIndex = 48
        '
        'DtpUltDiaMesSelec
        '
        Me.DtpUltDiaMesSelec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpUltDiaMesSelec.Location = New System.Drawing.Point(635, 582)
        Me.DtpUltDiaMesSelec.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpUltDiaMesSelec.Name = "DtpUltDiaMesSelec"
        Me.DtpUltDiaMesSelec.Size = New System.Drawing.Size(92, 23)
        Me.DtpUltDiaMesSelec.TabIndex = 47
        '
        'PnlCliente
        '
        Me.PnlCliente.Controls.Add(Me.Button1)
        Me.PnlCliente.Controls.Add(Me.DgvCliente)
        Me.PnlCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCliente.Location = New System.Drawing.Point(130, 580)
        Me.PnlCliente.Name = "PnlCliente"
        Me.PnlCliente.Size = New System.Drawing.Size(211, 175)
        Me.PnlCliente.TabIndex = 37
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(183, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DgvCliente
        '
        Me.DgvCliente.AllowUserToAddRows = False
        Me.DgvCliente.AllowUserToDeleteRows = False
        Me.DgvCliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ccclicorp_id, Me.clicorp_nombre})
        Me.DgvCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCliente.Location = New System.Drawing.Point(0, 0)
        Me.DgvCliente.Name = "DgvCliente"
        Me.DgvCliente.ReadOnly = True
        Me.DgvCliente.RowHeadersVisible = False
        Me.DgvCliente.Size = New System.Drawing.Size(211, 175)
        Me.DgvCliente.TabIndex = 36
        '
        'ccclicorp_id
        '
        Me.ccclicorp_id.DataPropertyName = "ccclicorp_id"
        Me.ccclicorp_id.HeaderText = "id"
        Me.ccclicorp_id.MinimumWidth = 2
        Me.ccclicorp_id.Name = "ccclicorp_id"
        Me.ccclicorp_id.ReadOnly = True
        Me.ccclicorp_id.Width = 2
        '
        'clicorp_nombre
        '
        Me.clicorp_nombre.DataPropertyName = "clicorp_nombre"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.clicorp_nombre.DefaultCellStyle = DataGridViewCellStyle2
        Me.clicorp_nombre.HeaderText = "Cliente"
        Me.clicorp_nombre.Name = "clicorp_nombre"
        Me.clicorp_nombre.ReadOnly = True
        Me.clicorp_nombre.Width = 200
        '
        'PnlImportes
        '
        Me.PnlImportes.Controls.Add(Me.BtnCerrar)
        Me.PnlImportes.Controls.Add(Me.DgvAdicional)
        Me.PnlImportes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlImportes.Location = New System.Drawing.Point(10, 580)
        Me.PnlImportes.Name = "PnlImportes"
        Me.PnlImportes.Size = New System.Drawing.Size(114, 175)
        Me.PnlImportes.TabIndex = 4
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.Red
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnCerrar.Location = New System.Drawing.Point(88, 1)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.BtnCerrar.TabIndex = 35
        Me.BtnCerrar.Text = "X"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'DgvAdicional
        '
        Me.DgvAdicional.AllowUserToAddRows = False
        Me.DgvAdicional.AllowUserToDeleteRows = False
        Me.DgvAdicional.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAdicional.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServAdd})
        Me.DgvAdicional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAdicional.Location = New System.Drawing.Point(0, 0)
        Me.DgvAdicional.Name = "DgvAdicional"
        Me.DgvAdicional.ReadOnly = True
        Me.DgvAdicional.RowHeadersVisible = False
        Me.DgvAdicional.Size = New System.Drawing.Size(114, 175)
        Me.DgvAdicional.TabIndex = 36
        '
        'ServAdd
        '
        Me.ServAdd.DataPropertyName = "Monto"
        Me.ServAdd.HeaderText = "Adicional"
        Me.ServAdd.Name = "ServAdd"
        Me.ServAdd.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(963, 132)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Hora Ingreso"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1088, 132)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Hora Salida"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(963, 82)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 17)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Fecha Ingreso"
        '
        'DtpFecIng
        '
        Me.DtpFecIng.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecIng.Location = New System.Drawing.Point(963, 105)
        Me.DtpFecIng.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecIng.Name = "DtpFecIng"
        Me.DtpFecIng.Size = New System.Drawing.Size(109, 23)
        Me.DtpFecIng.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1088, 82)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Fecha Salida"
        '
        'DtpFecSal
        '
        Me.DtpFecSal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecSal.Location = New System.Drawing.Point(1088, 105)
        Me.DtpFecSal.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecSal.Name = "DtpFecSal"
        Me.DtpFecSal.Size = New System.Drawing.Size(109, 23)
        Me.DtpFecSal.TabIndex = 15
        '
        'DtpHrIng
        '
        Me.DtpHrIng.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DtpHrIng.Location = New System.Drawing.Point(963, 151)
        Me.DtpHrIng.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpHrIng.Name = "DtpHrIng"
        Me.DtpHrIng.Size = New System.Drawing.Size(111, 23)
        Me.DtpHrIng.TabIndex = 18
        '
        'DtpHrSal
        '
        Me.DtpHrSal.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DtpHrSal.Location = New System.Drawing.Point(1088, 151)
        Me.DtpHrSal.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpHrSal.Name = "DtpHrSal"
        Me.DtpHrSal.Size = New System.Drawing.Size(115, 23)
        Me.DtpHrSal.TabIndex = 19
        '
        'CboEstado
        '
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Location = New System.Drawing.Point(963, 246)
        Me.CboEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(240, 25)
        Me.CboEstado.TabIndex = 22
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.Location = New System.Drawing.Point(963, 229)
        Me.LblEstado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(120, 17)
        Me.LblEstado.TabIndex = 21
        Me.LblEstado.Text = "Estado Asistencia"
        '
        'CboJustifica
        '
        Me.CboJustifica.FormattingEnabled = True
        Me.CboJustifica.Location = New System.Drawing.Point(963, 288)
        Me.CboJustifica.Margin = New System.Windows.Forms.Padding(4)
        Me.CboJustifica.Name = "CboJustifica"
        Me.CboJustifica.Size = New System.Drawing.Size(240, 25)
        Me.CboJustifica.TabIndex = 25
        '
        'LblJustifica
        '
        Me.LblJustifica.AutoSize = True
        Me.LblJustifica.Location = New System.Drawing.Point(963, 271)
        Me.LblJustifica.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblJustifica.Name = "LblJustifica"
        Me.LblJustifica.Size = New System.Drawing.Size(85, 17)
        Me.LblJustifica.TabIndex = 24
        Me.LblJustifica.Text = "Justificación"
        '
        'BtnVistaPrevia
        '
        Me.BtnVistaPrevia.Location = New System.Drawing.Point(963, 8)
        Me.BtnVistaPrevia.Name = "BtnVistaPrevia"
        Me.BtnVistaPrevia.Size = New System.Drawing.Size(237, 26)
        Me.BtnVistaPrevia.TabIndex = 27
        Me.BtnVistaPrevia.Text = "Vista Previa Asistencia Mensual"
        Me.BtnVistaPrevia.UseVisualStyleBackColor = True
        '
        'LblTitVista
        '
        Me.LblTitVista.AutoSize = True
        Me.LblTitVista.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitVista.Location = New System.Drawing.Point(426, 10)
        Me.LblTitVista.Name = "LblTitVista"
        Me.LblTitVista.Size = New System.Drawing.Size(202, 24)
        Me.LblTitVista.TabIndex = 1
        Me.LblTitVista.Text = "ASISTENCIA MES DE "
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1143, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "X"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DgvVistaAsistencia
        '
        Me.DgvVistaAsistencia.AllowUserToAddRows = False
        Me.DgvVistaAsistencia.AllowUserToDeleteRows = False
        Me.DgvVistaAsistencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvVistaAsistencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ord, Me.Doc, Me.Nombre, Me.Cargo, Me.FecIng, Me.D01, Me.D02, Me.D03, Me.D04, Me.D05, Me.D06, Me.D07, Me.D08, Me.D09, Me.D10, Me.D11, Me.D12, Me.D13, Me.D14, Me.D15, Me.D16, Me.D17, Me.D18, Me.D19, Me.D20, Me.D21, Me.D22, Me.D23, Me.D24, Me.D25, Me.D26, Me.D27, Me.D28, Me.D29, Me.D30, Me.D31})
        Me.DgvVistaAsistencia.Location = New System.Drawing.Point(8, 40)
        Me.DgvVistaAsistencia.Name = "DgvVistaAsistencia"
        Me.DgvVistaAsistencia.ReadOnly = True
        Me.DgvVistaAsistencia.RowHeadersVisible = False
        Me.DgvVistaAsistencia.Size = New System.Drawing.Size(1168, 476)
        Me.DgvVistaAsistencia.TabIndex = 3
        '
        'Ord
        '
        Me.Ord.DataPropertyName = "Ord"
        Me.Ord.HeaderText = "Ord"
        Me.Ord.Name = "Ord"
        Me.Ord.ReadOnly = True
        Me.Ord.Width = 35
        '
        'Doc
        '
        Me.Doc.DataPropertyName = "Dni"
        Me.Doc.HeaderText = "Nro Doc"
        Me.Doc.Name = "Doc"
        Me.Doc.ReadOnly = True
        Me.Doc.Width = 80
        '
        'Nombre
        '
        Me.Nombre.DataPropertyName = "Nombres"
        Me.Nombre.HeaderText = "Nombres"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.Width = 250
        '
        'Cargo
        '
        Me.Cargo.DataPropertyName = "Cargo"
        Me.Cargo.HeaderText = "Cargo"
        Me.Cargo.Name = "Cargo"
        Me.Cargo.ReadOnly = True
        '
        'FecIng
        '
        Me.FecIng.DataPropertyName = "FecIng"
        Me.FecIng.HeaderText = "Fec. Ingreso"
        Me.FecIng.Name = "FecIng"
        Me.FecIng.ReadOnly = True
        '
        'D01
        '
        Me.D01.DataPropertyName = "D01"
        Me.D01.HeaderText = "1"
        Me.D01.Name = "D01"
        Me.D01.ReadOnly = True
        Me.D01.Width = 40
        '
        'D02
        '
        Me.D02.DataPropertyName = "D02"
        Me.D02.HeaderText = "2"
        Me.D02.Name = "D02"
        Me.D02.ReadOnly = True
        Me.D02.Width = 40
        '
        'D03
        '
        Me.D03.DataPropertyName = "D03"
        Me.D03.HeaderText = "3"
        Me.D03.Name = "D03"
        Me.D03.ReadOnly = True
        Me.D03.Width = 40
        '
        'D04
        '
        Me.D04.DataPropertyName = "D04"
        Me.D04.HeaderText = "4"
        Me.D04.Name = "D04"
        Me.D04.ReadOnly = True
        Me.D04.Width = 40
        '
        'D05
        '
        Me.D05.DataPropertyName = "D05"
        Me.D05.HeaderText = "5"
        Me.D05.Name = "D05"
        Me.D05.ReadOnly = True
        Me.D05.Width = 40
        '
        'D06
        '
        Me.D06.DataPropertyName = "D06"
        Me.D06.HeaderText = "6"
        Me.D06.Name = "D06"
        Me.D06.ReadOnly = True
        Me.D06.Width = 40
        '
        'D07
        '
        Me.D07.DataPropertyName = "D07"
        Me.D07.HeaderText = "7"
        Me.D07.Name = "D07"
        Me.D07.ReadOnly = True
        Me.D07.Width = 40
        '
        'D08
        '
        Me.D08.DataPropertyName = "D08"
        Me.D08.HeaderText = "8"
        Me.D08.Name = "D08"
        Me.D08.ReadOnly = True
        Me.D08.Width = 40
        '
        'D09
        '
        Me.D09.DataPropertyName = "D09"
        Me.D09.HeaderText = "9"
        Me.D09.Name = "D09"
        Me.D09.ReadOnly = True
        Me.D09.Width = 40
        '
        'D10
        '
        Me.D10.DataPropertyName = "D10"
        Me.D10.HeaderText = "10"
        Me.D10.Name = "D10"
        Me.D10.ReadOnly = True
        Me.D10.Width = 40
        '
        'D11
        '
        Me.D11.DataPropertyName = "D11"
        Me.D11.HeaderText = "11"
        Me.D11.Name = "D11"
        Me.D11.ReadOnly = True
        Me.D11.Width = 40
        '
        'D12
        '
        Me.D12.DataPropertyName = "D12"
        Me.D12.HeaderText = "12"
        Me.D12.Name = "D12"
        Me.D12.ReadOnly = True
        Me.D12.Width = 40
        '
        'D13
        '
        Me.D13.DataPropertyName = "D13"
        Me.D13.HeaderText = "13"
        Me.D13.Name = "D13"
        Me.D13.ReadOnly = True
        Me.D13.Width = 40
        '
        'D14
        '
        Me.D14.DataPropertyName = "D14"
        Me.D14.HeaderText = "14"
        Me.D14.Name = "D14"
        Me.D14.ReadOnly = True
        Me.D14.Width = 40
        '
        'D15
        '
        Me.D15.DataPropertyName = "D15"
        Me.D15.HeaderText = "15"
        Me.D15.Name = "D15"
        Me.D15.ReadOnly = True
        Me.D15.Width = 40
        '
        'D16
        '
        Me.D16.DataPropertyName = "D16"
        Me.D16.HeaderText = "16"
        Me.D16.Name = "D16"
        Me.D16.ReadOnly = True
        Me.D16.Width = 40
        '
        'D17
        '
        Me.D17.DataPropertyName = "D17"
        Me.D17.HeaderText = "17"
        Me.D17.Name = "D17"
        Me.D17.ReadOnly = True
        Me.D17.Width = 40
        '
        'D18
        '
        Me.D18.DataPropertyName = "D18"
        Me.D18.HeaderText = "18"
        Me.D18.Name = "D18"
        Me.D18.ReadOnly = True
        Me.D18.Width = 40
        '
        'D19
        '
        Me.D19.DataPropertyName = "D19"
        Me.D19.HeaderText = "19"
        Me.D19.Name = "D19"
        Me.D19.ReadOnly = True
        Me.D19.Width = 40
        '
        'D20
        '
        Me.D20.DataPropertyName = "D20"
        Me.D20.HeaderText = "20"
        Me.D20.Name = "D20"
        Me.D20.ReadOnly = True
        Me.D20.Width = 40
        '
        'D21
        '
        Me.D21.DataPropertyName = "D21"
        Me.D21.HeaderText = "21"
        Me.D21.Name = "D21"
        Me.D21.ReadOnly = True
        Me.D21.Width = 40
        '
        'D22
        '
        Me.D22.DataPropertyName = "D22"
        Me.D22.HeaderText = "22"
        Me.D22.Name = "D22"
        Me.D22.ReadOnly = True
        Me.D22.Width = 40
        '
        'D23
        '
        Me.D23.DataPropertyName = "D23"
        Me.D23.HeaderText = "23"
        Me.D23.Name = "D23"
        Me.D23.ReadOnly = True
        Me.D23.Width = 40
        '
        'D24
        '
        Me.D24.DataPropertyName = "D24"
        Me.D24.HeaderText = "24"
        Me.D24.Name = "D24"
        Me.D24.ReadOnly = True
        Me.D24.Width = 40
        '
        'D25
        '
        Me.D25.DataPropertyName = "D25"
        Me.D25.HeaderText = "25"
        Me.D25.Name = "D25"
        Me.D25.ReadOnly = True
        Me.D25.Width = 40
        '
        'D26
        '
        Me.D26.DataPropertyName = "D26"
        Me.D26.HeaderText = "26"
        Me.D26.Name = "D26"
        Me.D26.ReadOnly = True
        Me.D26.Width = 40
        '
        'D27
        '
        Me.D27.DataPropertyName = "D27"
        Me.D27.HeaderText = "27"
        Me.D27.Name = "D27"
        Me.D27.ReadOnly = True
        Me.D27.Width = 40
        '
        'D28
        '
        Me.D28.DataPropertyName = "D28"
        Me.D28.HeaderText = "28"
        Me.D28.Name = "D28"
        Me.D28.ReadOnly = True
        Me.D28.Width = 40
        '
        'D29
        '
        Me.D29.DataPropertyName = "D29"
        Me.D29.HeaderText = "29"
        Me.D29.Name = "D29"
        Me.D29.ReadOnly = True
        Me.D29.Width = 40
        '
        'D30
        '
        Me.D30.DataPropertyName = "D30"
        Me.D30.HeaderText = "30"
        Me.D30.Name = "D30"
        Me.D30.ReadOnly = True
        Me.D30.Width = 40
        '
        'D31
        '
        Me.D31.DataPropertyName = "D31"
        Me.D31.HeaderText = "31"
        Me.D31.Name = "D31"
        Me.D31.ReadOnly = True
        Me.D31.Width = 40
        '
        'PnlVistaAsistencia
        '
        Me.PnlVistaAsistencia.Controls.Add(Me.BtnExporta)
        Me.PnlVistaAsistencia.Controls.Add(Me.DgvVistaAsistencia)
        Me.PnlVistaAsistencia.Controls.Add(Me.Button2)
        Me.PnlVistaAsistencia.Controls.Add(Me.LblTitVista)
        Me.PnlVistaAsistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlVistaAsistencia.Location = New System.Drawing.Point(2, 610)
        Me.PnlVistaAsistencia.Name = "PnlVistaAsistencia"
        Me.PnlVistaAsistencia.Size = New System.Drawing.Size(1181, 520)
        Me.PnlVistaAsistencia.TabIndex = 28
        Me.PnlVistaAsistencia.Visible = False
        '
        'BtnExporta
        '
        Me.BtnExporta.Location = New System.Drawing.Point(1001, 8)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(136, 26)
        Me.BtnExporta.TabIndex = 34
        Me.BtnExporta.Text = "Exportar Excel"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(9, 47)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(88, 26)
        Me.BtnBuscar.TabIndex = 29
        Me.BtnBuscar.Text = "Buscar DNI"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'TxtDni
        '
        Me.TxtDni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDni.Location = New System.Drawing.Point(97, 50)
        Me.TxtDni.Name = "TxtDni"
        Me.TxtDni.Size = New System.Drawing.Size(74, 21)
        Me.TxtDni.TabIndex = 30
        '
        'LblNombres
        '
        Me.LblNombres.AutoSize = True
        Me.LblNombres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombres.Location = New System.Drawing.Point(177, 53)
        Me.LblNombres.Name = "LblNombres"
        Me.LblNombres.Size = New System.Drawing.Size(119, 15)
        Me.LblNombres.TabIndex = 31
        Me.LblNombres.Text = "Apellidos y Nombres"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnAgregar.Enabled = False
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Location = New System.Drawing.Point(554, 48)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(196, 24)
        Me.BtnAgregar.TabIndex = 33
        Me.BtnAgregar.Text = "Agregar a la Lista Activa"
        Me.BtnAgregar.UseVisualStyleBackColor = False
        '
        'BtnElimina
        '
        Me.BtnElimina.BackColor = System.Drawing.Color.LightCoral
        Me.BtnElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimina.Location = New System.Drawing.Point(756, 47)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(196, 26)
        Me.BtnElimina.TabIndex = 34
        Me.BtnElimina.Text = "Retirar de la Lista Activa"
        Me.BtnElimina.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(527, 276)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 17)
        Me.Label7.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(963, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 17)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Adicional"
        '
        'TxtAdicional
        '
        Me.TxtAdicional.Enabled = False
        Me.TxtAdicional.Location = New System.Drawing.Point(1034, 179)
        Me.TxtAdicional.Name = "TxtAdicional"
        Me.TxtAdicional.Size = New System.Drawing.Size(49, 23)
        Me.TxtAdicional.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(959, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 17)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Otros Adic"
        '
        'TxtCliente
        '
        Me.TxtCliente.Enabled = False
        Me.TxtCliente.Location = New System.Drawing.Point(1088, 179)
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(109, 23)
        Me.TxtCliente.TabIndex = 38
        '
        'GrpResAsis
        '
        Me.GrpResAsis.Controls.Add(Me.Button3)
        Me.GrpResAsis.Controls.Add(Me.lbld)
        Me.GrpResAsis.Controls.Add(Me.lblf)
        Me.GrpResAsis.Controls.Add(Me.TxtDLTD)
        Me.GrpResAsis.Controls.Add(Me.TxtS)
        Me.GrpResAsis.Controls.Add(Me.lbldltd)
        Me.GrpResAsis.Controls.Add(Me.lbldm)
        Me.GrpResAsis.Controls.Add(Me.lblct)
        Me.GrpResAsis.Controls.Add(Me.lbln)
        Me.GrpResAsis.Controls.Add(Me.TxtDLTN)
        Me.GrpResAsis.Controls.Add(Me.TxtCT)
        Me.GrpResAsis.Controls.Add(Me.TxtAD)
        Me.GrpResAsis.Controls.Add(Me.TxtN)
        Me.GrpResAsis.Controls.Add(Me.lblv)
        Me.GrpResAsis.Controls.Add(Me.TxtDLT)
        Me.GrpResAsis.Controls.Add(Me.lbls)
        Me.GrpResAsis.Controls.Add(Me.TxtV)
        Me.GrpResAsis.Controls.Add(Me.lbldltn)
        Me.GrpResAsis.Controls.Add(Me.TxtP)
        Me.GrpResAsis.Controls.Add(Me.lblp)
        Me.GrpResAsis.Controls.Add(Me.TxtF)
        Me.GrpResAsis.Controls.Add(Me.lbldlt)
        Me.GrpResAsis.Controls.Add(Me.TxtDM)
        Me.GrpResAsis.Controls.Add(Me.lblad)
        Me.GrpResAsis.Controls.Add(Me.TxtD)
        Me.GrpResAsis.Controls.Add(Me.Lbla)
        Me.GrpResAsis.Controls.Add(Me.TxtA)
        Me.GrpResAsis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpResAsis.Location = New System.Drawing.Point(995, 317)
        Me.GrpResAsis.Name = "GrpResAsis"
        Me.GrpResAsis.Size = New System.Drawing.Size(180, 184)
        Me.GrpResAsis.TabIndex = 40
        Me.GrpResAsis.TabStop = False
        Me.GrpResAsis.Text = "Resumen Asistencia"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(99, 131)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 41)
        Me.Button3.TabIndex = 41
        Me.Button3.Text = "Ver Estadisticas"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lbld
        '
        Me.lbld.AutoSize = True
        Me.lbld.Location = New System.Drawing.Point(50, 39)
        Me.lbld.Name = "lbld"
        Me.lbld.Size = New System.Drawing.Size(21, 13)
        Me.lbld.TabIndex = 72
        Me.lbld.Text = "DL"
        Me.lbld.Visible = False
        '
        'lblf
        '
        Me.lblf.AutoSize = True
        Me.lblf.Location = New System.Drawing.Point(41, 119)
        Me.lblf.Name = "lblf"
        Me.lblf.Size = New System.Drawing.Size(30, 13)
        Me.lblf.TabIndex = 71
        Me.lblf.Text = "Falto"
        Me.lblf.Visible = False
        '
        'TxtDLTD
        '
        Me.TxtDLTD.Enabled = False
        Me.TxtDLTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDLTD.Location = New System.Drawing.Point(101, 96)
        Me.TxtDLTD.Name = "TxtDLTD"
        Me.TxtDLTD.Size = New System.Drawing.Size(25, 20)
        Me.TxtDLTD.TabIndex = 70
        Me.TxtDLTD.Visible = False
        '
        'TxtS
        '
        Me.TxtS.Enabled = False
        Me.TxtS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtS.Location = New System.Drawing.Point(71, 96)
        Me.TxtS.Name = "TxtS"
        Me.TxtS.Size = New System.Drawing.Size(25, 20)
        Me.TxtS.TabIndex = 69
        Me.TxtS.Visible = False
        '
        'lbldltd
        '
        Me.lbldltd.AutoSize = True
        Me.lbldltd.Location = New System.Drawing.Point(126, 79)
        Me.lbldltd.Name = "lbldltd"
        Me.lbldltd.Size = New System.Drawing.Size(36, 13)
        Me.lbldltd.TabIndex = 68
        Me.lbldltd.Text = "DLTN"
        Me.lbldltd.Visible = False
        '
        'lbldm
        '
        Me.lbldm.AutoSize = True
        Me.lbldm.Location = New System.Drawing.Point(47, 59)
        Me.lbldm.Name = "lbldm"
        Me.lbldm.Size = New System.Drawing.Size(24, 13)
        Me.lbldm.TabIndex = 67
        Me.lbldm.Text = "DM"
        Me.lbldm.Visible = False
        '
        'lblct
        '
        Me.lblct.AutoSize = True
        Me.lblct.Location = New System.Drawing.Point(126, 59)
        Me.lblct.Name = "lblct"
        Me.lblct.Size = New System.Drawing.Size(21, 13)
        Me.lblct.TabIndex = 66
        Me.lblct.Text = "CT"
        Me.lblct.Visible = False
        '
        'lbln
        '
        Me.lbln.AutoSize = True
        Me.lbln.Location = New System.Drawing.Point(126, 19)
        Me.lbln.Name = "lbln"
        Me.lbln.Size = New System.Drawing.Size(51, 13)
        Me.lbln.TabIndex = 65
        Me.lbln.Text = "Nocturno"
        Me.lbln.Visible = False
        '
        'TxtDLTN
        '
        Me.TxtDLTN.Enabled = False
        Me.TxtDLTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDLTN.Location = New System.Drawing.Point(101, 76)
        Me.TxtDLTN.Name = "TxtDLTN"
        Me.TxtDLTN.Size = New System.Drawing.Size(25, 20)
        Me.TxtDLTN.TabIndex = 60
        Me.TxtDLTN.Visible = False
        '
        'TxtCT
        '
        Me.TxtCT.Enabled = False
        Me.TxtCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCT.Location = New System.Drawing.Point(101, 56)
        Me.TxtCT.Name = "TxtCT"
        Me.TxtCT.Size = New System.Drawing.Size(25, 20)
        Me.TxtCT.TabIndex = 59
        Me.TxtCT.Visible = False
        '
        'TxtAD
        '
        Me.TxtAD.Enabled = False
        Me.TxtAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAD.Location = New System.Drawing.Point(101, 36)
        Me.TxtAD.Name = "TxtAD"
        Me.TxtAD.Size = New System.Drawing.Size(25, 20)
        Me.TxtAD.TabIndex = 58
        Me.TxtAD.Visible = False
        '
        'TxtN
        '
        Me.TxtN.Enabled = False
        Me.TxtN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtN.Location = New System.Drawing.Point(101, 16)
        Me.TxtN.Name = "TxtN"
        Me.TxtN.Size = New System.Drawing.Size(25, 20)
        Me.TxtN.TabIndex = 57
        Me.TxtN.Visible = False
        '
        'lblv
        '
        Me.lblv.AutoSize = True
        Me.lblv.Location = New System.Drawing.Point(8, 139)
        Me.lblv.Name = "lblv"
        Me.lblv.Size = New System.Drawing.Size(63, 13)
        Me.lblv.TabIndex = 54
        Me.lblv.Text = "Vacaciones"
        Me.lblv.Visible = False
        '
        'TxtDLT
        '
        Me.TxtDLT.Enabled = False
        Me.TxtDLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDLT.Location = New System.Drawing.Point(71, 156)
        Me.TxtDLT.Name = "TxtDLT"
        Me.TxtDLT.Size = New System.Drawing.Size(25, 20)
        Me.TxtDLT.TabIndex = 53
        Me.TxtDLT.Visible = False
        '
        'lbls
        '
        Me.lbls.AutoSize = True
        Me.lbls.Location = New System.Drawing.Point(4, 99)
        Me.lbls.Name = "lbls"
        Me.lbls.Size = New System.Drawing.Size(63, 13)
        Me.lbls.TabIndex = 52
        Me.lbls.Text = "Suspendido"
        Me.lbls.Visible = False
        '
        'TxtV
        '
        Me.TxtV.Enabled = False
        Me.TxtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtV.Location = New System.Drawing.Point(71, 136)
        Me.TxtV.Name = "TxtV"
        Me.TxtV.Size = New System.Drawing.Size(25, 20)
        Me.TxtV.TabIndex = 51
        Me.TxtV.Visible = False
        '
        'lbldltn
        '
        Me.lbldltn.AutoSize = True
        Me.lbldltn.Location = New System.Drawing.Point(126, 99)
        Me.lbldltn.Name = "lbldltn"
        Me.lbldltn.Size = New System.Drawing.Size(36, 13)
        Me.lbldltn.TabIndex = 50
        Me.lbldltn.Text = "DLTD"
        Me.lbldltn.Visible = False
        '
        'TxtP
        '
        Me.TxtP.Enabled = False
        Me.TxtP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtP.Location = New System.Drawing.Point(71, 76)
        Me.TxtP.Name = "TxtP"
        Me.TxtP.Size = New System.Drawing.Size(25, 20)
        Me.TxtP.TabIndex = 49
        Me.TxtP.Visible = False
        '
        'lblp
        '
        Me.lblp.AutoSize = True
        Me.lblp.Location = New System.Drawing.Point(27, 79)
        Me.lblp.Name = "lblp"
        Me.lblp.Size = New System.Drawing.Size(44, 13)
        Me.lblp.TabIndex = 48
        Me.lblp.Text = "Permiso"
        Me.lblp.Visible = False
        '
        'TxtF
        '
        Me.TxtF.Enabled = False
        Me.TxtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtF.Location = New System.Drawing.Point(71, 116)
        Me.TxtF.Name = "TxtF"
        Me.TxtF.Size = New System.Drawing.Size(25, 20)
        Me.TxtF.TabIndex = 47
        Me.TxtF.Visible = False
        '
        'lbldlt
        '
        Me.lbldlt.AutoSize = True
        Me.lbldlt.Location = New System.Drawing.Point(43, 159)
        Me.lbldlt.Name = "lbldlt"
        Me.lbldlt.Size = New System.Drawing.Size(28, 13)
        Me.lbldlt.TabIndex = 46
        Me.lbldlt.Text = "DLT"
        Me.lbldlt.Visible = False
        '
        'TxtDM
        '
        Me.TxtDM.Enabled = False
        Me.TxtDM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDM.Location = New System.Drawing.Point(71, 56)
        Me.TxtDM.Name = "TxtDM"
        Me.TxtDM.Size = New System.Drawing.Size(25, 20)
        Me.TxtDM.TabIndex = 45
        Me.TxtDM.Visible = False
        '
        'lblad
        '
        Me.lblad.AutoSize = True
        Me.lblad.Location = New System.Drawing.Point(126, 39)
        Me.lblad.Name = "lblad"
        Me.lblad.Size = New System.Drawing.Size(22, 13)
        Me.lblad.TabIndex = 44
        Me.lblad.Text = "AD"
        Me.lblad.Visible = False
        '
        'TxtD
        '
        Me.TxtD.Enabled = False
        Me.TxtD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtD.Location = New System.Drawing.Point(71, 36)
        Me.TxtD.Name = "TxtD"
        Me.TxtD.Size = New System.Drawing.Size(25, 20)
        Me.TxtD.TabIndex = 43
        Me.TxtD.Visible = False
        '
        'Lbla
        '
        Me.Lbla.AutoSize = True
        Me.Lbla.Location = New System.Drawing.Point(33, 19)
        Me.Lbla.Name = "Lbla"
        Me.Lbla.Size = New System.Drawing.Size(38, 13)
        Me.Lbla.TabIndex = 42
        Me.Lbla.Text = "Diurno"
        Me.Lbla.Visible = False
        '
        'TxtA
        '
        Me.TxtA.Enabled = False
        Me.TxtA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtA.Location = New System.Drawing.Point(71, 16)
        Me.TxtA.Name = "TxtA"
        Me.TxtA.Size = New System.Drawing.Size(25, 20)
        Me.TxtA.TabIndex = 41
        Me.TxtA.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.D7)
        Me.GroupBox2.Controls.Add(Me.D6)
        Me.GroupBox2.Controls.Add(Me.D5)
        Me.GroupBox2.Controls.Add(Me.D4)
        Me.GroupBox2.Controls.Add(Me.D3)
        Me.GroupBox2.Controls.Add(Me.D2)
        Me.GroupBox2.Controls.Add(Me.D1)
        Me.GroupBox2.Controls.Add(Me.T7)
        Me.GroupBox2.Controls.Add(Me.T6)
        Me.GroupBox2.Controls.Add(Me.T5)
        Me.GroupBox2.Controls.Add(Me.T4)
        Me.GroupBox2.Controls.Add(Me.T3)
        Me.GroupBox2.Controls.Add(Me.T2)
        Me.GroupBox2.Controls.Add(Me.T1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(966, 502)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 56)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Personal Registrado por Día"
        '
        'D7
        '
        Me.D7.AutoSize = True
        Me.D7.Location = New System.Drawing.Point(203, 16)
        Me.D7.Name = "D7"
        Me.D7.Size = New System.Drawing.Size(19, 13)
        Me.D7.TabIndex = 85
        Me.D7.Text = "00"
        '
        'D6
        '
        Me.D6.AutoSize = True
        Me.D6.Location = New System.Drawing.Point(172, 16)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(19, 13)
        Me.D6.TabIndex = 84
        Me.D6.Text = "00"
        '
        'D5
        '
        Me.D5.AutoSize = True
        Me.D5.Location = New System.Drawing.Point(141, 16)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(19, 13)
        Me.D5.TabIndex = 83
        Me.D5.Text = "00"
        '
        'D4
        '
        Me.D4.AutoSize = True
        Me.D4.BackColor = System.Drawing.Color.Salmon
        Me.D4.Location = New System.Drawing.Point(110, 16)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(19, 13)
        Me.D4.TabIndex = 82
        Me.D4.Text = "00"
        '
        'D3
        '
        Me.D3.AutoSize = True
        Me.D3.Location = New System.Drawing.Point(79, 16)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(19, 13)
        Me.D3.TabIndex = 81
        Me.D3.Text = "00"
        '
        'D2
        '
        Me.D2.AutoSize = True
        Me.D2.Location = New System.Drawing.Point(48, 16)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(19, 13)
        Me.D2.TabIndex = 80
        Me.D2.Text = "00"
        '
        'D1
        '
        Me.D1.AutoSize = True
        Me.D1.Location = New System.Drawing.Point(17, 16)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(19, 13)
        Me.D1.TabIndex = 73
        Me.D1.Text = "00"
        '
        'T7
        '
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.Location = New System.Drawing.Point(201, 30)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(24, 20)
        Me.T7.TabIndex = 79
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T6
        '
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.Location = New System.Drawing.Point(170, 30)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(24, 20)
        Me.T6.TabIndex = 78
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T5
        '
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.Location = New System.Drawing.Point(139, 30)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(24, 20)
        Me.T5.TabIndex = 77
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.Location = New System.Drawing.Point(108, 30)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(24, 20)
        Me.T4.TabIndex = 76
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3
        '
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.Location = New System.Drawing.Point(77, 30)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(24, 20)
        Me.T3.TabIndex = 75
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2
        '
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.Location = New System.Drawing.Point(46, 30)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(24, 20)
        Me.T2.TabIndex = 74
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T1
        '
        Me.T1.Enabled = False
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.Location = New System.Drawing.Point(15, 30)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(24, 20)
        Me.T1.TabIndex = 73
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboCargo
        '
        Me.CboCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCargo.FormattingEnabled = True
        Me.CboCargo.Location = New System.Drawing.Point(402, 19)
        Me.CboCargo.Margin = New System.Windows.Forms.Padding(4)
        Me.CboCargo.Name = "CboCargo"
        Me.CboCargo.Size = New System.Drawing.Size(210, 23)
        Me.CboCargo.TabIndex = 42
        '
        'CboConLaboral
        '
        Me.CboConLaboral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboConLaboral.FormattingEnabled = True
        Me.CboConLaboral.Location = New System.Drawing.Point(619, 19)
        Me.CboConLaboral.Margin = New System.Windows.Forms.Padding(4)
        Me.CboConLaboral.Name = "CboConLaboral"
        Me.CboConLaboral.Size = New System.Drawing.Size(198, 23)
        Me.CboConLaboral.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(405, 2)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 15)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Cargo"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(622, 2)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 15)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Condición Laboral"
        '
        'BtnGuardarAsistencia
        '
        Me.BtnGuardarAsistencia.Location = New System.Drawing.Point(963, 42)
        Me.BtnGuardarAsistencia.Name = "BtnGuardarAsistencia"
        Me.BtnGuardarAsistencia.Size = New System.Drawing.Size(237, 26)
        Me.BtnGuardarAsistencia.TabIndex = 47
        Me.BtnGuardarAsistencia.Text = "Guardar Asistencia"
        Me.BtnGuardarAsistencia.UseVisualStyleBackColor = True
        '
        'TxtCliente2
        '
        Me.TxtCliente2.Enabled = False
        Me.TxtCliente2.Location = New System.Drawing.Point(1088, 207)
        Me.TxtCliente2.Name = "TxtCliente2"
        Me.TxtCliente2.Size = New System.Drawing.Size(109, 23)
        Me.TxtCliente2.TabIndex = 49
        '
        'TxtAdicional2
        '
        Me.TxtAdicional2.Enabled = False
        Me.TxtAdicional2.Location = New System.Drawing.Point(1034, 207)
        Me.TxtAdicional2.Name = "TxtAdicional2"
        Me.TxtAdicional2.Size = New System.Drawing.Size(49, 23)
        Me.TxtAdicional2.TabIndex = 48
        '
        'BtnVerTodos
        '
        Me.BtnVerTodos.Location = New System.Drawing.Point(821, 17)
        Me.BtnVerTodos.Name = "BtnVerTodos"
        Me.BtnVerTodos.Size = New System.Drawing.Size(103, 26)
        Me.BtnVerTodos.TabIndex = 50
        Me.BtnVerTodos.Text = "Borrar Filtros"
        Me.BtnVerTodos.UseVisualStyleBackColor = True
        '
        'FrmAsistencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 565)
        Me.Controls.Add(Me.BtnVerTodos)
        Me.Controls.Add(Me.DatePickerFin)
        Me.Controls.Add(Me.DatePickerInicial)
        Me.Controls.Add(Me.DtpPrimDiaMesSelec)
        Me.Controls.Add(Me.DtpUltDiaMesSelec)
        Me.Controls.Add(Me.PnlCliente)
        Me.Controls.Add(Me.PnlImportes)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CboConLaboral)
        Me.Controls.Add(Me.CboCargo)
        Me.Controls.Add(Me.BtnVistaPrevia)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PnlVistaAsistencia)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.LblNombres)
        Me.Controls.Add(Me.TxtDni)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.CboJustifica)
        Me.Controls.Add(Me.LblJustifica)
        Me.Controls.Add(Me.CboEstado)
        Me.Controls.Add(Me.DtpHrSal)
        Me.Controls.Add(Me.DtpHrIng)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DtpFecSal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DtpFecIng)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblNomDia)
        Me.Controls.Add(Me.DtpAsistencia)
        Me.Controls.Add(Me.CboLocal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpResAsis)
        Me.Controls.Add(Me.TxtCliente)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtAdicional)
        Me.Controls.Add(Me.BtnElimina)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxtCliente2)
        Me.Controls.Add(Me.TxtAdicional2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BtnGuardarAsistencia)
        Me.Controls.Add(Me.LblEstado)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmAsistencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Control de Asistencia"
        CType(Me.DgvAsistencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.PnlCliente.ResumeLayout(False)
        CType(Me.DgvCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlImportes.ResumeLayout(False)
        CType(Me.DgvAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvVistaAsistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlVistaAsistencia.ResumeLayout(False)
        Me.PnlVistaAsistencia.PerformLayout()
        Me.GrpResAsis.ResumeLayout(False)
        Me.GrpResAsis.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
