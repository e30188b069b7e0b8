' Handles the quotation and purchase-order side of the form. It creates or updates a purchase
' record for a request and supplier through stored procedures, edits its lines and prices, and
' cancels it while moving the request and its lines back to an earlier status. Clicking a purchase
' row fills LblcomID and LblpedID, and later handlers read the order and request ids from them
' with Val. Form-level state links the handlers: BtnAddCotiza sets xnew for BtnCreaCotiza, and cad
' holds each SQL text before it is sent. buscaunica, estunico, pedunico and xboton decide how the
' request grid reloads, and the prior row is then reselected by index.
Partial Public Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares the chosen text case-insensitively. CONTADO and LETRAS fix the count at 1 and lock
    ''' both boxes, while CREDITO clears and unlocks them for user entry. Any other text leaves the
    ''' controls as they were.
    ''' </summary>
    Private Sub CboFormaPago_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFormaPago.SelectedValueChanged
        Dim sel As String
        sel = CboFormaPago.Text
        Select Case UCase(sel)
            Case "CONTADO"
                Label12.Text = "Nro Coutas"
                TxtDetFrmPago.Text = "CONTADO"
                ' The integer 1 is converted implicitly to the text "1".
                TxtNroCuotas.Text = 1
                TxtNroCuotas.Enabled = False
                TxtDetFrmPago.Enabled = False
            Case "LETRAS"
                Label12.Text = "Nro Letras"
                TxtDetFrmPago.Text = "LETRAS"
                TxtDetFrmPago.Enabled = False
                TxtNroCuotas.Text = 1
                TxtNroCuotas.Enabled = False
            Case "CREDITO"
                Label12.Text = "Nro Coutas"
                TxtDetFrmPago.Text = ""
                TxtDetFrmPago.Enabled = True
                TxtNroCuotas.Enabled = True
                TxtDetFrmPago.Focus()
        End Select
    End Sub

    Private Sub BtnCerrarPnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrarPnl.Click
        PnlDetalle1.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the purchase header for the current request and supplier, then reloads the request
    ''' grid and puts the selection back on the row that was current before.
    ''' </summary>
    Private Sub BtnCreaCOTIZA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreaCotiza.Click

        Dim rucprov As String = TxtRuc.Text.Trim
        Dim provid As Integer
        Dim xtipomon As String

        Dim Fecha = Format(DTFechaOC.Value, "yyyyMMdd HH:mm")
        ' Only the four-digit year of the picker is sent, as a quoted string.
        Dim anio = Format(DTFechaOC.Value, "yyyy")

        ' Single quotes in the typed document number are doubled so they cannot close the SQL
        ' literal early.
        provid = cls.buscarid("Select prov_id From Proveedores where prov_doc='" + rucprov.Replace("'", "''") + "'")


        If OptDolar.Checked = True Then
            xtipomon = "DOLAR"
        Else
            xtipomon = "SOLES"
        End If

        Dim pedid As Long
        ' xnew is set by BtnAddCotiza_Click and chooses insert over update. It is reset so the
        ' next save goes through the update branch.
        If xnew = True Then
            pedid = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            pedid = LblpedID.Text
            ' For example, request 15, supplier 7 and dollars give the argument list
            ' 15,7,'DOLAR','yyyy', with the year in place of yyyy.
            cad = pedid & "," & provid & ",'" & xtipomon & "','" & anio & "'"
            cls.GuardarDatos("spPedidoCompra_insert " & cad)
            xnew = False
        Else
            Dim xid As Long = Val(LblcomID.Text.Trim)
            cad = xid & "," & provid & ",'" & xtipomon & "','" & anio & "'"
            cls.GuardarDatos("spPedidoCompra_update " & cad)
        End If
        ' The row index is captured before the reload because reloading rebinds the grid and loses
        ' the current row.
        Dim nrofila As Long = DgvPedidos.CurrentRow.Index
        ' buscaunica selects the single-request view built from estunico and pedunico; otherwise
        ' the grid is reloaded for status PEDIDO.
        If buscaunica = True Then
            VerPedido2(estunico, pedunico)
        Else
            VerPedido("PEDIDO")
        End If
        DgvPedidos.Rows(nrofila).Selected = True
        DgvPedidos.CurrentCell = DgvPedidos.Rows(nrofila).Cells(0)

        TxtNroPedido.Text = ""
        CboProveedor.Text = ""
        TxtRuc.Text = ""
        actualizarpedidos()
    End Sub

    ''' <summary>
    ''' Copies the clicked purchase row's ids and texts into the form, hides the editing groups and
    ''' loads that order's detail lines and total.
    ''' </summary>
    Private Sub DgvCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgvCompras.Click
        If DgvCompras.RowCount = 0 Then Exit Sub
        grpOC.Visible = False
        grpdetalles.Visible = False
        PnlDetalle1.Visible = False

        LblcomID.Text = DgvCompras.Item("oc_id", DgvCompras.CurrentCell.RowIndex).Value
        LblpedID.Text = DgvCompras.Item("NroPedido", DgvCompras.CurrentCell.RowIndex).Value
        ' Appending "" turns a DBNull cell into an empty string instead of failing on assignment.
        TxtAdministrador.Text = DgvCompras.Item("Locallog", DgvCompras.CurrentCell.RowIndex).Value & ""
        TxtDetPago.Text = DgvCompras.Item("DTFormapago", DgvCompras.CurrentCell.RowIndex).Value & ""

        TxtNroPedido.Text = LblpedID.Text

        ' The request's payment-form text is read again from v_Pedidos, keyed by the request id
        ' just placed in LblpedID.
        cad = "Select DTFormaPago from v_Pedidos where ped_id=" & Val(LblpedID.Text)
        txtobservaped.Text = cls.buscarDatostr(cad)

        cargardgvdetcomprasf()
        calculartotal()

    End Sub

    ''' <summary>
    ''' Opens the detail group for the order whose ids the row Click handler placed in the labels.
    ''' The article-adding panel appears at a fixed position only while the request is still PEDIDO,
    ''' PENDIENTE or PENDIENTE_OC.
    ''' </summary>
    Private Sub DgvCompras_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvCompras.DoubleClick
        asigna = True
        limpiarticulos()
        PnlDetalle1.Visible = False
        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(LblpedID.Text.Trim)
        Dim estadoped As String = cls.buscarDatostr(cad)
        grpdetalles.Visible = True


        If UCase(estadoped) = "PEDIDO" Or UCase(estadoped) = "PENDIENTE" Or UCase(estadoped) = "PENDIENTE_OC" Then
            PnlDetalle1.Location = New System.Drawing.Point(625, 80)
            PnlDetalle1.Visible = True
        End If

    End Sub

    Private Sub panelcompras()
        ' With a single row the order id is cleared first, then refilled from the current row
        ' inside the Try.
        If DgvCompras.Rows.Count = 1 Then
            LblcomID.Text = ""
        End If
        ' A placeholder date left in the picker is replaced with today's date.
        If DTFechaOC.Value = "#01/01/1900#" Then
            DTFechaOC.Value = Now.Date
        End If
        ' Any failure, for example when there is no current cell, is swallowed and leaves the
        ' fields as far as they were filled.
        Try
            LblcomID.Text = DgvCompras.Item("oc_id", DgvCompras.CurrentCell.RowIndex).Value
            LblpedID.Text = DgvCompras.Item("NroPedido", DgvCompras.CurrentCell.RowIndex).Value
            TxtObservOC.Text = DgvCompras.Item("DescribeOC", DgvCompras.CurrentCell.RowIndex).Value & ""
            TxtAdministrador.Text = DgvCompras.Item("Locallog", DgvCompras.CurrentCell.RowIndex).Value & ""
            TxtTotalOC.Text = DgvCompras.Item("Monto", DgvCompras.CurrentCell.RowIndex).Value & ""

            TxtNroPedido.Text = LblpedID.Text
            cargardgvdetcompras()
            pintarimportancia()
            grpOC.Visible = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Also clears the net price box, which DgvDetPedidos_Click does not fill.
    ''' </summary>
    Private Sub limpiarticulos()
        txtdtp_id.Text = ""
        TxtArticulos.Text = ""
        TxtCanSol.Text = ""
        TxtCanCom.Text = ""
        TxtPrecios.Text = ""
        TxtPSinIgv.Text = ""
    End Sub

    ''' <summary>
    ''' Reads cells by position: 0 id, 1 article, 2 requested quantity, 3 bought quantity, 4 price.
    ''' Setting TxtPrecios raises TextChanged, which recomputes the net price box.
    ''' </summary>
    Private Sub DgvDetPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgvDetPedidos.Click
        If DgvDetPedidos.RowCount = 0 Then Exit Sub
        txtdtp_id.Text = DgvDetPedidos.Item(0, DgvDetPedidos.CurrentCell.RowIndex).Value
        TxtArticulos.Text = DgvDetPedidos.Item(1, DgvDetPedidos.CurrentCell.RowIndex).Value
        TxtCanSol.Text = DgvDetPedidos.Item(2, DgvDetPedidos.CurrentCell.RowIndex).Value
        TxtCanCom.Text = DgvDetPedidos.Item(3, DgvDetPedidos.CurrentCell.RowIndex).Value
        TxtPrecios.Text = DgvDetPedidos.Item(4, DgvDetPedidos.CurrentCell.RowIndex).Value
    End Sub

    Private Sub BtnAddCotiza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddCotiza.Click

        'verificar si el estado del Pedido es Pendiente o no hay OC

        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(LblpedID.Text.Trim)
        ' The status is read from the database rather than from the grid, so it reflects changes
        ' made since the grid was loaded.
        Dim estadoped As String = cls.buscarDatostr(cad)
        If UCase(estadoped) = "PEDIDO" Or UCase(estadoped) = "PENDIENTE" Or UCase(estadoped) = "PENDIENTE_OC" Then
            PnlDetalle1.Visible = False
            grpdetalles.Visible = False
            grpdetalles.Enabled = True
            grpOC.Visible = True
            TxtNroCuotas.Text = ""
            TxtDetFrmPago.Text = ""
            xnew = True
        Else
            MsgBox("YA TODOS LOS ARTICULOS FUERON ATENDIDOS ", MsgBoxStyle.Information, "INFORMACION")
        End If
    End Sub

    ''' <summary>
    ''' Saving needs observation text and a positive bought quantity and price on every detail row.
    ''' The first failing row stops the save.
    ''' </summary>
    Private Sub BtnFinCot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFinCot.Click

        If TxtObservOC.Text = "" Then
            MsgBox("No Tiene Observaciones de la Orden ", MsgBoxStyle.Critical, "Faltan Datos")
        Else
            For Each row As DataGridViewRow In DgvDetPedidos.Rows
                Dim cantidad As Integer = row.Cells("cantcomp").Value
                Dim precio As Double = row.Cells("Precio").Value
                ' For example, quantity 3 with price 0 fails here and nothing is written.
                If cantidad <= 0 Or precio <= 0 Then
                    MsgBox("Verificar Cantidad y/o Precios de los Articulos", MsgBoxStyle.Critical, "Datos Incorrectos")
                    Exit Sub
                End If
            Next
            ' The update handler writes both observation texts and already reloads the grid. The
            ' reload below repeats it, honouring buscaunica.
            btnActualizarped_Click(sender, e) 'Actualiza Datos de Pedidos
            Dim nrofila As Long

            Try
                nrofila = DgvPedidos.CurrentRow.Index
                If buscaunica = True Then
                    VerPedido2(estunico, pedunico)
                Else
                    VerPedido(xboton)
                End If
                DgvPedidos.Rows(nrofila).Selected = True
                DgvPedidos.CurrentCell = DgvPedidos.Rows(nrofila).Cells(0)
                ' Called directly so the dependent views refresh for the reselected row.
                DgvPedidos_SelectionChanged(Me.Handle, e)

            Catch ex As Exception

            End Try
            grpdetalles.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the header fields of the selected order into the quotation group for editing. The four
    ''' values come back as one pipe-joined string.
    ''' </summary>
    Private Sub btnmodifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodifica.Click
        If DgvCompras.Rows.Count = 0 Then Exit Sub
        Dim ocid As Long = Val(LblcomID.Text.Trim)
        If ocid = 0 Then Exit Sub
        grpOC.Visible = True
        cad = "Select Cast(NroPedido as Varchar)+ '|' + RucProv + '|' + Proveedor + '|' + Tipomoneda from V_ComprasProv where Oc_id=" & ocid
        Dim xdatos As String = cls.buscarDatostr(cad)
        ' For example, "15|20123|Supplier|SOLES" splits into request, document number, supplier
        ' name and currency, in that order.
        Dim data() As String = xdatos.Split("|")
        TxtNroPedido.Text = data(0)
        TxtRuc.Text = data(1)
        CboProveedor.Text = data(2)
        ' Any currency text other than SOLES selects dollars.
        If UCase(data(3)) = "SOLES" Then
            OptSoles.Checked = True
        Else
            OptDolar.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Cancels the selected purchase record after confirmation. Each confirmed branch deletes the
    ''' COMPRAS row and frees the lines linked to it through dtp_oc, setting dtp_oc to 0 and
    ''' dtp_estado to Pedido. The branches differ only in the status the request returns to.
    ''' </summary>
    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click

        Dim pedid As Long = Val(LblpedID.Text.Trim)
        Dim ocid As Long = Val(LblcomID.Text.Trim)
        If ocid = 0 Then
            MsgBox("Seleccione Registro a Eliminar ", MsgBoxStyle.Information, "Eliminar Registro")
            Exit Sub
        End If
        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(LblpedID.Text.Trim)
        Dim estadoped As String = cls.buscarDatostr(cad)
        Select Case UCase(estadoped)
            Case "OC"
                Dim eli As String = MsgBox("PEDIDO TIENE OC DESEAS ANULAR Y GENERAR UNA NUEVA OC?", vbQuestion + vbYesNo, "ADVENTENCIA")
                If eli = vbYes Then
                    ' A request already at OC goes back to PENDIENTE, so it can receive a new
                    ' order.
                    cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    cls.actualizaDato(cad)
                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
            Case "PENDIENTE"
                Dim eli As String = MsgBox(" DESEAS ANULAR OC?", vbQuestion + vbYesNo, "ADVENTENCIA")
                If eli = vbYes Then
                    Dim num As Integer
                    cad = "Select count(oc_ped_id) from Compras where oc_ped_id=" & Val(LblpedID.Text.Trim)
                    num = cls.buscarDato(cad)
                    ' The count still includes the record being deleted, so a value above 1 means
                    ' others remain. With two records the request becomes PENDIENTE; with one it
                    ' returns to PEDIDO.
                    If num > 1 Then
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    Else
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PEDIDO' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    End If
                    cls.actualizaDato(cad)

                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)

                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
            Case "COTIZACION"
                Dim eli As String = MsgBox(" DESEAS ANULAR COTIZACION?", vbQuestion + vbYesNo, "ADVENTENCIA")
                If eli = vbYes Then
                    Dim num As Integer
                    cad = "Select count(oc_ped_id) from Compras where oc_ped_id=" & Val(LblpedID.Text.Trim)
                    num = cls.buscarDato(cad)
                    If num > 1 Then
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    Else
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PEDIDO' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    End If
                    cls.actualizaDato(cad)

                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)

                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
            ' A request still at PEDIDO keeps that status; only the record and its line links are
            ' removed.
            Case "PEDIDO"
                Dim eli As String = MsgBox(" DESEAS ANULAR COTIZACION?", vbQuestion + vbYesNo, "ADVENTENCIA")
                If eli = vbYes Then
                    cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PEDIDO' WHERE ped_id=" & Val(LblpedID.Text.Trim)

                    cls.actualizaDato(cad)
                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
        End Select
        ' Runs whether or not anything was cancelled, including for statuses no Case matches.
        actualizarpedidos()

    End Sub

    Private Sub btnActualizarped_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarped.Click
        ' Stores the request observations in ped_dtformapago and the order observations in
        ' oc_usuariolog. Quotes are doubled in each.
        cad = "UPDATE PEDIDOSTALLER SET ped_dtformapago='" & txtobservaped.Text.Replace("'", "''") & "' where ped_id=" & Val(LblpedID.Text)
        cls.actualizaDato(cad)
        cad = "UPDATE COMPRAS SET oc_usuariolog='" & TxtObservOC.Text.Replace("'", "''") & "' where oc_id=" & Val(LblcomID.Text)
        cls.actualizaDato(cad)

        ' The reload and reselection are skipped silently if there is no current request row.
        Try
            Dim nrofila As Long = DgvPedidos.CurrentRow.Index
            VerPedido(xboton)
            DgvPedidos.Rows(nrofila).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(nrofila).Cells(0)
            DgvPedidos_SelectionChanged(Me.Handle, e)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, sends the article line back to the request via spDtPDtC_update with an
    ''' empty second argument and status Pedido.
    ''' </summary>
    Private Sub DgvDetPedidos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvDetPedidos.DoubleClick
        Dim eli As String = MsgBox("Desea Eliminar Articulo de la OC?... El Articulo retornará al Pedido", vbQuestion + vbYesNo, "Eliminar Articulo")
        If eli = vbYes Then
            Dim dtp_id As Long
            dtp_id = DgvDetPedidos.Item("dtp_id", DgvDetPedidos.CurrentCell.RowIndex).Value
            cad = dtp_id & ",'','Pedido'"
            cls.GuardarDatos("spDtPDtC_update " & cad)
            limpiarticulos()
            cad = "select ped_estado from PedidosTaller WHERE PED_ID=" & Val(LblpedID.Text)
            Dim xestado As String = cls.buscarDatostr(cad)
            ' The comparison is exact and case-sensitive, so only the text PENDIENTE skips the
            ' status update.
            If xestado <> "PENDIENTE" Then
                cad = Val(LblpedID.Text) & ",'PENDIENTE'"
                cls.GuardarDatos("spPedtallerEstado_update " & cad)
            End If

            ' Both detail views are reloaded so the removed line disappears from each.
            cargardgvdetcompras()
            cargardgvdetcomprasf()
        End If

    End Sub

