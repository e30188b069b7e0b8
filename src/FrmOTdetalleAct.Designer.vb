<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOTdetalleAct
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.lblot = New Label()
        Me.Label2 = New Label()
        Me.Lblunidad = New Label()
        Me.Label3 = New Label()
        Me.Lblplaca = New Label()
        Me.Label4 = New Label()
        Me.lblactividad = New Label()
        Me.Label5 = New Label()
        Me.LblPlan = New Label()
        Me.Label6 = New Label()
        Me.txtactividad = New TextBox()
        Me.Label7 = New Label()
        Me.DtFechaini = New DateTimePicker()
        Me.Label8 = New Label()
        Me.dtfechafin = New DateTimePicker()
        Me.Label9 = New Label()
        Me.txtdias = New TextBox()
        Me.Label10 = New Label()
        Me.TxtHoras = New TextBox()
        Me.Label11 = New Label()
        Me.txtkmprog = New TextBox()
        Me.Label12 = New Label()
        Me.TxtObserva = New TextBox()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "OT"
        Me.lblot.BorderStyle = BorderStyle.Fixed3D
        Me.lblot.Location = New Point(60, 12)
        Me.lblot.Size = New Size(80, 20)
        Me.lblot.Name = "lblot"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(150, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Unidad"
        Me.Lblunidad.BorderStyle = BorderStyle.Fixed3D
        Me.Lblunidad.Location = New Point(200, 12)
        Me.Lblunidad.Size = New Size(80, 20)
        Me.Lblunidad.Name = "Lblunidad"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(290, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Placa"
        Me.Lblplaca.BorderStyle = BorderStyle.Fixed3D
        Me.Lblplaca.Location = New Point(335, 12)
        Me.Lblplaca.Size = New Size(90, 20)
        Me.Lblplaca.Name = "Lblplaca"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(12, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Id Act."
        Me.lblactividad.BorderStyle = BorderStyle.Fixed3D
        Me.lblactividad.Location = New Point(60, 40)
        Me.lblactividad.Size = New Size(80, 20)
        Me.lblactividad.Name = "lblactividad"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(150, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Plan"
        Me.LblPlan.BorderStyle = BorderStyle.Fixed3D
        Me.LblPlan.Location = New Point(200, 40)
        Me.LblPlan.Size = New Size(225, 20)
        Me.LblPlan.Name = "LblPlan"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(12, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Actividad"
        Me.txtactividad.ReadOnly = True
        Me.txtactividad.Location = New Point(80, 68)
        Me.txtactividad.Size = New Size(345, 40)
        Me.txtactividad.Name = "txtactividad"
        Me.txtactividad.TabIndex = 0
        Me.txtactividad.Multiline = True
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(12, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "F. Inicio"
        Me.DtFechaini.Format = DateTimePickerFormat.Short
        Me.DtFechaini.Location = New Point(80, 116)
        Me.DtFechaini.Size = New Size(120, 20)
        Me.DtFechaini.Name = "DtFechaini"
        Me.DtFechaini.TabIndex = 1
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(215, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "F. Termino"
        Me.dtfechafin.Format = DateTimePickerFormat.Short
        Me.dtfechafin.Location = New Point(290, 116)
        Me.dtfechafin.Size = New Size(135, 20)
        Me.dtfechafin.Name = "dtfechafin"
        Me.dtfechafin.TabIndex = 2
        Me.Label9.AutoSize = True
        Me.Label9.Location = New Point(12, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Nro Dias"
        Me.txtdias.Location = New Point(80, 144)
        Me.txtdias.Size = New Size(60, 20)
        Me.txtdias.Name = "txtdias"
        Me.txtdias.TabIndex = 3
        Me.Label10.AutoSize = True
        Me.Label10.Location = New Point(150, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Horas"
        Me.TxtHoras.Location = New Point(200, 144)
        Me.TxtHoras.Size = New Size(60, 20)
        Me.TxtHoras.Name = "TxtHoras"
        Me.TxtHoras.TabIndex = 4
        Me.Label11.AutoSize = True
        Me.Label11.Location = New Point(275, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Km Prog."
        Me.txtkmprog.ReadOnly = True
        Me.txtkmprog.Location = New Point(335, 144)
        Me.txtkmprog.Size = New Size(90, 20)
        Me.txtkmprog.Name = "txtkmprog"
        Me.txtkmprog.TabIndex = 5
        Me.Label12.AutoSize = True
        Me.Label12.Location = New Point(12, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Observacion"
        Me.TxtObserva.Location = New Point(80, 172)
        Me.TxtObserva.Size = New Size(345, 60)
        Me.TxtObserva.Name = "TxtObserva"
        Me.TxtObserva.TabIndex = 6
        Me.TxtObserva.Multiline = True
        Me.BtnGuardar.Location = New Point(240, 242)
        Me.BtnGuardar.Size = New Size(90, 29)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 7
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(335, 242)
        Me.BtnCerrar.Size = New Size(90, 29)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 8
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(440, 282)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.TxtObserva)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtkmprog)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtHoras)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtdias)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dtfechafin)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DtFechaini)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtactividad)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblPlan)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblactividad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lblplaca)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lblunidad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblot)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmOTdetalleAct"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Detalle de Actividad"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lblot As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Lblunidad As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lblplaca As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblactividad As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblPlan As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtactividad As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DtFechaini As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents dtfechafin As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents txtdias As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtHoras As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtkmprog As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtObserva As TextBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
End Class
