<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdentificador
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtnro = New System.Windows.Forms.TextBox()
        Me.txtcapacidad = New System.Windows.Forms.TextBox()
        Me.cboestado = New System.Windows.Forms.ComboBox()
        Me.btnaceptar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(104, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Capacidad"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(208, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Estado"
        '
        'txtnro
        '
        Me.txtnro.Location = New System.Drawing.Point(12, 16)
        Me.txtnro.Name = "txtnro"
        Me.txtnro.Size = New System.Drawing.Size(89, 20)
        Me.txtnro.TabIndex = 4
        '
        'txtcapacidad
        '
        Me.txtcapacidad.Location = New System.Drawing.Point(107, 16)
        Me.txtcapacidad.Name = "txtcapacidad"
        Me.txtcapacidad.Size = New System.Drawing.Size(100, 20)
        Me.txtcapacidad.TabIndex = 1
        '
        'cboestado
        '
        Me.cboestado.AutoCompleteCustomSource.AddRange(New String() {"Vigente", "Terminado"})
        Me.cboestado.FormattingEnabled = True
        Me.cboestado.Items.AddRange(New Object() {"En Proceso", "Terminado"})
        Me.cboestado.Location = New System.Drawing.Point(211, 15)
        Me.cboestado.Name = "cboestado"
        Me.cboestado.Size = New System.Drawing.Size(139, 21)
        Me.cboestado.TabIndex = 6
        Me.cboestado.Text = "En Proceso"
        '
        'btnaceptar
        '
        Me.btnaceptar.Location = New System.Drawing.Point(87, 59)
        Me.btnaceptar.Name = "btnaceptar"
        Me.btnaceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnaceptar.TabIndex = 7
        Me.btnaceptar.Text = "Aceptar"
        Me.btnaceptar.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(211, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmIdentificador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(355, 88)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnaceptar)
        Me.Controls.Add(Me.cboestado)
        Me.Controls.Add(Me.txtcapacidad)
        Me.Controls.Add(Me.txtnro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIdentificador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NUEVO IDENTIFICADOR"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtnro As TextBox
    Friend WithEvents txtcapacidad As TextBox
    Friend WithEvents cboestado As ComboBox
    Friend WithEvents btnaceptar As Button
    Friend WithEvents Button2 As Button
End Class