#Region "Form Detalle 1"
    ''' <summary>
    ''' Opens the article search in AGREGART mode and hands it the request and order ids as text
    ''' from the labels.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        FrmBuscaArticulos.xfrom = "AGREGART"
        FrmBuscaArticulos.Show()
        FrmBuscaArticulos.pedid = LblpedID.Text
        FrmBuscaArticulos.ocid = LblcomID.Text
    End Sub

#End Region
    Private Sub BtnOrdenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOrdenes.Click
        ' Lists purchase records with the COTIZACION argument.
        VerCompra("COTIZACION")
    End Sub

    Private Sub BtnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopiar.Click
        ' Leading whitespace of the request observations is dropped when copied.
        TxtObservOC.Text = txtobservaped.Text.TrimStart
        TxtObservOC.Focus()
    End Sub

    Private Sub TxtObservOC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObservOC.LostFocus
    End Sub

#Region "Calculo de IGV"
    Private Sub TxtPSinIgv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPSinIgv.LostFocus
        precioconigv()
    End Sub
    ''' <summary>
    ''' Gross price is net times (1 + igv). If igv held 0.18, a net price of 100 would give
    ''' 118.0000.
    ''' </summary>
    Private Sub precioconigv()
        Dim psi As Double
        Dim pci As Double
        psi = Val(TxtPSinIgv.Text)
        pci = psi + (psi * igv)
        ' Four decimals without digit grouping; a blank or non-numeric box reads as 0 and shows
        ' 0.0000.
        TxtPrecios.Text = FormatNumber(pci, 4, TriState.True, TriState.True, TriState.False)
    End Sub
    ''' <summary>
    ''' Inverse of precioconigv: net equals gross divided by (1 + igv). With igv at 0.18, 118 gives
    ''' 100.0000.
    ''' </summary>
    Private Sub preciosinigv()
        Dim psi As Double
        Dim pci As Double
        pci = Val(TxtPrecios.Text)
        psi = pci / (1 + igv)
        TxtPSinIgv.Text = FormatNumber(psi, 4, TriState.True, TriState.True, TriState.False)
    End Sub
    Private Sub TxtPrecios__LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrecios.LostFocus
        preciosinigv()
    End Sub

    ''' <summary>
    ''' Recomputes on every keystroke, and again when precioconigv writes this box. Leaving the net
    ''' box therefore also rewrites it from the rounded gross price. There is no loop because the
    ''' net box reacts only to LostFocus.
    ''' </summary>
    Private Sub TxtPrecios_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrecios.TextChanged
        preciosinigv()
    End Sub

#End Region

    ''' <summary>
    ''' Voids the selected request line, but only while its status is Pedido or Cotizacion. Lines in
    ''' any other status are left unchanged by the WHERE clause. The request detail grid is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub BtnEliminarArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminarArt.Click
        Dim dtpid As Long
        dtpid = DgvDetPedTotal.Item(0, DgvDetPedTotal.CurrentCell.RowIndex).Value
        cad = "UPDATE DTPedidostaller SET  dtp_estado='ANULADO' where (dtp_estado='Pedido' or dtp_estado='Cotizacion') AND dtp_id=" & dtpid
        cls.actualizaDato(cad)
        cargardgvdetpedido()
    End Sub


End Class
