<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeneraOT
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
        Me.GrpDatOT = New System.Windows.Forms.GroupBox()
        Me.BtnCliente = New System.Windows.Forms.Button()
        Me.BtnBusca = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboCliente = New System.Windows.Forms.ComboBox()
        Me.TxtHoro = New System.Windows.Forms.TextBox()
        Me.TxtIDOT = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ChkResponsables = New System.Windows.Forms.CheckBox()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DtPCierre = New System.Windows.Forms.DateTimePicker()
        Me.TxtKm = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtObserv = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CboConductor = New System.Windows.Forms.ComboBox()
        Me.CboMecanico = New System.Windows.Forms.ComboBox()
        Me.CboMantenimiento = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DtAperturaOt = New System.Windows.Forms.DateTimePicker()
        Me.BtnAddBus = New System.Windows.Forms.Button()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.PnlMasMecanico = New System.Windows.Forms.Panel()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnGuarda = New System.Windows.Forms.Button()
        Me.DgvMecanicos = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CboMecanico2 = New System.Windows.Forms.ComboBox()
        Me.GrpDatOT.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PnlMasMecanico.SuspendLayout()
        CType(Me.DgvMecanicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Tai Le", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label1.Location = New System.Drawing.Point(60, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(549, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "GENERACION DE ORDENES DE TRABAJO - TALLER"
        '
        'GrpDatOT
        '
        Me.GrpDatOT.Controls.Add(Me.BtnCliente)
        Me.GrpDatOT.Controls.Add(Me.BtnBusca)
        Me.GrpDatOT.Controls.Add(Me.Label15)
        Me.GrpDatOT.Controls.Add(Me.CboCliente)
        Me.GrpDatOT.Controls.Add(Me.TxtHoro)
        Me.GrpDatOT.Controls.Add(Me.TxtIDOT)
        Me.GrpDatOT.Controls.Add(Me.Label14)
        Me.GrpDatOT.Controls.Add(Me.ChkResponsables)
        Me.GrpDatOT.Controls.Add(Me.CboTaller)
        Me.GrpDatOT.Controls.Add(Me.GroupBox2)
        Me.GrpDatOT.Controls.Add(Me.TxtKm)
        Me.GrpDatOT.Controls.Add(Me.GroupBox1)
        Me.GrpDatOT.Controls.Add(Me.Label9)
        Me.GrpDatOT.Controls.Add(Me.CboConductor)
        Me.GrpDatOT.Controls.Add(Me.CboMecanico)
        Me.GrpDatOT.Controls.Add(Me.CboMantenimiento)
        Me.GrpDatOT.Controls.Add(Me.Label8)
        Me.GrpDatOT.Controls.Add(Me.Label7)
        Me.GrpDatOT.Controls.Add(Me.Label6)
        Me.GrpDatOT.Controls.Add(Me.Label5)
        Me.GrpDatOT.Controls.Add(Me.Label4)
        Me.GrpDatOT.Controls.Add(Me.DtAperturaOt)
        Me.GrpDatOT.Controls.Add(Me.BtnAddBus)
        Me.GrpDatOT.Controls.Add(Me.CboUnidad)
        Me.GrpDatOT.Controls.Add(Me.Label3)
        Me.GrpDatOT.Controls.Add(Me.CboPlaca)
        Me.GrpDatOT.Controls.Add(Me.Label2)
        Me.GrpDatOT.Enabled = False
        Me.GrpDatOT.Location = New System.Drawing.Point(140, 54)
        Me.GrpDatOT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpDatOT.Name = "GrpDatOT"
        Me.GrpDatOT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpDatOT.Size = New System.Drawing.Size(704, 486)
        Me.GrpDatOT.TabIndex = 1
        Me.GrpDatOT.TabStop = False
        Me.GrpDatOT.Text = "&Datos de OT"
        '
        'BtnCliente
        '
        Me.BtnCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCliente.Location = New System.Drawing.Point(623, 308)
        Me.BtnCliente.Name = "BtnCliente"
        Me.BtnCliente.Size = New System.Drawing.Size(33, 24)
        Me.BtnCliente.TabIndex = 78
        Me.BtnCliente.Text = "..."
        Me.BtnCliente.UseVisualStyleBackColor = True
        Me.BtnCliente.Visible = False
        '
        'BtnBusca
        '
        Me.BtnBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBusca.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnBusca.Image = My.Resources.Resources.minibusca
        Me.BtnBusca.Location = New System.Drawing.Point(347, 21)
        Me.BtnBusca.Name = "BtnBusca"
        Me.BtnBusca.Size = New System.Drawing.Size(29, 28)
        Me.BtnBusca.TabIndex = 30
        Me.BtnBusca.UseVisualStyleBackColor = True
        Me.BtnBusca.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(93, 317)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 17)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Cliente :"
        Me.Label15.Visible = False
        '
        'CboCliente
        '
        Me.CboCliente.FormattingEnabled = True
        Me.CboCliente.Location = New System.Drawing.Point(201, 303)
        Me.CboCliente.Name = "CboCliente"
        Me.CboCliente.Size = New System.Drawing.Size(423, 28)
        Me.CboCliente.TabIndex = 76
        Me.CboCliente.Visible = False
        '
        'TxtHoro
        '
        Me.TxtHoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHoro.Location = New System.Drawing.Point(419, 265)
        Me.TxtHoro.Name = "TxtHoro"
        Me.TxtHoro.Size = New System.Drawing.Size(205, 26)
        Me.TxtHoro.TabIndex = 74
        Me.TxtHoro.Text = "0"
        '
        'TxtIDOT
        '
        Me.TxtIDOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDOT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtIDOT.Location = New System.Drawing.Point(201, 21)
        Me.TxtIDOT.Name = "TxtIDOT"
        Me.TxtIDOT.Size = New System.Drawing.Size(140, 26)
        Me.TxtIDOT.TabIndex = 1
        Me.TxtIDOT.Text = "(Automático)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(310, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 17)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "Horometro :"
        '
        'ChkResponsables
        '
        Me.ChkResponsables.AutoSize = True
        Me.ChkResponsables.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkResponsables.Location = New System.Drawing.Point(607, 198)
        Me.ChkResponsables.Name = "ChkResponsables"
        Me.ChkResponsables.Size = New System.Drawing.Size(78, 21)
        Me.ChkResponsables.TabIndex = 69
        Me.ChkResponsables.Text = "Agregar"
        Me.ChkResponsables.UseVisualStyleBackColor = True
        '
        'CboTaller
        '
        Me.CboTaller.Enabled = False
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Location = New System.Drawing.Point(201, 228)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(423, 28)
        Me.CboTaller.TabIndex = 64
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CboEstado)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.DtPCierre)
        Me.GroupBox2.Location = New System.Drawing.Point(419, 333)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(278, 137)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        '
        'CboEstado
        '
        Me.CboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Location = New System.Drawing.Point(19, 98)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(240, 28)
        Me.CboEstado.TabIndex = 69
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 17)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "Estado :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 17)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Fecha Cierre:"
        '
        'DtPCierre
        '
        Me.DtPCierre.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtPCierre.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtPCierre.Location = New System.Drawing.Point(19, 40)
        Me.DtPCierre.Name = "DtPCierre"
        Me.DtPCierre.Size = New System.Drawing.Size(186, 26)
        Me.DtPCierre.TabIndex = 59
        Me.DtPCierre.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TxtKm
        '
        Me.TxtKm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKm.Location = New System.Drawing.Point(201, 262)
        Me.TxtKm.Name = "TxtKm"
        Me.TxtKm.Size = New System.Drawing.Size(100, 26)
        Me.TxtKm.TabIndex = 2
        Me.TxtKm.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtObserv)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 333)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 139)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        '
        'TxtObserv
        '
        Me.TxtObserv.Location = New System.Drawing.Point(10, 38)
        Me.TxtObserv.Multiline = True
        Me.TxtObserv.Name = "TxtObserv"
        Me.TxtObserv.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObserv.Size = New System.Drawing.Size(382, 90)
        Me.TxtObserv.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Asunto de OT:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(25, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Km / Horas Servicio :"
        '
        'CboConductor
        '
        Me.CboConductor.FormattingEnabled = True
        Me.CboConductor.Location = New System.Drawing.Point(201, 160)
        Me.CboConductor.Name = "CboConductor"
        Me.CboConductor.Size = New System.Drawing.Size(423, 28)
        Me.CboConductor.TabIndex = 66
        '
        'CboMecanico
        '
        Me.CboMecanico.FormattingEnabled = True
        Me.CboMecanico.Location = New System.Drawing.Point(201, 196)
        Me.CboMecanico.Name = "CboMecanico"
        Me.CboMecanico.Size = New System.Drawing.Size(400, 28)
        Me.CboMecanico.TabIndex = 65
        '
        'CboMantenimiento
        '
        Me.CboMantenimiento.FormattingEnabled = True
        Me.CboMantenimiento.Location = New System.Drawing.Point(201, 125)
        Me.CboMantenimiento.Name = "CboMantenimiento"
        Me.CboMantenimiento.Size = New System.Drawing.Size(423, 28)
        Me.CboMantenimiento.TabIndex = 63
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(44, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 17)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Nombre de Taller :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 202)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 17)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Mecánico Responsable :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 17)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Nombre Conductor :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 17)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Tipo de Mantenimiento :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 17)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Fecha de Apertura :"
        '
        'DtAperturaOt
        '
        Me.DtAperturaOt.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtAperturaOt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtAperturaOt.Location = New System.Drawing.Point(201, 93)
        Me.DtAperturaOt.Name = "DtAperturaOt"
        Me.DtAperturaOt.Size = New System.Drawing.Size(293, 26)
        Me.DtAperturaOt.TabIndex = 57
        '
        'BtnAddBus
        '
        Me.BtnAddBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddBus.Location = New System.Drawing.Point(461, 53)
        Me.BtnAddBus.Name = "BtnAddBus"
        Me.BtnAddBus.Size = New System.Drawing.Size(33, 24)
        Me.BtnAddBus.TabIndex = 56
        Me.BtnAddBus.Text = "..."
        Me.BtnAddBus.UseVisualStyleBackColor = True
        '
        'CboUnidad
        '
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(201, 53)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(121, 28)
        Me.CboUnidad.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(41, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 17)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Código de Unidad :"
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(328, 53)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(127, 28)
        Me.CboPlaca.TabIndex = 37
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(50, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Número de OT :"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Controls.Add(Me.BtnBuscar)
        Me.GroupBox3.Controls.Add(Me.BtnEliminar)
        Me.GroupBox3.Controls.Add(Me.BtnGuardar)
        Me.GroupBox3.Controls.Add(Me.BtnNuevo)
        Me.GroupBox3.Controls.Add(Me.BtnCerrar)
        Me.GroupBox3.Controls.Add(Me.BtnModificar)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(6, 54)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(127, 486)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Panel Ctrl"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.White
        Me.BtnBuscar.Location = New System.Drawing.Point(6, 317)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(102, 55)
        Me.BtnBuscar.TabIndex = 29
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = False
        '
        'BtnEliminar
        '
        Me.BtnEliminar.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnEliminar.Enabled = False
        Me.BtnEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar.ForeColor = System.Drawing.Color.White
        Me.BtnEliminar.Location = New System.Drawing.Point(6, 237)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(102, 67)
        Me.BtnEliminar.TabIndex = 28
        Me.BtnEliminar.Text = "&Eliminar OT"
        Me.BtnEliminar.UseVisualStyleBackColor = False
        '
        'BtnGuardar
        '
        Me.BtnGuardar.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnGuardar.Enabled = False
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.ForeColor = System.Drawing.Color.White
        Me.BtnGuardar.Location = New System.Drawing.Point(6, 97)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(102, 61)
        Me.BtnGuardar.TabIndex = 27
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = False
        '
        'BtnNuevo
        '
        Me.BtnNuevo.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.White
        Me.BtnNuevo.Location = New System.Drawing.Point(6, 30)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(102, 61)
        Me.BtnNuevo.TabIndex = 26
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = False
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.Maroon
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.BtnCerrar.Location = New System.Drawing.Point(6, 400)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(102, 61)
        Me.BtnCerrar.TabIndex = 24
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'BtnModificar
        '
        Me.BtnModificar.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnModificar.Enabled = False
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.ForeColor = System.Drawing.Color.White
        Me.BtnModificar.Location = New System.Drawing.Point(6, 167)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(102, 62)
        Me.BtnModificar.TabIndex = 25
        Me.BtnModificar.Text = "&Modificar"
        Me.BtnModificar.UseVisualStyleBackColor = False
        '
        'PnlMasMecanico
        '
        Me.PnlMasMecanico.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlMasMecanico.Controls.Add(Me.BtnAgregar)
        Me.PnlMasMecanico.Controls.Add(Me.BtnGuarda)
        Me.PnlMasMecanico.Controls.Add(Me.DgvMecanicos)
        Me.PnlMasMecanico.Controls.Add(Me.CboMecanico2)
        Me.PnlMasMecanico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlMasMecanico.Location = New System.Drawing.Point(896, 75)
        Me.PnlMasMecanico.Name = "PnlMasMecanico"
        Me.PnlMasMecanico.Size = New System.Drawing.Size(333, 206)
        Me.PnlMasMecanico.TabIndex = 70
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Location = New System.Drawing.Point(4, 175)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(80, 28)
        Me.BtnAgregar.TabIndex = 73
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'BtnGuarda
        '
        Me.BtnGuarda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuarda.Location = New System.Drawing.Point(199, 175)
        Me.BtnGuarda.Name = "BtnGuarda"
        Me.BtnGuarda.Size = New System.Drawing.Size(120, 28)
        Me.BtnGuarda.TabIndex = 72
        Me.BtnGuarda.Text = "Guardar / Cerrar"
        Me.BtnGuarda.UseVisualStyleBackColor = True
        '
        'DgvMecanicos
        '
        Me.DgvMecanicos.AllowUserToAddRows = False
        Me.DgvMecanicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMecanicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Nombres})
        Me.DgvMecanicos.Location = New System.Drawing.Point(10, 45)
        Me.DgvMecanicos.Name = "DgvMecanicos"
        Me.DgvMecanicos.ReadOnly = True
        Me.DgvMecanicos.RowHeadersVisible = False
        Me.DgvMecanicos.RowHeadersWidth = 51
        Me.DgvMecanicos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMecanicos.Size = New System.Drawing.Size(323, 140)
        Me.DgvMecanicos.TabIndex = 71
        '
        'Id
        '
        Me.Id.HeaderText = "Id"
        Me.Id.MinimumWidth = 6
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Width = 40
        '
        'Nombres
        '
        Me.Nombres.HeaderText = "Nombres"
        Me.Nombres.MinimumWidth = 6
        Me.Nombres.Name = "Nombres"
        Me.Nombres.ReadOnly = True
        Me.Nombres.Width = 270
        '
        'CboMecanico2
        '
        Me.CboMecanico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanico2.FormattingEnabled = True
        Me.CboMecanico2.Location = New System.Drawing.Point(4, 6)
        Me.CboMecanico2.Name = "CboMecanico2"
        Me.CboMecanico2.Size = New System.Drawing.Size(323, 28)
        Me.CboMecanico2.TabIndex = 70
        '
        'FrmGeneraOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(881, 554)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMasMecanico)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpDatOT)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmGeneraOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GrpDatOT.ResumeLayout(False)
        Me.GrpDatOT.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.PnlMasMecanico.ResumeLayout(False)
        CType(Me.DgvMecanicos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GrpDatOT As GroupBox
    Friend WithEvents TxtIDOT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CboUnidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents BtnAddBus As Button
    Friend WithEvents CboConductor As ComboBox
    Friend WithEvents CboMecanico As ComboBox
    Friend WithEvents CboTaller As ComboBox
    Friend WithEvents CboMantenimiento As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents DtAperturaOt As DateTimePicker
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnModificar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents DtPCierre As DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxtObserv As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtKm As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents BtnBusca As Button
    Friend WithEvents ChkResponsables As CheckBox
    Friend WithEvents PnlMasMecanico As Panel
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents BtnGuarda As Button
    Friend WithEvents DgvMecanicos As DataGridView
    Friend WithEvents CboMecanico2 As ComboBox
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Nombres As DataGridViewTextBoxColumn
    Friend WithEvents TxtHoro As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents CboCliente As ComboBox
    Friend WithEvents BtnCliente As Button
End Class
