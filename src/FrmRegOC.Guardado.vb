' Edits and saves a purchase order (OC) for the selected workshop request. Saving writes the order
' header to Compras and moves the request and its detail lines to OC states. It then deletes and
' rebuilds the ProvisionPagos payment schedule, one row per installment. The form can also export
' request details to Excel and set COTIZACION, cancel or restore an order, and filter the grid
' through the shared xestado. After each state change it reloads with verpedidoexam(xestado) and
' reselects the row index that was current before the reload.
Imports System.Drawing.Color
Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Nothing is saved here; it only unlocks the detail and OC groups. An AUTORIZADO row needs
    ''' confirmation first, because changing it means the request must be authorized again.
    ''' </summary>
    Private Sub BtnGenOC_Click(sender As Object, e As EventArgs) Handles BtnGenOC.Click
        Dim cadp As String = ""
        cadp = DgvRegMov("estado", DgvRegMov.CurrentCell.RowIndex).Value
        If cadp = "AUTORIZADO" Then
            If MsgBox("El Pedido esta Autorizado, Desea Realizar cambios?" & vbCrLf & "Advertencia: El Pedido deberá ser AUTORIZADO nuevamente", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ADVERTENCIA") = MsgBoxResult.No Then Exit Sub
        End If
        grpdetalles.Enabled = True
        grpOC.Enabled = True
    End Sub

    Private Sub BtnGuardaOC_Click(sender As Object, e As EventArgs) Handles BtnGuardaOC.Click
        ' Val yields 0 for blank or non-numeric text, so an empty total is rejected the same way
        ' as a real zero.
        If Val(TxtTotalOC.Text) = 0 Then
            MsgBox("OC Tiene Monto 0 Revise COTIZACION", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If
        'Guardar OC 
        Dim nrocuotas As Byte
        ' nrocuotas is a Byte, so counts above 255 fail on assignment. A blank or zero count is
        ' treated as a single payment.
        nrocuotas = Val(TxtNroCuotas.Text)
        If nrocuotas = 0 Then nrocuotas = 1
        Dim nnumcuota As Double = Val(TxtTotalOC.Text)
        ' The total is split evenly across installments; for example, a total of 1000 with 4
        ' cuotas gives 250 per row.
        Dim nimpcuota As Double = nnumcuota / nrocuotas
        Dim nroc As Long
        If nimpcuota = 0 Then
            MsgBox("OC Tiene Monto 0 Revise COTIZACION", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If
        Dim idoc As Long
        idoc = Val(TxtIdOC.Text.Trim)
        ' nroc is used both as Compras.oc_id and as ProvisionPagos.Prov_origen_id, which links the
        ' order to its schedule.
        nroc = Val(TxtNroC.Text)
        'Validar Si tiene provision de pagos 
        Dim ix As Byte
        ix = cls.buscarDato("Select isnull (count(prov_id),0) from ProvisionPagos where Prov_origen_id=" & nroc)

        ' Declining here stops the save before anything is written; accepting lets the existing
        ' schedule be deleted further down.
        If ix > 0 Then
            If MsgBox("La OC ya cuenta con Provisión de Pagos Desea Reprogramar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ADVERTENCIA") = MsgBoxResult.No Then Exit Sub
        End If
        Dim ncc As Integer
        ' The order's cost-center id is copied into every provision row inserted below.
        ncc = cls.buscarCodigo("Select oc_cc_id From Compras Where oc_id=" & nroc)
        Dim fechaorden As String
        fechaorden = Format(DTFechaOC.Value, "yyyyMMdd HH:mm")
        Dim xano As String
        xano = Format(DTFechaOC.Value, "yyyy")
        Dim xruc As String
        xruc = TxtRuc.Text.Trim
        Dim idproveedor As Integer, xtipomoneda As String
        Dim xtipofpago As String
        xtipofpago = CboFormaPago.Text
        Dim xdetfpago As String
        xdetfpago = TxtDetFrmPago.Text
        ' buscar id forma de pago y procesar 
        Dim xid_fpago As Byte
        ' Apostrophes in the name are doubled so the SQL literal stays intact. An id of 0 or less
        ' aborts the save at the check below.
        xid_fpago = cls.buscarid("Select forma_id from formapago where forma_nombre='" & Replace(xtipofpago, "'", "''") & "'")
        Dim nnrocot As Integer = Val(TxtNroCuotas.Text)
        Dim ncotizaprv As String
        ncotizaprv = TxtCotizaProv.Text
        Dim ntc As Double
        ntc = Val(TxtTC.Text)
        If xid_fpago <= 0 Then
            MsgBox("Determinar Forma de Pago", MsgBoxStyle.Information, "Falta Forma de Pago")
            Exit Sub
        End If
        ' A blank exchange rate is stored as 1.
        If ntc = 0 Then ntc = 1
        If OptDolar.Checked = True Then
            xtipomoneda = "DOLAR"
        Else
            xtipomoneda = "SOLES"
        End If
        ' The series is the four-digit order year followed by -PO- when forma_id is 1, and by -OC-
        ' otherwise.
        If xid_fpago = 1 Then xano &= "-PO-" Else xano &= "-OC-"
        idproveedor = cls.buscarid("Select prov_id From Proveedores where prov_doc='" & Replace(xruc, "'", "''") & "'")
        ' The header update also sets Oc_estado to 'OC'. The exchange rate is formatted with the
        ' invariant culture so the decimal separator is always a point, whatever the machine
        ' locale.
        cad = "UPDATE COMPRAS SET Oc_fechaorden='" & fechaorden & "',Oc_prov_id=" & idproveedor & ",Oc_tipomoneda='" &
            xtipomoneda & "', Oc_formapago_id=" & xid_fpago & ", Oc_dtformapago='" & Replace(xdetfpago, "'", "''") & "', Oc_nropagos=" & nnrocot &
            ", Oc_NroCotProv='" & Replace(ncotizaprv, "'", "''") & "', Oc_tc=" & ntc.ToString(System.Globalization.CultureInfo.InvariantCulture) & " ,Oc_estado='OC', Oc_Serie='" & xano & "' where oc_id=" & nroc
        cls.actualizaDato(cad)
        ' Actualizar pedidostaller
        Dim xped As Long
        xped = Val(TxtNroPedido.Text)
        cad = "Select ped_estado from PedidosTaller where Ped_id=" & xped
        Dim xestadoped As String
        xestadoped = cls.buscarDatostr(cad)
        ' Request states map as follows: PENDIENTE becomes PENDIENTE_OC, and AUTORIZADO or
        ' COTIZACION becomes OC. Any other state is left unchanged.
        Select Case xestadoped
            Case "PENDIENTE"
                cad = "UPDATE PEDIDOSTALLER SET ped_estado='PENDIENTE_OC' WHERE PED_ID=" & xped
                cls.actualizaDato(cad)
            Case "AUTORIZADO"
                cad = "UPDATE PEDIDOSTALLER SET ped_estado='OC' WHERE PED_ID=" & xped
                cls.actualizaDato(cad)
            Case "COTIZACION"
                cad = "UPDATE PEDIDOSTALLER SET ped_estado='OC' WHERE PED_ID=" & xped
                cls.actualizaDato(cad)
        End Select
        ' Actualizar Detalles 
        cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='OC' where dtp_oc=" & nroc
        cls.actualizaDato(cad)
        Dim xtipoped As String = cls.buscarDatostr("Select Oc_tipopedido from Compras where oc_id=" & nroc)
        Dim xFpago As String = CboFormaPago.Text

        ' The id and the state are joined with '|' so a single scalar query returns both. The
        ' split puts the id in vide(0) and the state in vide(1).
        cad = "Select cast(prov_id as varchar) +'|' + prov_estado from Provisionpagos where prov_origen_id=" & nroc
        Dim idprov As String = cls.buscarDatostr(cad)
        Dim vide() As String = idprov.Split("|"c)
        Dim nidprov As Long = vide(0)
        Dim p As Long
        Dim est As String
        If nidprov <> 0 Then
            'la provision existe y se debe borrar 
            If (vide(1) = "CANCELADO") Then
                est = MsgBox("Provision ya se encuentra Cancelada " & vbCrLf _
                             & "Desea Eliminar Provison de Pago?", MsgBoxStyle.YesNo, "ELIMINAR PROVISION DE PAGO")
                If est = vbYes Then cls.GuardarDatos("DELETE provisionpagos where prov_origen_id=" & nroc)
            Else
                cls.GuardarDatos("DELETE provisionpagos where prov_origen_id=" & nroc)
            End If
        End If


        For i = 1 To nrocuotas
            ' The id comes from generarCodigo over the current maximum prov_id. It is read inside
            ' the loop so each installment sees the row inserted by the previous pass.
            p = cls.generarCodigo("Select isnull( max(prov_id),0) from ProvisionPagos")
            Dim xfecha As String = Format(Now.Date, "yyyyMMdd")
            Dim xfechaact As String = Format(Now.Date, "yyyyMMdd")
            Dim xmontoadelantado As Integer = 0
            Dim estado As String = "Pendiente"
            Dim norden As Integer = 0
            Dim pedido As String = ""
            'Buscar Dias de Pago del proveedor 
            Dim tipodias As String
            Dim diapago As Byte
            Dim textdias As String = "0"

            ' For LETRAS no rows are inserted in this loop.
            If xFpago.ToUpper <> "LETRAS" Then
                ' Only CONTADO looks up the supplier's payment days; other forms store the text
                ' "0" in that column.
                If xFpago.ToUpper = "CONTADO" Then
                    tipodias = "SELECT prov_diapago FROM Proveedores WHERE prov_id=" & idproveedor
                    diapago = cls.buscarDato(tipodias)
                    textdias = diapago.ToString
                End If

                ' The INSERT has no column list, so its value order must match the ProvisionPagos
                ' table. Each row stores the same nimpcuota and its installment number i; for
                ' example, 3 cuotas on 900 give three rows of 300 numbered 1 to 3.
                cad = "INSERT ProvisionPagos vALUES (" & p & " , '" & xfecha & "' , " & ncc &
                      " , '" & nroc & "' , " & idproveedor & " , " & xmontoadelantado & " ,'', '" & textdias &
                      "' , '" & xfechaact & "' , '" & xtipomoneda & "' , " & nimpcuota.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", '" & estado &
                      "' , " & norden & " ,'" & pedido & "','PENDIENTE'," & i & ",'" & Replace(xFpago, "'", "''") & "','" & Replace(xtipoped, "'", "''") & "',0)"
                cls.actualizaDato(cad)
            End If
        Next

        ' With more than one installment, the provision editor opens modally with the order
        ' number, total, count and payment form. Disposing the default instance after it closes
        ' means the next access creates a fresh one.
        If nrocuotas > 1 Then
            'carga el form para letras
            FrmeditarProv.Lbloc.Text = TxtNroC.Text
            FrmeditarProv.LblImpOC.Text = TxtTotalOC.Text
            FrmeditarProv.LblNroCuotas.Text = TxtNroCuotas.Text
            FrmeditarProv.LblTipoPago.Text = CboFormaPago.Text
            FrmeditarProv.ShowDialog()
            FrmeditarProv.Dispose()
        End If
        Dim i1 As Long
        ' The row index is captured before the reload. Errors while reselecting are swallowed, for
        ' example when the row is no longer in the filtered list. The selection handler is called
        ' directly so its handling runs for the restored row.
        i1 = DgvRegMov.CurrentRow.Index
        verpedidoexam(xestado)
        Try
            DgvRegMov.Rows(i1).Selected = True
            DgvRegMov.CurrentCell = DgvRegMov.Rows(i1).Cells(0)
            DgvRegMov_SelectionChanged(Handle, e)
        Catch ex As Exception
        End Try
        ' The OC group is locked again, so a further edit has to go through BtnGenOC.
        grpOC.Enabled = False

    End Sub
    ''' <summary>
    ''' Inserts a single provision row for the first Compras row whose oc_ped_id matches the
    ''' request; Rows(0) throws if none exists. estadopago receives oc_tipomoneda and fills the
    ''' currency slot, and Oc_dtformapago fills the slot where the save routine stores payment days.
    ''' The installment number is 0 and the payment form is empty.
    ''' </summary>
    Private Sub actualizaprovisionpagos(monto As Double)

        Dim xfecha As String = Format(Now.Date, "yyyyMMdd")
        Dim xped As Long = Val(TxtNroPedido.Text)
        Dim npedido As String = xped
        Dim nprov As Long
        Dim xfechaact As String = Format(Now.Date, "yyyyMMdd")
        Dim xmontoadelantado As Integer = 0
        Dim estado As String = "Activo"
        Dim norden As Integer = 0
        Dim pedido As String = ""
        Dim xtab As New DataTable
        cad = "SELECT oc_Ped_id, oc_tipomoneda, oc_prov_id,Oc_dtformapago,Oc_tipopedido FROM Compras where oc_ped_id=" & xped
        xtab = cls.LlenarDT(cad)
        Dim nid As Long
        Dim estadopago As String
        Dim xModoPago As String = ""

        nid = xtab.Rows(0).Item(0)
        estadopago = xtab.Rows(0).Item(1)
        nprov = xtab.Rows(0).Item(2)
        xModoPago = xtab.Rows(0).Item(3)
        cad = "Select ISNULL(Max(prov_id),0) from ProvisionPagos"
        Dim vec As Long
        vec = cls.generarCodigo(cad)
        cad = "INSERT ProvisionPagos vALUES (" & vec & " , '" & xfecha & "' , " & nid & " , '" & npedido &
              "' , " & nprov & " , " & xmontoadelantado & " ,'', '" & Replace(xModoPago, "'", "''") & "' , '" & xfechaact & "' , '" & estadopago & "' , " & monto.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", '" & estado & "' , " & norden & " ,'" & pedido & "','PENDIENTE',0,'','" & Replace(xtab.Rows(0).Item(4) & "", "'", "''") & "',0)"
        cls.actualizaDato(cad)

    End Sub
    Private Sub BtnCotiza_Click(sender As Object, e As EventArgs)
        Dim cadp As String
        cadp = DgvRegMov("estado", DgvRegMov.CurrentCell.RowIndex).Value
        ' Only requests in state PEDIDO or COTIZACION can be exported for quotation.
        If UCase(cadp) <> "PEDIDO" And UCase(cadp) <> "COTIZACION" Then
            MsgBox("Para Cotizar este Requerimiento debe de estar en estado PEDIDO", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "AVISO DE ERROR")
            Exit Sub
        End If

        Dim xapplication As New Microsoft.Office.Interop.Excel.Application
        Dim xWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xHoja As Microsoft.Office.Interop.Excel.Worksheet
        Try
            xWorkBook = xapplication.Workbooks.Add
            xHoja = xWorkBook.Worksheets.Add()
            Dim nrocolumns As Integer = DgvDetPedidos.ColumnCount
            Dim nrofilas As Integer = DgvDetPedidos.RowCount

            'Nombre de Las Cabeceras
            Dim cont As Long
            ' Row 1 holds the grid's column names and the data starts at row 2. Excel cells are
            ' 1-based while grid indexes are 0-based, hence the offsets.
            For i = 1 To nrocolumns
                xHoja.Cells(1, i) = DgvDetPedidos.Columns(i - 1).Name.ToString
            Next
            For i = 0 To nrofilas - 1
                For j = 0 To nrocolumns - 1
                    xHoja.Cells(i + 2, j + 1) = DgvDetPedidos.Rows(i).Cells(j).Value
                Next
            Next

            ' Formato para la hoja 1
            xHoja.Rows.Item(1).Font.Bold = 1
            xHoja.Rows.Item(1).HorizontalAlignment = 3

            xHoja.Columns.AutoFit()

            ' Excel is shown to the user and the local references are released. After this point
            ' the Catch sees xapplication as Nothing, so a later database or grid failure leaves
            ' Excel open and only shows the message.
            xapplication.Application.Visible = True
            xHoja = Nothing
            xWorkBook = Nothing
            xapplication = Nothing
            ' The request is marked COTIZACION only after the sheet has been built and shown.
            cad = "UPDATE pedidostaller set ped_estado='COTIZACION' where ped_id=" & Val(TxtNroPedido.Text)
            cls.actualizaDato(cad)
            cont = DgvRegMov.CurrentRow.Index
            verpedidoexam(xestado)
            DgvRegMov.Rows(cont).Selected = True
            DgvRegMov.CurrentCell = DgvRegMov.Rows(cont).Cells(0)


        Catch ex As Exception
            If xapplication IsNot Nothing Then
                xapplication.DisplayAlerts = False
                xapplication.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

    Private Sub BtnAnulaOC_Click(sender As Object, e As EventArgs) Handles BtnAnulaOC.Click
        Dim nid As Long
        Dim estado As String
        ' Column 0 of the grid is used as the ped_id for the update.
        nid = DgvRegMov(0, DgvRegMov.CurrentCell.RowIndex).Value
        estado = DgvRegMov("estado", DgvRegMov.CurrentCell.RowIndex).Value
        Dim i As Object
        ' The button toggles between OC and OC ANULADO. For any other state only an information
        ' box appears; its result is OK, not Yes, so nothing is updated.
        If UCase(estado) = "OC" Then
            i = MsgBox("Desea Anular la OC?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='OC ANULADO' where ped_id=" & nid
        ElseIf UCase(estado) = "OC ANULADO" Then
            i = MsgBox("Desea Restaurar la OC?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='OC' where ped_id=" & nid
        Else
            i = MsgBox("Solo Puede Anular un OC?", MsgBoxStyle.Information, "Mensaje de Advertencia")

        End If
        If i = vbYes Then
            cls.actualizaDato(cad)
            Dim i1 As Long
            i1 = DgvRegMov.CurrentRow.Index
            verpedidoexam(xestado)
            DgvRegMov.Rows(i1).Selected = True
            DgvRegMov.CurrentCell = DgvRegMov.Rows(i1).Cells(0)
        End If
    End Sub
    Private Sub pintarimportancia()
        For Each fila As DataGridViewRow In DgvRegMov.Rows
            ' Prefixing "" turns a Nothing or DBNull cell into an empty string so the comparison
            ' does not fail. Values other than Normal, Medio and Alto keep their current colour.
            If "" & fila.Cells("importancia").Value = "Normal" Then
                fila.DefaultCellStyle.ForeColor = Black
            ElseIf "" & fila.Cells("importancia").Value = "Medio" Then
                fila.DefaultCellStyle.ForeColor = ForestGreen
            ElseIf "" & fila.Cells("importancia").Value = "Alto" Then
                fila.DefaultCellStyle.ForeColor = Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every filter button follows the same order: reset all button colours, set the shared
    ''' xestado, reload the grid with it, then highlight itself.
    ''' </summary>
    Private Sub BtnTodos_Click(sender As Object, e As EventArgs) Handles BtnTodos.Click
        ColorBoton()
        xestado = "TODOS"
        verpedidoexam(xestado)
        BtnTodos.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnCotizados_Click(sender As Object, e As EventArgs) Handles BtnCotizados.Click
        ColorBoton()
        xestado = "Cotizacion"
        verpedidoexam(xestado)
        BtnCotizados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnOC_Click(sender As Object, e As EventArgs) Handles BtnOC.Click
        ColorBoton()
        xestado = "OC"
        verpedidoexam(xestado)
        BtnOC.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnOCD_Click(sender As Object, e As EventArgs) Handles BtnOCD.Click
        ColorBoton()
        xestado = "OrdenDirecta"
        verpedidoexam(xestado)
        BtnOCD.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnAutorizados_Click(sender As Object, e As EventArgs) Handles BtnAutorizados.Click
        ColorBoton()
        xestado = "AUTORIZADO"
        verpedidoexam(xestado)
        BtnAutorizados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnResgistrados_Click(sender As Object, e As EventArgs) Handles BtnResgistrados.Click
        ColorBoton()
        xestado = "REGISTRADO"
        verpedidoexam(xestado)
        BtnResgistrados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnFacturados_Click(sender As Object, e As EventArgs) Handles BtnFacturados.Click
        ColorBoton()
        xestado = "FACTURADO"
        verpedidoexam(xestado)
        BtnFacturados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub


    Private Sub ColorBoton()
        BtnCotizados.BackColor = SystemColors.Control
        BtnOC.BackColor = SystemColors.Control
        BtnOCD.BackColor = SystemColors.Control
        BtnAutorizados.BackColor = SystemColors.Control
        BtnResgistrados.BackColor = SystemColors.Control
        BtnFacturados.BackColor = SystemColors.Control
        BtnContado.BackColor = SystemColors.Control
        BtnCredito.BackColor = SystemColors.Control
        BtnTodos.BackColor = SystemColors.Control
        BtnAnulado.BackColor = SystemColors.Control
        BtnLetras.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' CONTADO and LETRAS force one installment and lock the fields. CREDITO unlocks them and sets
    ''' the count to 0, which the save treats as 1 if left unchanged. Other values leave the fields
    ''' as they are. The local cad hides the shared field of the same name.
    ''' </summary>
    Private Sub CboFormaPago_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboFormaPago.SelectedValueChanged
        Dim cad As String = CboFormaPago.Text
        If UCase(cad) = "CONTADO" Then
            Label12.Text = "Nro Coutas"
            TxtDetFrmPago.Text = "CONTADO"
            TxtNroCuotas.Text = 1
            TxtNroCuotas.Enabled = False
            TxtDetFrmPago.Enabled = False
        ElseIf UCase(cad) = "LETRAS" Then
            Label12.Text = "Nro Letras"
            TxtDetFrmPago.Text = "LETRAS"
            TxtDetFrmPago.Enabled = False
            TxtNroCuotas.Text = 1
            TxtNroCuotas.Enabled = False
        ElseIf UCase(cad) = "CREDITO" Then
            Label12.Text = "Nro Coutas"
            TxtDetFrmPago.Text = ""
            TxtNroCuotas.Enabled = True
            TxtDetFrmPago.Enabled = True
            TxtNroCuotas.Text = 0
            TxtNroCuotas.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Opens the provision editor with the values currently on screen, without saving anything
    ''' first.
    ''' </summary>
    Private Sub btnverProvision_Click(sender As Object, e As EventArgs) Handles btnverProvision.Click
        FrmeditarProv.Lbloc.Text = TxtNroC.Text
        FrmeditarProv.LblImpOC.Text = TxtTotalOC.Text
        FrmeditarProv.LblNroCuotas.Text = TxtNroCuotas.Text
        FrmeditarProv.LblTipoPago.Text = CboFormaPago.Text
        FrmeditarProv.ShowDialog()
        FrmeditarProv.Dispose()

    End Sub

    Private Sub cmdcerrar_Click(sender As Object, e As EventArgs) Handles cmdcerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The exchange rate is editable only for dollars. Choosing soles disables it through this
    ''' handler, and OptSoles sets it to 1.
    ''' </summary>
    Private Sub OptDolar_CheckedChanged(sender As Object, e As EventArgs) Handles OptDolar.CheckedChanged
        If OptDolar.Checked = True Then
            TxtTC.Enabled = True
            TxtTC.Focus()
        Else
            TxtTC.Enabled = False
        End If
    End Sub

    Private Sub OptSoles_CheckedChanged(sender As Object, e As EventArgs) Handles OptSoles.CheckedChanged
        If OptSoles.Checked = True Then TxtTC.Text = 1
    End Sub
End Class
