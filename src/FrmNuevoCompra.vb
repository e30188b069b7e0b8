''' <summary>
''' New or edited purchase (Compras). FrmCompras fills the fields from V_Compras and calls Show to
''' edit, or calls ShowDialog for a new one. Area, unit and warehouse come from the order and are
''' only shown; detraction and retention are set on the expense (FrmNuevoEgreso).
''' </summary>
Public Class FrmNuevoCompra
    Private Sub FrmNuevoCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' FrmCompras' grid writes the selected id here even before Nuevo, so a modal opening drops it.
        If Modal Then txtIdNroCompra.Text = ""
        LlenarCombo(cboCentroCosto, "Select cc_nombre From CCostos Where cc_estado='Activo' Order by 1")
        LlenarCombo(cboProveedor, "Select prov_nombre From Proveedores Where prov_estado='Activo' Order by 1")
        LlenarCombo(cboFormaPago, "Select forma_nombre From FormaPago Order by 1")
        LlenarCombo(cboTipoDoc, "Select tipodoc_nombre From TipoDocumento Where tipodoc_cod is not null Order by 1")
    End Sub

    Private Function Id(sql As String, valor As String) As Integer
        Return Val("" & EjecutarSql(sql, "@x", valor))
    End Function

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If cboProveedor.Text = "" Or cboTipomoneda.Text = "" Or cboEstado.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' One document text, e.g. F001-123, as FrmIngFact stores it in oc_factura.
        Dim factura As String = If(txtSerieFactura.Text.Trim = "", "", txtSerieFactura.Text.Trim & "-") & txtNroFactura.Text.Trim
        ' oc_tipodocumento holds tipodoc_cod, as in FrmIngFact.
        Dim pares() As Object = {"@id", Val(txtIdNroCompra.Text), "@ped", Val(txtIdNroPedido.Text), "@fec", DtFechaCompra.Value,
            "@tped", cboTipoPedido.Text, "@cc", Id("Select cc_id From CCostos Where cc_nombre=@x", cboCentroCosto.Text),
            "@coti", txtnrocoti.Text, "@guia", txtNroGuia.Text, "@corr", Val(txtCorrelativoOC.Text),
            "@prov", Id("Select prov_id From Proveedores Where prov_nombre=@x", cboProveedor.Text), "@mon", cboTipomoneda.Text,
            "@tc", Val(txtTC.Text), "@fp", Id("Select forma_id From FormaPago Where forma_nombre=@x", cboFormaPago.Text),
            "@td", Id("Select tipodoc_cod From TipoDocumento Where tipodoc_nombre=@x", cboTipoDoc.Text), "@fac", factura,
            "@monto", Val(txtMonto.Text), "@est", cboEstado.Text, "@serie", Format(DtFechaCompra.Value, "yyyy"), "@us", Xus, "@loc", xlocal}
        If Val(txtIdNroCompra.Text) > 0 Then
            EjecutarSql("Update Compras Set oc_ped_id=@ped,oc_fechacompra=@fec,oc_tipopedido=@tped,oc_cc_id=@cc,oc_nrocotprov=@coti,oc_guia=@guia," &
                "oc_correlativo=@corr,oc_prov_id=@prov,oc_tipomoneda=@mon,oc_tc=@tc,oc_formapago_id=@fp,oc_tipodocumento=@td,oc_factura=@fac," &
                "oc_monto=@monto,oc_estado=@est Where oc_id=@id", pares)
        Else
            txtIdNroCompra.Text = "" & EjecutarSql("Insert Into Compras (oc_id,oc_ped_id,oc_fechacompra,oc_tipopedido,oc_cc_id,oc_nrocotprov,oc_guia," &
                "oc_correlativo,oc_prov_id,oc_tipomoneda,oc_tc,oc_formapago_id,oc_tipodocumento,oc_factura,oc_monto,oc_estado,oc_estadopago,oc_serie," &
                "oc_usuariolog,oc_locallog) Select isnull(max(oc_id),0)+1,@ped,@fec,@tped,@cc,@coti,@guia,@corr,@prov,@mon,@tc," &
                "@fp,@td,@fac,@monto,@est,'Pendiente',@serie,@us,@loc From Compras; Select max(oc_id) From Compras", pares)
        End If
        MsgBox("Compra " & txtIdNroCompra.Text & " guardada", MsgBoxStyle.Information, "Compras")
        Close()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
