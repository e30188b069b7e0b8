<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProgMant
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
        Me.DgvActividades = New System.Windows.Forms.DataGridView()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnLlenarActividad = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DtAperturaOt = New System.Windows.Forms.DateTimePicker()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.Act_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtIDOT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblActId = New System.Windows.Forms.Label()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.CboArea = New System.Windows.Forms.ComboBox()
        Me.CboSistema = New System.Windows.Forms.ComboBox()
        Me.TxtActividad = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.PnlActPendiente = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnCierraAct = New System.Windows.Forms.Button()
        Me.DgvActPendientes = New System.Windows.Forms.DataGridView()
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlActPendiente.SuspendLayout()
        CType(Me.DgvActPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Tai Le", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(423, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(362, 31)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "PROGRAMAR MANTENIMIENTO"
        '
        'DgvActividades
        '
        Me.DgvActividades.AllowUserToAddRows = False
        Me.DgvActividades.AllowUserToDeleteRows = False
        Me.DgvActividades.AllowUserToOrderColumns = True
        Me.DgvActividades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Actividad, Me.Area, Me.Sistema})
        Me.DgvActividades.Location = New System.Drawing.Point(4, 111)
        Me.DgvActividades.Name = "DgvActividades"
        Me.DgvActividades.RowHeadersVisible = False
        Me.DgvActividades.Size = New System.Drawing.Size(575, 385)
        Me.DgvActividades.TabIndex = 72
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Actividad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Actividad.Width = 250
        '
        'Area
        '
        Me.Area.DataPropertyName = "Area"
        Me.Area.HeaderText = "Area"
        Me.Area.Name = "Area"
        Me.Area.ReadOnly = True
        Me.Area.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Area.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Area.Width = 150
        '
        'Sistema
        '
        Me.Sistema.DataPropertyName = "Sistema"
        Me.Sistema.HeaderText = "Sistema"
        Me.Sistema.Name = "Sistema"
        Me.Sistema.ReadOnly = True
        Me.Sistema.Width = 150
        '
        'BtnLlenarActividad
        '
        Me.BtnLlenarActividad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLlenarActividad.Location = New System.Drawing.Point(173, 38)
        Me.BtnLlenarActividad.Name = "BtnLlenarActividad"
        Me.BtnLlenarActividad.Size = New System.Drawing.Size(243, 26)
        Me.BtnLlenarActividad.TabIndex = 73
        Me.BtnLlenarActividad.Text = "Mostrar Actividades Pendientes"
        Me.BtnLlenarActividad.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 18)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Placa :"
        '
        'CboPlaca
        '
        Me.CboPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(69, 38)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(98, 26)
        Me.CboPlaca.TabIndex = 67
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 18)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Fecha Programada:"
        '
        'DtAperturaOt
        '
        Me.DtAperturaOt.CustomFormat = "dd/MM/yyyy"
        Me.DtAperturaOt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtAperturaOt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtAperturaOt.Location = New System.Drawing.Point(153, 6)
        Me.DtAperturaOt.Name = "DtAperturaOt"
        Me.DtAperturaOt.Size = New System.Drawing.Size(130, 29)
        Me.DtAperturaOt.TabIndex = 75
        '
        'DgvDatos
        '
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.AllowUserToDeleteRows = False
        Me.DgvDatos.AllowUserToOrderColumns = True
        Me.DgvDatos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Act_id, Me.DataGridViewTextBoxColumn4, Me.FechaInicio, Me.Estado})
        Me.DgvDatos.Location = New System.Drawing.Point(588, 112)
        Me.DgvDatos.MultiSelect = False
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.ReadOnly = True
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.Size = New System.Drawing.Size(507, 352)
        Me.DgvDatos.TabIndex = 79
        '
        'Act_id
        '
        Me.Act_id.DataPropertyName = "Act_id"
        Me.Act_id.HeaderText = "Act_id"
        Me.Act_id.MinimumWidth = 2
        Me.Act_id.Name = "Act_id"
        Me.Act_id.ReadOnly = True
        Me.Act_id.Width = 2
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Actividad"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Actividad"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 300
        '
        'FechaInicio
        '
        Me.FechaInicio.DataPropertyName = "FechaInicio"
        Me.FechaInicio.HeaderText = "FechaInicio"
        Me.FechaInicio.Name = "FechaInicio"
        Me.FechaInicio.ReadOnly = True
        Me.FechaInicio.Width = 80
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'TxtIDOT
        '
        Me.TxtIDOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDOT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtIDOT.Location = New System.Drawing.Point(986, 11)
        Me.TxtIDOT.Name = "TxtIDOT"
        Me.TxtIDOT.Size = New System.Drawing.Size(109, 26)
        Me.TxtIDOT.TabIndex = 80
        Me.TxtIDOT.Text = "(Automático)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(953, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 18)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "0T :"
        '
        'LblActId
        '
        Me.LblActId.AutoSize = True
        Me.LblActId.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActId.Location = New System.Drawing.Point(606, 69)
        Me.LblActId.Name = "LblActId"
        Me.LblActId.Size = New System.Drawing.Size(31, 13)
        Me.LblActId.TabIndex = 82
        Me.LblActId.Text = "ActId"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Location = New System.Drawing.Point(588, 85)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(65, 24)
        Me.BtnEliminar.TabIndex = 83
        Me.BtnEliminar.Text = "Eliminar..."
        Me.BtnEliminar.UseVisualStyleBackColor = True
        '
        'CboArea
        '
        Me.CboArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboArea.FormattingEnabled = True
        Me.CboArea.Location = New System.Drawing.Point(4, 85)
        Me.CboArea.Name = "CboArea"
        Me.CboArea.Size = New System.Drawing.Size(152, 21)
        Me.CboArea.TabIndex = 84
        '
        'CboSistema
        '
        Me.CboSistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSistema.FormattingEnabled = True
        Me.CboSistema.Location = New System.Drawing.Point(158, 85)
        Me.CboSistema.Name = "CboSistema"
        Me.CboSistema.Size = New System.Drawing.Size(151, 21)
        Me.CboSistema.TabIndex = 85
        '
        'TxtActividad
        '
        Me.TxtActividad.Location = New System.Drawing.Point(311, 85)
        Me.TxtActividad.Name = "TxtActividad"
        Me.TxtActividad.Size = New System.Drawing.Size(268, 20)
        Me.TxtActividad.TabIndex = 86
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 15)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Area"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(161, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "Sistema"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(314, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "Actividad"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(889, 470)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(205, 26)
        Me.BtnGuardar.TabIndex = 90
        Me.BtnGuardar.Text = "Programar Mantenimiento"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'PnlActPendiente
        '
        Me.PnlActPendiente.Controls.Add(Me.Label8)
        Me.PnlActPendiente.Controls.Add(Me.BtnCierraAct)
        Me.PnlActPendiente.Controls.Add(Me.DgvActPendientes)
        Me.PnlActPendiente.Location = New System.Drawing.Point(4, 70)
        Me.PnlActPendiente.Name = "PnlActPendiente"
        Me.PnlActPendiente.Size = New System.Drawing.Size(575, 433)
        Me.PnlActPendiente.TabIndex = 91
        Me.PnlActPendiente.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(199, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 20)
        Me.Label8.TabIndex = 93
        Me.Label8.Text = "Actividades Pendientes"
        '
        'BtnCierraAct
        '
        Me.BtnCierraAct.BackColor = System.Drawing.Color.Red
        Me.BtnCierraAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCierraAct.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnCierraAct.Location = New System.Drawing.Point(548, 2)
        Me.BtnCierraAct.Name = "BtnCierraAct"
        Me.BtnCierraAct.Size = New System.Drawing.Size(26, 26)
        Me.BtnCierraAct.TabIndex = 92
        Me.BtnCierraAct.Text = "X"
        Me.BtnCierraAct.UseVisualStyleBackColor = False
        '
        'DgvActPendientes
        '
        Me.DgvActPendientes.AllowUserToAddRows = False
        Me.DgvActPendientes.AllowUserToDeleteRows = False
        Me.DgvActPendientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActPendientes.Location = New System.Drawing.Point(3, 36)
        Me.DgvActPendientes.Name = "DgvActPendientes"
        Me.DgvActPendientes.ReadOnly = True
        Me.DgvActPendientes.RowHeadersVisible = False
        Me.DgvActPendientes.Size = New System.Drawing.Size(569, 390)
        Me.DgvActPendientes.TabIndex = 0
        '
        'FrmProgMant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 508)
        Me.Controls.Add(Me.PnlActPendiente)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtActividad)
        Me.Controls.Add(Me.CboSistema)
        Me.Controls.Add(Me.CboArea)
        Me.Controls.Add(Me.BtnEliminar)
        Me.Controls.Add(Me.LblActId)
        Me.Controls.Add(Me.TxtIDOT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvDatos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DtAperturaOt)
        Me.Controls.Add(Me.DgvActividades)
        Me.Controls.Add(Me.BtnLlenarActividad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboPlaca)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmProgMant"
        Me.Text = "PROGRAMAR MANTENIMIENTO"
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlActPendiente.ResumeLayout(False)
        Me.PnlActPendiente.PerformLayout()
        CType(Me.DgvActPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents DgvActividades As DataGridView
    Friend WithEvents BtnLlenarActividad As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DtAperturaOt As DateTimePicker
    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents TxtIDOT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents Sistema As DataGridViewTextBoxColumn
    Friend WithEvents Act_id As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents FechaInicio As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents LblActId As Label
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents CboArea As ComboBox
    Friend WithEvents CboSistema As ComboBox
    Friend WithEvents TxtActividad As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents PnlActPendiente As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents BtnCierraAct As Button
    Friend WithEvents DgvActPendientes As DataGridView
End Class
