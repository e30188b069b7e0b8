<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClaseArticulos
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
        Me.DgvClaseArticulo = New System.Windows.Forms.DataGridView()
        Me.TxtBusqueda = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkReport = New System.Windows.Forms.CheckBox()
        Me.TxtHaber = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDebe = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtClase = New System.Windows.Forms.TextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtCodTrib = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.clas_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clas_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Haber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodTrib = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DgvClaseArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvClaseArticulo
        '
        Me.DgvClaseArticulo.AllowUserToAddRows = False
        Me.DgvClaseArticulo.AllowUserToDeleteRows = False
        Me.DgvClaseArticulo.AllowUserToOrderColumns = True
        Me.DgvClaseArticulo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvClaseArticulo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clas_id, Me.clas_nombre, Me.Debe, Me.Haber, Me.Rpt, Me.CodTrib})
        Me.DgvClaseArticulo.Location = New System.Drawing.Point(3, 168)
        Me.DgvClaseArticulo.Name = "DgvClaseArticulo"
        Me.DgvClaseArticulo.ReadOnly = True
        Me.DgvClaseArticulo.RowHeadersVisible = False
        Me.DgvClaseArticulo.Size = New System.Drawing.Size(554, 260)
        Me.DgvClaseArticulo.TabIndex = 61
        '
        'TxtBusqueda
        '
        Me.TxtBusqueda.Location = New System.Drawing.Point(101, 136)
        Me.TxtBusqueda.Name = "TxtBusqueda"
        Me.TxtBusqueda.Size = New System.Drawing.Size(453, 20)
        Me.TxtBusqueda.TabIndex = 60
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(8, 131)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(90, 30)
        Me.BtnBuscar.TabIndex = 59
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(461, 37)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(90, 29)
        Me.BtnGuardar.TabIndex = 58
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(461, 103)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 29)
        Me.BtnCerrar.TabIndex = 57
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(461, 4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(90, 29)
        Me.BtnNuevo.TabIndex = 56
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.Location = New System.Drawing.Point(461, 70)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(90, 29)
        Me.BtnModifica.TabIndex = 55
        Me.BtnModifica.Text = "&Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtCodTrib)
        Me.GroupBox1.Controls.Add(Me.ChkReport)
        Me.GroupBox1.Controls.Add(Me.TxtHaber)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtDebe)
        Me.GroupBox1.Controls.Add(Me.TxtClase)
        Me.GroupBox1.Controls.Add(Me.TxtId)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 133)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        '
        'ChkReport
        '
        Me.ChkReport.AutoSize = True
        Me.ChkReport.Location = New System.Drawing.Point(338, 102)
        Me.ChkReport.Name = "ChkReport"
        Me.ChkReport.Size = New System.Drawing.Size(105, 21)
        Me.ChkReport.TabIndex = 56
        Me.ChkReport.Text = "Reporteable"
        Me.ChkReport.UseVisualStyleBackColor = True
        '
        'TxtHaber
        '
        Me.TxtHaber.Location = New System.Drawing.Point(328, 71)
        Me.TxtHaber.Name = "TxtHaber"
        Me.TxtHaber.Size = New System.Drawing.Size(115, 23)
        Me.TxtHaber.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(271, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Haber :"
        '
        'TxtDebe
        '
        Me.TxtDebe.Location = New System.Drawing.Point(112, 71)
        Me.TxtDebe.Name = "TxtDebe"
        Me.TxtDebe.Size = New System.Drawing.Size(115, 23)
        Me.TxtDebe.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(65, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 17)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Debe :"
        '
        'TxtClase
        '
        Me.TxtClase.Location = New System.Drawing.Point(112, 41)
        Me.TxtClase.Name = "TxtClase"
        Me.TxtClase.Size = New System.Drawing.Size(331, 23)
        Me.TxtClase.TabIndex = 51
        '
        'TxtId
        '
        Me.TxtId.ForeColor = System.Drawing.Color.Red
        Me.TxtId.Location = New System.Drawing.Point(112, 11)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(81, 23)
        Me.TxtId.TabIndex = 44
        Me.TxtId.Text = "(Automático)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Clase_ID :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 17)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Nombre Clase :"
        '
        'TxtCodTrib
        '
        Me.TxtCodTrib.Location = New System.Drawing.Point(112, 101)
        Me.TxtCodTrib.Name = "TxtCodTrib"
        Me.TxtCodTrib.Size = New System.Drawing.Size(115, 23)
        Me.TxtCodTrib.TabIndex = 58
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 17)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Cod. Tributario :"
        '
        'clas_id
        '
        Me.clas_id.DataPropertyName = "clas_id"
        Me.clas_id.HeaderText = "ID"
        Me.clas_id.Name = "clas_id"
        Me.clas_id.ReadOnly = True
        Me.clas_id.Width = 30
        '
        'clas_nombre
        '
        Me.clas_nombre.DataPropertyName = "clas_nombre"
        Me.clas_nombre.HeaderText = "Nombre"
        Me.clas_nombre.Name = "clas_nombre"
        Me.clas_nombre.ReadOnly = True
        Me.clas_nombre.Width = 250
        '
        'Debe
        '
        Me.Debe.DataPropertyName = "clas_ctaDebe"
        Me.Debe.HeaderText = "Debe"
        Me.Debe.Name = "Debe"
        Me.Debe.ReadOnly = True
        Me.Debe.Width = 90
        '
        'Haber
        '
        Me.Haber.DataPropertyName = "clas_ctaHaber"
        Me.Haber.HeaderText = "Haber"
        Me.Haber.Name = "Haber"
        Me.Haber.ReadOnly = True
        Me.Haber.Width = 90
        '
        'Rpt
        '
        Me.Rpt.DataPropertyName = "clas_sistcont"
        Me.Rpt.HeaderText = "Rpt"
        Me.Rpt.MinimumWidth = 2
        Me.Rpt.Name = "Rpt"
        Me.Rpt.ReadOnly = True
        Me.Rpt.Width = 2
        '
        'CodTrib
        '
        Me.CodTrib.DataPropertyName = "clas_CodTributo"
        Me.CodTrib.HeaderText = "Cod Trib"
        Me.CodTrib.Name = "CodTrib"
        Me.CodTrib.ReadOnly = True
        Me.CodTrib.Width = 70
        '
        'FrmClaseArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 437)
        Me.Controls.Add(Me.DgvClaseArticulo)
        Me.Controls.Add(Me.TxtBusqueda)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmClaseArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clase de Articulos"
        CType(Me.DgvClaseArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvClaseArticulo As System.Windows.Forms.DataGridView
    Friend WithEvents TxtBusqueda As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents BtnModifica As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtClase As System.Windows.Forms.TextBox
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtHaber As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDebe As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkReport As System.Windows.Forms.CheckBox
    Friend WithEvents TxtCodTrib As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents clas_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clas_nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Haber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodTrib As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
