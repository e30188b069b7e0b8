<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHojaruta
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
        Me.dgvdatos = New System.Windows.Forms.DataGridView()
        Me.Viaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDOc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaViaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalOperaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RutaTramo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Centrocostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Recorrido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoraSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoraLlegada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conductor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grupoinfo = New System.Windows.Forms.GroupBox()
        Me.cboruta2 = New System.Windows.Forms.ComboBox()
        Me.grupollegada = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.btnfinalizar = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtobserva = New System.Windows.Forms.TextBox()
        Me.dthrallegada = New System.Windows.Forms.DateTimePicker()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.grupohrasalida = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.btnoksalida = New System.Windows.Forms.Button()
        Me.dthrasalida = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtnrohr = New System.Windows.Forms.TextBox()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboconductor = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbounidad = New System.Windows.Forms.ComboBox()
        Me.cboccostos = New System.Windows.Forms.ComboBox()
        Me.cboruta1 = New System.Windows.Forms.ComboBox()
        Me.cbolocopera = New System.Windows.Forms.ComboBox()
        Me.dtfecha = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grupodatos = New System.Windows.Forms.GroupBox()
        Me.grupocontrol = New System.Windows.Forms.GroupBox()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnver = New System.Windows.Forms.Button()
        Me.btnmodificar = New System.Windows.Forms.Button()
        Me.btnnuevo = New System.Windows.Forms.Button()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoinfo.SuspendLayout()
        Me.grupollegada.SuspendLayout()
        Me.grupohrasalida.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grupodatos.SuspendLayout()
        Me.grupocontrol.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvdatos
        '
        Me.dgvdatos.AllowUserToAddRows = False
        Me.dgvdatos.AllowUserToDeleteRows = False
        Me.dgvdatos.AllowUserToOrderColumns = True
        Me.dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Viaje, Me.NroDOc, Me.FechaViaje, Me.HoraSalida, Me.HoraLlegada, Me.LocalOperaciones, Me.RutaTramo, Me.Centrocostos, Me.Unidad, Me.Conductor, Me.Recorrido, Me.Observacion, Me.Estado, Me.Usuario})
        Me.dgvdatos.Location = New System.Drawing.Point(6, 16)
        Me.dgvdatos.Name = "dgvdatos"
        Me.dgvdatos.ReadOnly = True
        Me.dgvdatos.RowHeadersVisible = False
        Me.dgvdatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdatos.Size = New System.Drawing.Size(979, 287)
        Me.dgvdatos.TabIndex = 0
        '
        'Viaje
        '
        Me.Viaje.DataPropertyName = "viaje"
        Me.Viaje.HeaderText = "Viaje"
        Me.Viaje.Name = "Viaje"
        Me.Viaje.ReadOnly = True
        Me.Viaje.Width = 50
        '
        'NroDOc
        '
        Me.NroDOc.DataPropertyName = "NroDoc"
        Me.NroDOc.HeaderText = "NroDoc"
        Me.NroDOc.Name = "NroDoc"
        Me.NroDOc.ReadOnly = True
        Me.NroDOc.Width = 60
        '
        'FechaViaje
        '
        Me.FechaViaje.DataPropertyName = "Fecha"
        Me.FechaViaje.HeaderText = "Fecha"
        Me.FechaViaje.Name = "FechaViaje"
        Me.FechaViaje.ReadOnly = True
        Me.FechaViaje.Width = 80
        '
        'LocalOperaciones
        '
        Me.LocalOperaciones.DataPropertyName = "LocOperacion"
        Me.LocalOperaciones.HeaderText = "LocalOperaciones"
        Me.LocalOperaciones.Name = "LocalOperaciones"
        Me.LocalOperaciones.ReadOnly = True
        Me.LocalOperaciones.Width = 180
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 70
        '
        'RutaTramo
        '
        Me.RutaTramo.DataPropertyName = "RutaTramo"
        Me.RutaTramo.HeaderText = "Ruta/Tramo"
        Me.RutaTramo.Name = "RutaTramo"
        Me.RutaTramo.ReadOnly = True
        Me.RutaTramo.Width = 120
        '
        'Centrocostos
        '
        Me.Centrocostos.DataPropertyName = "ccostos"
        Me.Centrocostos.HeaderText = "Centro/Costos"
        Me.Centrocostos.MinimumWidth = 2
        Me.Centrocostos.Name = "Centrocostos"
        Me.Centrocostos.ReadOnly = True
        Me.Centrocostos.Width = 2
        '
        'Recorrido
        '
        Me.Recorrido.DataPropertyName = "recorrido"
        Me.Recorrido.HeaderText = "Recorrido"
        Me.Recorrido.Name = "Recorrido"
        Me.Recorrido.ReadOnly = True
        Me.Recorrido.Width = 60
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "observa"
        Me.Observacion.HeaderText = "Observaciones"
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        '
        'HoraSalida
        '
        Me.HoraSalida.DataPropertyName = "hraSalida"
        Me.HoraSalida.HeaderText = "HraSalida"
        Me.HoraSalida.Name = "HoraSalida"
        Me.HoraSalida.ReadOnly = True
        Me.HoraSalida.Width = 70
        '
        'HoraLlegada
        '
        Me.HoraLlegada.DataPropertyName = "HraLlegada"
        Me.HoraLlegada.HeaderText = "HraLlegada"
        Me.HoraLlegada.MinimumWidth = 2
        Me.HoraLlegada.Name = "HoraLlegada"
        Me.HoraLlegada.ReadOnly = True
        Me.HoraLlegada.Width = 2
        '
        'Conductor
        '
        Me.Conductor.DataPropertyName = "Conductor"
        Me.Conductor.HeaderText = "Conductor"
        Me.Conductor.Name = "Conductor"
        Me.Conductor.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 60
        '
        'Usuario
        '
        Me.Usuario.DataPropertyName = "usuario"
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.MinimumWidth = 2
        Me.Usuario.Name = "Usuario"
        Me.Usuario.ReadOnly = True
        Me.Usuario.Width = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(387, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "REGISTRO DE SALIDAS (Viajes)"
        '
        'grupoinfo
        '
        Me.grupoinfo.Controls.Add(Me.cboruta2)
        Me.grupoinfo.Controls.Add(Me.grupollegada)
        Me.grupoinfo.Controls.Add(Me.btnguardar)
        Me.grupoinfo.Controls.Add(Me.grupohrasalida)
        Me.grupoinfo.Controls.Add(Me.GroupBox2)
        Me.grupoinfo.Controls.Add(Me.cboconductor)
        Me.grupoinfo.Controls.Add(Me.Label7)
        Me.grupoinfo.Controls.Add(Me.cbounidad)
        Me.grupoinfo.Controls.Add(Me.cboccostos)
        Me.grupoinfo.Controls.Add(Me.cboruta1)
        Me.grupoinfo.Controls.Add(Me.cbolocopera)
        Me.grupoinfo.Controls.Add(Me.dtfecha)
        Me.grupoinfo.Controls.Add(Me.Label6)
        Me.grupoinfo.Controls.Add(Me.Label5)
        Me.grupoinfo.Controls.Add(Me.Label11)
        Me.grupoinfo.Controls.Add(Me.Label4)
        Me.grupoinfo.Controls.Add(Me.Label3)
        Me.grupoinfo.Controls.Add(Me.Label2)
        Me.grupoinfo.Location = New System.Drawing.Point(1, 20)
        Me.grupoinfo.Name = "grupoinfo"
        Me.grupoinfo.Size = New System.Drawing.Size(867, 200)
        Me.grupoinfo.TabIndex = 2
        Me.grupoinfo.TabStop = False
        '
        'cboruta2
        '
        Me.cboruta2.FormattingEnabled = True
        Me.cboruta2.Location = New System.Drawing.Point(125, 88)
        Me.cboruta2.Name = "cboruta2"
        Me.cboruta2.Size = New System.Drawing.Size(223, 23)
        Me.cboruta2.TabIndex = 16
        '
        'grupollegada
        '
        Me.grupollegada.Controls.Add(Me.CheckBox4)
        Me.grupollegada.Controls.Add(Me.btnfinalizar)
        Me.grupollegada.Controls.Add(Me.Label10)
        Me.grupollegada.Controls.Add(Me.txtobserva)
        Me.grupollegada.Controls.Add(Me.dthrallegada)
        Me.grupollegada.Location = New System.Drawing.Point(358, 103)
        Me.grupollegada.Name = "grupollegada"
        Me.grupollegada.Size = New System.Drawing.Size(369, 87)
        Me.grupollegada.TabIndex = 6
        Me.grupollegada.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox4.Location = New System.Drawing.Point(6, 0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(150, 19)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Text = "Horario de Llegada"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'btnfinalizar
        '
        Me.btnfinalizar.Location = New System.Drawing.Point(80, 51)
        Me.btnfinalizar.Name = "btnfinalizar"
        Me.btnfinalizar.Size = New System.Drawing.Size(77, 28)
        Me.btnfinalizar.TabIndex = 3
        Me.btnfinalizar.Text = "Establecer"
        Me.btnfinalizar.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(166, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Observaciones :"
        '
        'txtobserva
        '
        Me.txtobserva.Location = New System.Drawing.Point(167, 27)
        Me.txtobserva.Multiline = True
        Me.txtobserva.Name = "txtobserva"
        Me.txtobserva.Size = New System.Drawing.Size(196, 54)
        Me.txtobserva.TabIndex = 1
        '
        'dthrallegada
        '
        Me.dthrallegada.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.dthrallegada.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dthrallegada.Location = New System.Drawing.Point(6, 22)
        Me.dthrallegada.Name = "dthrallegada"
        Me.dthrallegada.Size = New System.Drawing.Size(155, 21)
        Me.dthrallegada.TabIndex = 0
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(747, 151)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(102, 35)
        Me.btnguardar.TabIndex = 15
        Me.btnguardar.Text = "Guardar Salida"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'grupohrasalida
        '
        Me.grupohrasalida.Controls.Add(Me.CheckBox3)
        Me.grupohrasalida.Controls.Add(Me.btnoksalida)
        Me.grupohrasalida.Controls.Add(Me.dthrasalida)
        Me.grupohrasalida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupohrasalida.Location = New System.Drawing.Point(358, 14)
        Me.grupohrasalida.Name = "grupohrasalida"
        Me.grupohrasalida.Size = New System.Drawing.Size(170, 87)
        Me.grupohrasalida.TabIndex = 5
        Me.grupohrasalida.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Location = New System.Drawing.Point(7, 1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(139, 19)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Horario de Salida"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'btnoksalida
        '
        Me.btnoksalida.Location = New System.Drawing.Point(85, 52)
        Me.btnoksalida.Name = "btnoksalida"
        Me.btnoksalida.Size = New System.Drawing.Size(79, 28)
        Me.btnoksalida.TabIndex = 1
        Me.btnoksalida.Text = "Establecer"
        Me.btnoksalida.UseVisualStyleBackColor = True
        '
        'dthrasalida
        '
        Me.dthrasalida.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.dthrasalida.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dthrasalida.Location = New System.Drawing.Point(7, 22)
        Me.dthrasalida.Name = "dthrasalida"
        Me.dthrasalida.Size = New System.Drawing.Size(157, 21)
        Me.dthrasalida.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtnrohr)
        Me.GroupBox2.Controls.Add(Me.txtid)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(534, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(193, 86)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Control"
        '
        'txtnrohr
        '
        Me.txtnrohr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnrohr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnrohr.Location = New System.Drawing.Point(78, 51)
        Me.txtnrohr.Name = "txtnrohr"
        Me.txtnrohr.Size = New System.Drawing.Size(96, 23)
        Me.txtnrohr.TabIndex = 3
        '
        'txtid
        '
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.Red
        Me.txtid.Location = New System.Drawing.Point(78, 20)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(98, 23)
        Me.txtid.TabIndex = 2
        Me.txtid.Text = "(Automatico)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Nº Doc :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Nº Registro"
        '
        'cboconductor
        '
        Me.cboconductor.FormattingEnabled = True
        Me.cboconductor.Location = New System.Drawing.Point(124, 167)
        Me.cboconductor.Name = "cboconductor"
        Me.cboconductor.Size = New System.Drawing.Size(224, 23)
        Me.cboconductor.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Nombre Conductor :"
        '
        'cbounidad
        '
        Me.cbounidad.FormattingEnabled = True
        Me.cbounidad.Location = New System.Drawing.Point(124, 141)
        Me.cbounidad.Name = "cbounidad"
        Me.cbounidad.Size = New System.Drawing.Size(225, 23)
        Me.cbounidad.TabIndex = 10
        '
        'cboccostos
        '
        Me.cboccostos.FormattingEnabled = True
        Me.cboccostos.Location = New System.Drawing.Point(124, 114)
        Me.cboccostos.Name = "cboccostos"
        Me.cboccostos.Size = New System.Drawing.Size(225, 23)
        Me.cboccostos.TabIndex = 9
        '
        'cboruta1
        '
        Me.cboruta1.FormattingEnabled = True
        Me.cboruta1.Location = New System.Drawing.Point(125, 63)
        Me.cboruta1.Name = "cboruta1"
        Me.cboruta1.Size = New System.Drawing.Size(224, 23)
        Me.cboruta1.TabIndex = 8
        '
        'cbolocopera
        '
        Me.cbolocopera.FormattingEnabled = True
        Me.cbolocopera.Location = New System.Drawing.Point(125, 36)
        Me.cbolocopera.Name = "cbolocopera"
        Me.cbolocopera.Size = New System.Drawing.Size(224, 23)
        Me.cbolocopera.TabIndex = 7
        '
        'dtfecha
        '
        Me.dtfecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha.Location = New System.Drawing.Point(125, 12)
        Me.dtfecha.Name = "dtfecha"
        Me.dtfecha.Size = New System.Drawing.Size(224, 21)
        Me.dtfecha.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Codigo de Unidad :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Centro Costos :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Ruta/Tramo (Vuelta) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Ruta/Tramo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Local Operaciones :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fecha Salida :"
        '
        'grupodatos
        '
        Me.grupodatos.Controls.Add(Me.dgvdatos)
        Me.grupodatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupodatos.Location = New System.Drawing.Point(1, 213)
        Me.grupodatos.Name = "grupodatos"
        Me.grupodatos.Size = New System.Drawing.Size(991, 310)
        Me.grupodatos.TabIndex = 3
        Me.grupodatos.TabStop = False
        '
        'grupocontrol
        '
        Me.grupocontrol.Controls.Add(Me.btncerrar)
        Me.grupocontrol.Controls.Add(Me.btnver)
        Me.grupocontrol.Controls.Add(Me.btnmodificar)
        Me.grupocontrol.Controls.Add(Me.btnnuevo)
        Me.grupocontrol.Location = New System.Drawing.Point(874, 20)
        Me.grupocontrol.Name = "grupocontrol"
        Me.grupocontrol.Size = New System.Drawing.Size(116, 183)
        Me.grupocontrol.TabIndex = 4
        Me.grupocontrol.TabStop = False
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(8, 139)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(100, 30)
        Me.btncerrar.TabIndex = 11
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnver
        '
        Me.btnver.Location = New System.Drawing.Point(8, 100)
        Me.btnver.Name = "btnver"
        Me.btnver.Size = New System.Drawing.Size(100, 28)
        Me.btnver.TabIndex = 10
        Me.btnver.Text = "VerTodas"
        Me.btnver.UseVisualStyleBackColor = True
        '
        'btnmodificar
        '
        Me.btnmodificar.Location = New System.Drawing.Point(8, 60)
        Me.btnmodificar.Name = "btnmodificar"
        Me.btnmodificar.Size = New System.Drawing.Size(101, 29)
        Me.btnmodificar.TabIndex = 9
        Me.btnmodificar.Text = "Modificar Sal"
        Me.btnmodificar.UseVisualStyleBackColor = True
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(8, 19)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(101, 30)
        Me.btnnuevo.TabIndex = 8
        Me.btnnuevo.Text = "Nueva Salida"
        Me.btnnuevo.UseVisualStyleBackColor = True
        '
        'frmHojaruta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(1000, 528)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grupocontrol)
        Me.Controls.Add(Me.grupodatos)
        Me.Controls.Add(Me.grupoinfo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmHojaruta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  "
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoinfo.ResumeLayout(False)
        Me.grupoinfo.PerformLayout()
        Me.grupollegada.ResumeLayout(False)
        Me.grupollegada.PerformLayout()
        Me.grupohrasalida.ResumeLayout(False)
        Me.grupohrasalida.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grupodatos.ResumeLayout(False)
        Me.grupocontrol.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvdatos As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents grupoinfo As GroupBox
    Friend WithEvents btnguardar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtnrohr As TextBox
    Friend WithEvents txtid As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cboconductor As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cbounidad As ComboBox
    Friend WithEvents cboccostos As ComboBox
    Friend WithEvents cboruta1 As ComboBox
    Friend WithEvents cbolocopera As ComboBox
    Friend WithEvents dtfecha As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents grupodatos As GroupBox
    Friend WithEvents grupocontrol As GroupBox
    Friend WithEvents btncerrar As Button
    Friend WithEvents btnver As Button
    Friend WithEvents btnmodificar As Button
    Friend WithEvents btnnuevo As Button
    Friend WithEvents grupohrasalida As GroupBox
    Friend WithEvents grupollegada As GroupBox
    Friend WithEvents btnoksalida As Button
    Friend WithEvents dthrasalida As DateTimePicker
    Friend WithEvents btnfinalizar As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents txtobserva As TextBox
    Friend WithEvents dthrallegada As DateTimePicker
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents cboruta2 As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Viaje As DataGridViewTextBoxColumn
    Friend WithEvents NroDOc As DataGridViewTextBoxColumn
    Friend WithEvents FechaViaje As DataGridViewTextBoxColumn
    Friend WithEvents LocalOperaciones As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents RutaTramo As DataGridViewTextBoxColumn
    Friend WithEvents Centrocostos As DataGridViewTextBoxColumn
    Friend WithEvents Recorrido As DataGridViewTextBoxColumn
    Friend WithEvents Observacion As DataGridViewTextBoxColumn
    Friend WithEvents HoraSalida As DataGridViewTextBoxColumn
    Friend WithEvents HoraLlegada As DataGridViewTextBoxColumn
    Friend WithEvents Conductor As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Usuario As DataGridViewTextBoxColumn
End Class
