<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCronometroActividad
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New Timer(Me.components)
        Me.Label1 = New Label()
        Me.LblID = New Label()
        Me.Label2 = New Label()
        Me.LblTiempo = New Label()
        Me.LblCrono = New Label()
        Me.btnIniciar = New Button()
        Me.BtnPause = New Button()
        Me.BtnStop = New Button()
        Me.BtnCerrar = New Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Actividad"
        Me.LblID.BorderStyle = BorderStyle.Fixed3D
        Me.LblID.Location = New Point(120, 12)
        Me.LblID.Size = New Size(80, 20)
        Me.LblID.Name = "LblID"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Horas acumuladas"
        Me.LblTiempo.BorderStyle = BorderStyle.Fixed3D
        Me.LblTiempo.Location = New Point(120, 40)
        Me.LblTiempo.Size = New Size(80, 20)
        Me.LblTiempo.Name = "LblTiempo"
        Me.LblCrono.BorderStyle = BorderStyle.Fixed3D
        Me.LblCrono.Location = New Point(12, 72)
        Me.LblCrono.Size = New Size(376, 50)
        Me.LblCrono.Name = "LblCrono"
        Me.LblCrono.Text = "00:00:00"
        Me.LblCrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!)
        Me.LblCrono.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIniciar.Location = New Point(12, 140)
        Me.btnIniciar.Size = New Size(90, 30)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.TabIndex = 0
        Me.btnIniciar.Text = "&Iniciar"
        Me.btnIniciar.UseVisualStyleBackColor = True
        Me.BtnPause.Location = New Point(107, 140)
        Me.BtnPause.Size = New Size(90, 30)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.TabIndex = 1
        Me.BtnPause.Text = "&Pausa"
        Me.BtnPause.UseVisualStyleBackColor = True
        Me.BtnStop.Location = New Point(202, 140)
        Me.BtnStop.Size = New Size(90, 30)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.TabIndex = 2
        Me.BtnStop.Text = "&Terminar"
        Me.BtnStop.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(298, 140)
        Me.BtnCerrar.Size = New Size(90, 30)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 3
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.Timer1.Interval = 1000
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(400, 190)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.BtnPause)
        Me.Controls.Add(Me.btnIniciar)
        Me.Controls.Add(Me.LblCrono)
        Me.Controls.Add(Me.LblTiempo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblID)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmCronometroActividad"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Tiempo de Actividad"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LblID As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblTiempo As Label
    Friend WithEvents LblCrono As Label
    Friend WithEvents btnIniciar As Button
    Friend WithEvents BtnPause As Button
    Friend WithEvents BtnStop As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents Timer1 As Timer
End Class
