' Records a supplier invoice against the purchase order selected in FrmIngAlmacen's grid. Load
' copies that row's order id, pedido, supplier, amount and currency into fields and labels, fills
' the detail grid from V_Inventario and looks up the exchange rate for dollar orders. Editing a
' price in the grid saves it at once and refills the grid. Confirm sums the Importe column, then
' updates COMPRAS, ProvisionPagos, Kardex and inventario in that order, refreshes the parent form
' and reopens it. The fields ocid, tpmoneda and tcdoc carry state between these steps.
Imports System.Globalization
Imports System.Threading

Public Class FrmIngFact
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim ocid As Long
    Dim pedid As Long
    Dim nomprov As String
    Dim tpmoneda As String
    Dim monto As String
    Dim tcdoc As Double
    Dim cargando As Boolean
    ''' <summary>
    ''' Load installs this culture on the thread, so every Date and Double joined into SQL text
    ''' below is written in es-PE form.
    ''' </summary>
    Dim culture As New CultureInfo("es-PE")
    Private Sub cargardgvdetpedido()
        Dim fechadocumento As Date = DtpFechaFactura.Value.Date
        ' Reads the current row of FrmIngAlmacen's default instance; columns 0 and 1 give the
        ' order id and the pedido id.
        ocid = FrmIngAlmacen.DgvPedidos.Item(0, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        pedid = FrmIngAlmacen.DgvPedidos.Item(1, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        nomprov = FrmIngAlmacen.DgvPedidos.Item("Proveedor", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        monto = FrmIngAlmacen.DgvPedidos.Item("Monto", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        tpmoneda = FrmIngAlmacen.DgvPedidos.Item("Tipomoneda", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        ' Column order matters: inv_id is fifth, which RegArticulo relies on when it reads cell
        ' index 4.
        cad = "Select Cantidad,Articulo,Format(Precio, 'N', 'en-us') AS Precio ,Format(Importe, 'N', 'en-us') AS Importe,inv_id from V_Inventario where  inv_tipoInv_id =1 and doc_id=" & ocid
        cls.LLenarGridview(DgvDetPedidos, cad)
        LblPedido.Text = pedid
        LblNroOcId.Text = ocid
        LblProveedor.Text = nomprov
        ' Only the exact text "DOLAR" fetches a rate; any other currency is shown with "S/ " and a
        ' rate of 1.
        If tpmoneda = "DOLAR" Then
            LblMonto.Text = "$ " & monto
            Label10.Visible = True
            ObtenerTC(fechadocumento)
            Label10.Text = "S/. " & tcdoc
        Else
            LblMonto.Text = "S/ " & monto
            Label10.Visible = False
            tcdoc = 1
            Label10.Text = tcdoc
        End If

    End Sub
    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        ' Both fields are blanked on load, so the user must type an invoice number and pick a
        ' document type before anything is saved.
        If TxtFactura.Text = "" Or CboDocumento.Text = "" Then
            Exit Sub
        End If
        Dim tipodocfactura As Integer
        Dim totalfactura As Double
        ' The code comes from lblcodtipodoc, which the combo's selection fills; a blank label
        ' gives 0.
        tipodocfactura = Val(lblcodtipodoc.Text)
        totalfactura = calculartotal()
        Dim fechadocumento As Date = DtpFechaFactura.Value.Date
        ' An invoice dated today may be an unchanged default, so answering Yes aborts and lets the
        ' user correct the date.
        If fechadocumento.Date = Now.Date Then
            If MsgBox("Verifique Fecha de Factura " & fechadocumento.Date _
                      & " es Correcta?" & vbNewLine & "Desea corregir fecha?", vbYesNo Or vbQuestion) _
                       = vbYes Then
                Exit Sub
            End If
        End If
        ' The rate is fetched again for the chosen date so OC_tc matches the invoice date, not the
        ' date shown on load.
        If tpmoneda = "DOLAR" Then
            Label10.Visible = True
            ObtenerTC(fechadocumento)
            Label10.Text = tcdoc
        Else
            Label10.Visible = False
            tcdoc = 1
            Label10.Text = tcdoc
        End If
        ' The label was set from ocid in cargardgvdetpedido, so this restores the same order id.
        ocid = Val(LblNroOcId.Text)
        cad = "UPDATE COMPRAS SET OC_factura='" & Replace(TxtFactura.Text, "'", "''") & "', OC_tc=" & tcdoc _
            & ", OC_monto=" & totalfactura & ", OC_estado='FACTURADO', Oc_TipoDocumento=" & tipodocfactura & ", Oc_fechacompra='" & fechadocumento & "' where OC_id=" & ocid
        cls.actualizaDato(cad)
        regprovision()
        facturakardex()
        RegArticulo()
        Dim frmalm As New FrmIngAlmacen
        frmalm.Show(Me)
        Me.Close()
    End Sub

    Private Sub facturakardex()
        Dim fechadocumento As Date = DtpFechaFactura.Value.Date
        Dim numfactura As String = TxtFactura.Text
        cad = "UPDATE Kardex SET kard_numdoc='" & Replace(TxtFactura.Text, "'", "''") & "', kard_fecha='" & fechadocumento & "' WHERE kard_docES_id=" & ocid
        cls.actualizaDato(cad)
    End Sub
    Private Sub regprovision()
        Dim numfactura As String
        cad = "Select tipodoc_id From TipoDocumento Where tipodoc_nombre='" & Replace(CboDocumento.Text, "'", "''") & "'"
        ' Looks up the id for the chosen document name; the code from the label is a separate
        ' column.
        Dim tipodoc As Byte = cls.buscarCodigo(cad)
        numfactura = TxtFactura.Text
        cad = "UPDATE ProvisionPagos SET prov_tpdoc_id=" & tipodoc & ", prov_nrodoc='" & Replace(numfactura, "'", "''") & "' WHERE prov_origen_id=" & ocid
        cls.actualizaDato(cad)
    End Sub
    Function calculartotal()
        Dim totsuma As Double
        For i As Integer = 0 To DgvDetPedidos.RowCount - 1
            ' Adds up the Importe text of every row, so the total reflects any prices edited in
            ' the grid.
            totsuma = totsuma + CDbl(DgvDetPedidos.Rows(i).Cells("Importe").Value)
        Next
        Return totsuma
    End Function
    Private Sub RegArticulo()
        Dim precio As Double = 0
        Dim fechadocumento As Date = DtpFechaFactura.Value.Date
        Dim invid As Long
        For u As Integer = 0 To DgvDetPedidos.RowCount - 1
            ' Index 4 is inv_id in the query's column order.
            invid = DgvDetPedidos.Rows(u).Cells(4).Value
            precio = DgvDetPedidos.Rows(u).Cells("Precio").Value
            cad = " UPDATE inventario SET inv_precio=" & precio & ", inv_fecha='" & fechadocumento & "' WHERE INV_ID=" & invid
            cls.actualizaDato(cad)
        Next
        ' Refreshes the pending-orders grid on FrmIngAlmacen's default instance after the prices
        ' are written.
        FrmIngAlmacen.VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
    End Sub
    Private Sub FrmIngFact_Load(sender As Object, e As EventArgs) Handles Me.Load
        Thread.CurrentThread.CurrentCulture = culture
        TxtFactura.CharacterCasing = CharacterCasing.Upper
        ' Invoice dates later than the form's opening moment cannot be picked.
        DtpFechaFactura.MaxDate = Now()
        cargardgvdetpedido()
        ' cargardgvdetpedido must run first, because this lookup reads the order id from
        ' LblNroOcId.
        cad = "Select oc_guia from Compras where oc_id  =" & Val(LblNroOcId.Text)
        TxtGuia.Text = cls.buscarDatostr(cad)
        cad = "Select tipodoc_nombre from TIPODOCUMENTO where tipodoc_cod is not null"
        cls.LlenarCBO(CboDocumento, cad)
        TxtFactura.Text = ""
        CboDocumento.Text = ""
        TxtFactura.Focus()
    End Sub

    Private Sub DgvDetPedidos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellValueChanged
        ' Under Mono the refill below raises this event again.
        If DgvDetPedidos.RowCount = 0 Or cargando Then
            Exit Sub
        End If
        Dim precio As Double = DgvDetPedidos.Item("Precio", DgvDetPedidos.CurrentCell.RowIndex).Value
        Dim invid As Long = DgvDetPedidos.Item("inv_id", DgvDetPedidos.CurrentCell.RowIndex).Value
        ' A zero or negative price is rejected with a message and nothing is saved or refilled.
        If precio > 0 Then
            cad = "UPDATE INVENTARIO SET inv_precio=" & precio & " WHERE inv_id = " & invid
            cls.GuardarDatos(cad)
            ' The refill waits until the grid has finished the key that committed the price.
            BeginInvoke(New MethodInvoker(Sub()
                                              ' The flag spans the whole refill so the values it
                                              ' loads are not saved back again.
                                              cargando = True
                                              cargardgvdetpedido()
                                              cargando = False
                                          End Sub))
        Else
            MsgBox("Precio Incorrecto Verifique", MsgBoxStyle.Critical, "Dato Erroneo")
        End If
    End Sub

    Private Sub BtnDevolucion_Click(sender As Object, e As EventArgs) Handles BtnDevolucion.Click
        ' Passes the order id to the return form before showing it.
        FrmDevolucion.TxtPedido.Text = LblNroOcId.Text
        FrmDevolucion.Show()
    End Sub

    Private Sub CboDocumento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDocumento.SelectedIndexChanged
        Dim cbotipodoc As String = CboDocumento.Text
        cad = "Select tipodoc_cod from TIPODOCUMENTO where tipodoc_nombre='" & Replace(cbotipodoc, "'", "''") & "'"
        Dim codtipodoc As String = cls.buscarDatostr(cad)
        ' Stores the document code that BtnConfirma_Click reads with Val.
        lblcodtipodoc.Text = codtipodoc
    End Sub

    ''' <summary>
    ''' The Date arrives as culture text, so it is read back and looked up as yyyyMMdd.
    ''' </summary>
    Private Sub ObtenerTC(ByVal Fecha As String)
        ' The date is turned into an eight-digit year-month-day key for the TipoCambio lookup.
        cad = "Select tc_venta From TipoCambio Where tc_fecha='" & Format(CDate(Fecha), "yyyyMMdd") & "'"
        tcdoc = cls.buscarDato(cad)
    End Sub

    Private Sub DtpFechaFactura_ValueChanged(sender As Object, e As EventArgs) Handles DtpFechaFactura.ValueChanged
        Dim fechadocumento As Date = DtpFechaFactura.Value.Date
        ' Same currency branch as on load, so the label and tcdoc follow each date change.
        If tpmoneda = "DOLAR" Then
            Label10.Visible = True
            ObtenerTC(fechadocumento)
            Label10.Text = "S/. " & tcdoc
        Else
            Label10.Visible = False
            tcdoc = 1
            Label10.Text = tcdoc
        End If
    End Sub
End Class
