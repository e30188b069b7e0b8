<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmNuevoCompra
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
        Me.txtIdNroCompra = New TextBox()
        Me.Label2 = New Label()
        Me.DtFechaCompra = New DateTimePicker()
        Me.Label3 = New Label()
        Me.txtIdNroPedido = New TextBox()
        Me.Label4 = New Label()
        Me.cboTipoPedido = New ComboBox()
        Me.Label5 = New Label()
        Me.cboareataller = New ComboBox()
        Me.Label6 = New Label()
        Me.cboCentroCosto = New ComboBox()
        Me.Label7 = New Label()
        Me.cboUnidad = New ComboBox()
        Me.Label8 = New Label()
        Me.cboAlmacen = New ComboBox()
        Me.Label9 = New Label()
        Me.txtnrocoti = New TextBox()
        Me.Label10 = New Label()
        Me.txtNroGuia = New TextBox()
        Me.Label11 = New Label()
        Me.txtCorrelativoOC = New TextBox()
        Me.Label12 = New Label()
        Me.cboProveedor = New ComboBox()
        Me.Label13 = New Label()
        Me.cboTipomoneda = New ComboBox()
        Me.Label14 = New Label()
        Me.txtTC = New TextBox()
        Me.Label15 = New Label()
        Me.cboFormaPago = New ComboBox()
        Me.Label16 = New Label()
        Me.cboTipoDoc = New ComboBox()
        Me.Label17 = New Label()
        Me.txtSerieFactura = New TextBox()
        Me.Label18 = New Label()
        Me.txtNroFactura = New TextBox()
        Me.Label19 = New Label()
        Me.txtMonto = New TextBox()
        Me.chkdetraccion = New CheckBox()
        Me.txtdetraccion = New TextBox()
        Me.chkRetencion = New CheckBox()
        Me.txtRetencion = New TextBox()
        Me.Label20 = New Label()
        Me.cboEstado = New ComboBox()
        Me.BtnGuardar = New Button()
        Me.BtnCerrar = New Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nro Compra"
        Me.txtIdNroCompra.ReadOnly = True
        Me.txtIdNroCompra.Location = New Point(115, 15)
        Me.txtIdNroCompra.Size = New Size(80, 21)
        Me.txtIdNroCompra.Name = "txtIdNroCompra"
        Me.txtIdNroCompra.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Fecha Compra"
        Me.DtFechaCompra.Format = DateTimePickerFormat.Short
        Me.DtFechaCompra.Location = New Point(115, 43)
        Me.DtFechaCompra.Size = New Size(210, 21)
        Me.DtFechaCompra.Name = "DtFechaCompra"
        Me.DtFechaCompra.TabIndex = 1
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nro Pedido"
        Me.txtIdNroPedido.Location = New Point(115, 71)
        Me.txtIdNroPedido.Size = New Size(210, 21)
        Me.txtIdNroPedido.Name = "txtIdNroPedido"
        Me.txtIdNroPedido.TabIndex = 2
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Tipo Pedido"
        Me.cboTipoPedido.Location = New Point(115, 99)
        Me.cboTipoPedido.Size = New Size(210, 21)
        Me.cboTipoPedido.Name = "cboTipoPedido"
        Me.cboTipoPedido.TabIndex = 3
        Me.cboTipoPedido.Items.AddRange(New Object() {"Compra", "Servicio"})
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Area Taller"
        Me.cboareataller.Location = New Point(115, 127)
        Me.cboareataller.Size = New Size(210, 21)
        Me.cboareataller.Name = "cboareataller"
        Me.cboareataller.TabIndex = 4
        Me.cboareataller.Enabled = False
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Centro Costo"
        Me.cboCentroCosto.Location = New Point(115, 155)
        Me.cboCentroCosto.Size = New Size(210, 21)
        Me.cboCentroCosto.Name = "cboCentroCosto"
        Me.cboCentroCosto.TabIndex = 5
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Unidad"
        Me.cboUnidad.Location = New Point(115, 183)
        Me.cboUnidad.Size = New Size(210, 21)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.TabIndex = 6
        Me.cboUnidad.Enabled = False
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(12, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Almacen"
        Me.cboAlmacen.Location = New Point(115, 211)
        Me.cboAlmacen.Size = New Size(210, 21)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.TabIndex = 7
        Me.cboAlmacen.Enabled = False
        Me.Label9.AutoSize = True
        Me.Label9.Location = New Point(12, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Nro Cotizacion"
        Me.txtnrocoti.Location = New Point(115, 239)
        Me.txtnrocoti.Size = New Size(210, 21)
        Me.txtnrocoti.Name = "txtnrocoti"
        Me.txtnrocoti.TabIndex = 8
        Me.Label10.AutoSize = True
        Me.Label10.Location = New Point(12, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Nro Guia"
        Me.txtNroGuia.Location = New Point(115, 267)
        Me.txtNroGuia.Size = New Size(210, 21)
        Me.txtNroGuia.Name = "txtNroGuia"
        Me.txtNroGuia.TabIndex = 9
        Me.Label11.AutoSize = True
        Me.Label11.Location = New Point(12, 298)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Correlativo OC"
        Me.txtCorrelativoOC.Location = New Point(115, 295)
        Me.txtCorrelativoOC.Size = New Size(210, 21)
        Me.txtCorrelativoOC.Name = "txtCorrelativoOC"
        Me.txtCorrelativoOC.TabIndex = 10
        Me.Label12.AutoSize = True
        Me.Label12.Location = New Point(345, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Proveedor"
        Me.cboProveedor.Location = New Point(450, 15)
        Me.cboProveedor.Size = New Size(210, 21)
        Me.cboProveedor.Name = "cboProveedor"
        Me.cboProveedor.TabIndex = 11
        Me.Label13.AutoSize = True
        Me.Label13.Location = New Point(345, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Moneda"
        Me.cboTipomoneda.Location = New Point(450, 43)
        Me.cboTipomoneda.Size = New Size(210, 21)
        Me.cboTipomoneda.Name = "cboTipomoneda"
        Me.cboTipomoneda.TabIndex = 12
        Me.cboTipomoneda.Items.AddRange(New Object() {"SOLES", "DOLAR"})
        Me.Label14.AutoSize = True
        Me.Label14.Location = New Point(345, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Tipo Cambio"
        Me.txtTC.Location = New Point(450, 71)
        Me.txtTC.Size = New Size(210, 21)
        Me.txtTC.Name = "txtTC"
        Me.txtTC.TabIndex = 13
        Me.Label15.AutoSize = True
        Me.Label15.Location = New Point(345, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Forma Pago"
        Me.cboFormaPago.Location = New Point(450, 99)
        Me.cboFormaPago.Size = New Size(210, 21)
        Me.cboFormaPago.Name = "cboFormaPago"
        Me.cboFormaPago.TabIndex = 14
        Me.Label16.AutoSize = True
        Me.Label16.Location = New Point(345, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Tipo Documento"
        Me.cboTipoDoc.Location = New Point(450, 127)
        Me.cboTipoDoc.Size = New Size(210, 21)
        Me.cboTipoDoc.Name = "cboTipoDoc"
        Me.cboTipoDoc.TabIndex = 15
        Me.Label17.AutoSize = True
        Me.Label17.Location = New Point(345, 158)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Serie"
        Me.txtSerieFactura.Location = New Point(450, 155)
        Me.txtSerieFactura.Size = New Size(210, 21)
        Me.txtSerieFactura.Name = "txtSerieFactura"
        Me.txtSerieFactura.TabIndex = 16
        Me.Label18.AutoSize = True
        Me.Label18.Location = New Point(345, 186)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Nro Documento"
        Me.txtNroFactura.Location = New Point(450, 183)
        Me.txtNroFactura.Size = New Size(210, 21)
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.TabIndex = 17
        Me.Label19.AutoSize = True
        Me.Label19.Location = New Point(345, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Monto"
        Me.txtMonto.Location = New Point(450, 211)
        Me.txtMonto.Size = New Size(210, 21)
        Me.txtMonto.Name = "txtMonto"
        Me.txtMonto.TabIndex = 18
        Me.chkdetraccion.Location = New Point(345, 239)
        Me.chkdetraccion.Size = New Size(100, 20)
        Me.chkdetraccion.Name = "chkdetraccion"
        Me.chkdetraccion.TabIndex = 19
        Me.chkdetraccion.Text = "Detraccion %"
        Me.chkdetraccion.Enabled = False
        Me.txtdetraccion.Location = New Point(450, 239)
        Me.txtdetraccion.Size = New Size(80, 21)
        Me.txtdetraccion.Name = "txtdetraccion"
        Me.txtdetraccion.TabIndex = 20
        Me.txtdetraccion.ReadOnly = True
        Me.chkRetencion.Location = New Point(345, 267)
        Me.chkRetencion.Size = New Size(100, 20)
        Me.chkRetencion.Name = "chkRetencion"
        Me.chkRetencion.TabIndex = 21
        Me.chkRetencion.Text = "Retencion %"
        Me.chkRetencion.Enabled = False
        Me.txtRetencion.Location = New Point(450, 267)
        Me.txtRetencion.Size = New Size(80, 21)
        Me.txtRetencion.Name = "txtRetencion"
        Me.txtRetencion.TabIndex = 22
        Me.txtRetencion.ReadOnly = True
        Me.Label20.AutoSize = True
        Me.Label20.Location = New Point(345, 298)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Estado"
        Me.cboEstado.Location = New Point(450, 295)
        Me.cboEstado.Size = New Size(210, 21)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.TabIndex = 23
        Me.cboEstado.Items.AddRange(New Object() {"Cotizacion", "OC", "OrdenDirecta", "AUTORIZADO", "REGISTRADO", "FACTURADO", "SUSTENTADO", "ANULADO OC"})
        Me.BtnGuardar.Location = New Point(464, 325)
        Me.BtnGuardar.Size = New Size(90, 29)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.TabIndex = 24
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnCerrar.Location = New Point(570, 325)
        Me.BtnCerrar.Size = New Size(90, 29)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.TabIndex = 25
        Me.BtnCerrar.Text = "&Salir"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(672, 366)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtRetencion)
        Me.Controls.Add(Me.chkRetencion)
        Me.Controls.Add(Me.txtdetraccion)
        Me.Controls.Add(Me.chkdetraccion)
        Me.Controls.Add(Me.txtMonto)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtSerieFactura)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cboTipoDoc)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cboFormaPago)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtTC)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cboTipomoneda)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cboProveedor)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtCorrelativoOC)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtNroGuia)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtnrocoti)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboCentroCosto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboareataller)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTipoPedido)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIdNroPedido)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtFechaCompra)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtIdNroCompra)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmNuevoCompra"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Compra"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtIdNroCompra As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DtFechaCompra As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIdNroPedido As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cboTipoPedido As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cboareataller As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboCentroCosto As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cboUnidad As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cboAlmacen As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtnrocoti As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtNroGuia As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCorrelativoOC As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cboProveedor As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cboTipomoneda As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtTC As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cboFormaPago As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cboTipoDoc As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtSerieFactura As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtNroFactura As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtMonto As TextBox
    Friend WithEvents chkdetraccion As CheckBox
    Friend WithEvents txtdetraccion As TextBox
    Friend WithEvents chkRetencion As CheckBox
    Friend WithEvents txtRetencion As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents cboEstado As ComboBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
End Class
