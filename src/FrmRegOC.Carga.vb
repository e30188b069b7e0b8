Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the supplier and payment-form combos, lists the orders in state Cotizacion, and hides
    ''' the exchange-date panel.
    ''' </summary>
    Private Sub FrmRegCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cad = "Select prov_nombre from Proveedores where prov_estado='Activo'"
        cls.LlenarCBO(CboProveedor, cad)
        cad = "Select forma_nombre from FormaPago"
        cls.LlenarCBO(CboFormaPago, cad)
        xestado = "Cotizacion"
        verpedidoexam(xestado)
        PnlFechaCambio.Visible = False

    End Sub

    Private Sub CboProveedor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboProveedor.SelectedIndexChanged
        Dim Para As String
        Para = CboProveedor.Text
        ' Single quotes are doubled so a name containing an apostrophe stays a valid SQL literal.
        Para = Para.Replace("'", "''")
        cad = "Select prov_doc from Proveedores where prov_nombre='" + Para + "'"
        TxtRuc.Text = cls.buscarDatostr(cad)


    End Sub

    ''' <summary>
    ''' Handles BtnImprimir. It optionally finalizes the order, prints it, and then reloads the
    ''' list.
    ''' </summary>
    Private Sub BtnModAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Dim xProve, xcons As String
        Dim xoc As Long
        Dim xsumaoc As Double
        Dim xNropedido As Long
        xProve = TxtRuc.Text
        xcons = "Select Contacto from V_Proveedor Where NroRuc='" + xProve.Replace("'", "''") + "'"
        Dim xresponsable As String
        ' The supplier contact is found through the RUC in TxtRuc, which
        ' CboProveedor_SelectedIndexChanged keeps in step with the chosen supplier.
        xresponsable = cls.buscarDatostr(xcons)

        Dim resp As String
        xoc = Val(TxtNroC.Text)
        xNropedido = Val(TxtNroPedido.Text)

        resp = MsgBox("Desea Finalizar proceso de la Orden", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "MOVER REGISTRO")
        Dim ffechaoc As String
        ffechaoc = Format(DTFechaOC.Value, "yyyyMMdd HH:mm")
        'suma item
        xcons = "SELECT isnull(  sum(Importe),0) FROM V_DTPedidos WHERE (estadodetalle = 'OC' or estadodetalle = 'AUTORIZADO' or estadodetalle='REGISTRADO' or estadodetalle='FACTURADO') AND NroOC=" & CStr(xoc)
        ' Sums Importe over the detail lines in states OC, AUTORIZADO, REGISTRADO or FACTURADO;
        ' isnull gives 0 when there are none. The total is shown even if the user answers No.
        xsumaoc = cls.buscarDato(xcons)
        TxtTotalOC.Text = xsumaoc
        ' Only a Yes writes FINALIZADO, the total and the order date. The report opens either way.
        If resp = vbYes Then
            xcons = "UPDATE COMPRAS SET OC_USUARIOAUTORIZA='FINALIZADO', Oc_monto='" & CStr(xsumaoc) & "', Oc_fechaorden='" & ffechaoc & "' WHERE OC_ID=" & CStr(xoc)
            cls.actualizaDato(xcons)
        End If
        ' frmRepOC receives the order id and contact before it is shown.
        frmRepOC.oc_id = xoc
        frmRepOC.contacto = xresponsable
        frmRepOC.ShowDialog()

        Try
            Dim i As Long = -1
            ' Remembers the selected row's index and reselects the same position after the reload.
            ' An index beyond the reloaded rows raises inside the Try and is ignored.
            If Me.DgvRegMov.CurrentRow IsNot Nothing Then i = Me.DgvRegMov.CurrentRow.Index
            verpedidoexam(xestado)
            If i >= 0 Then
                Me.DgvRegMov.Rows(i).Selected = True
                Me.DgvRegMov.CurrentCell = DgvRegMov.Rows(i).Cells(0)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
