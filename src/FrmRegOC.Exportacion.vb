' Partial form code for browsing purchase movements. It fills a header grid and a detail grid by
' vehicle plate and date range, exports the detail grid to Excel through Office interop, and
' writes edits to invoice, guide and payment-schedule values back with SQL UPDATEs. The form's
' xestado string links the status buttons to the plate search: each button stores a state, and
' BtnXPlaca_Click later picks its query pair from it. Every query is built in the shared cad
' string and passed to cls, which fills grids with LLenarGridview and writes with actualizaDato.
Imports Microsoft.Office.Interop

Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds a header query over v_ComprasMov in cad and a detail query over v_ComprasMovDet in
    ''' cad1 for the current xestado, both restricted to the typed plate and the picked date range.
    ''' States with no Case here, such as "LETRAS" and "ANULADO OC" set by the buttons below, reach
    ''' Case Else and leave both grids as they were.
    ''' </summary>
    Private Sub BtnXPlaca_Click(sender As Object, e As EventArgs) Handles BtnXPlaca.Click
        ' Desde is pinned to 00:00 and hasta to 23:59, so picking the same day in both pickers
        ' still spans that whole day.
        Dim Desde As String = Format(DtpDesde.Value, "dd/MM/yyyy 00:00")
        Dim hasta As String = Format(DtpHasta.Value, "dd/MM/yyyy 23:59")
        ' Single quotes are doubled because the plate is pasted inside a SQL string literal, so
        ' O'X is sent as O''X and stays one literal.
        Dim placa As String = TxtPlaca.Text.Replace("'", "''")
        ' The state picks the date column and any extra filter. Cotizacion filters on fechasol.
        ' OC, OrdenDirecta and the later cases filter on FechaOrden, while AUTORIZADO filters on
        ' FechaAutoriza and also requires estado='AUTORIZADO'. The first three cases sort by
        ' NroPedido and the rest by Correlativo.
        Select Case xestado
            Case "Cotizacion"
                cad = "Select   NroPedido as 'Nro Pedido',fechasol as 'Fecha Solicita' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen',FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie from v_ComprasMov Where fechasol BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where fechasol BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
            Case "OC"
                cad = "Select   NroPedido as 'Nro Pedido',FechaOrden as 'F. Genera OC' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen',FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie from v_ComprasMov Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
            Case "OrdenDirecta"
                cad = "Select   NroPedido as 'Nro Pedido',FechaOrden as 'F. Genera OC' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen',FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie from v_ComprasMov Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by NroPedido desc"
            Case "AUTORIZADO"
                ' From here on the header queries also return Factura, Guia, FechaAbono and Caja.
                ' DgvRegMov_CellValueChanged reads Factura and Guia back from the grid by column
                ' name.
                cad = "Select   Correlativo as 'Nro Correlativo',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja from v_ComprasMov Where estado='AUTORIZADO' and FechaAutoriza BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where estado='AUTORIZADO' and FechaAutoriza BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
            Case "CONTADO"
                cad = "Select   Correlativo as 'Nro Correlativo',FechaOrden as 'Fecha Orden' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja  from v_ComprasMov Where FormaPago='CONTADO'  AND FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where FormaPago='CONTADO'  AND FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
            Case "CREDITO"
                ' CREDITO means anything other than 'CONTADO'. Under SQL comparison rules, a row
                ' whose FormaPago is NULL matches neither CONTADO nor CREDITO.
                cad = "Select   Correlativo as 'Nro Correlativo',FechaOrden as 'Fecha Orden' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja from v_ComprasMov Where FormaPago<>'CONTADO'  AND FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where  FormaPago<>'CONTADO'  AND FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
            Case "REGISTRADO"
                cad = "Select   Correlativo as 'Nro Correlativo',FechaOrden as 'Fecha Orden' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja from v_ComprasMov Where estado='REGISTRADO' and FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where estado='REGISTRADO' and FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
            Case "FACTURADO"
                cad = "Select   Correlativo as 'Nro Correlativo',FechaOrden as 'Fecha Orden' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja from v_ComprasMov Where estado='FACTURADO' and FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where estado='FACTURADO' and FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"

            Case "TODOS"
                cad = "Select   Correlativo as 'Nro Correlativo',FechaOrden as 'Fecha Orden' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja from v_ComprasMov Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
                cad1 = "Select  Serie +'-'+ CAST(Correlativo AS varchar ) as 'Nro Correlativo',NroPedido as 'Nro Pedido',FechaAutoriza as 'Fecha Autorización' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,RucProv,Proveedor,Monto, Tipomoneda,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',Factura,Guia,FechaAbono,Cantidad,Articulo,Precio from v_ComprasMovDet Where FechaOrden BETWEEN cast('" & Desde & "' as datetime ) AND cast('" & hasta & "' as datetime ) AND PLACA='" & placa & "' order by Correlativo desc"
            Case Else
                Return
        End Select
        ' The detail grid is filled first and the header grid second. pintarimportancia runs after
        ' both, so it works on the rows just loaded.
        cls.LLenarGridview(DgvRegMovDet, cad1)
        cls.LLenarGridview(DgvRegMov, cad)
        pintarimportancia()
    End Sub


    ''' <summary>
    ''' Exports only the detail grid, DgvRegMovDet, to a new worksheet. Row 1 holds the grid's
    ''' column Names (not header texts) in bold, and grid rows follow from sheet row 2.
    ''' </summary>
    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        ' Create Excel application and load data
        Dim app As Excel.Application = New Excel.Application
        ' Excel is started before this Try, so only failures after startup reach the handler that
        ' quits it.
        Try
            Dim wb As Excel.Workbook = app.Workbooks.Add
            Dim ws As Excel.Worksheet = wb.Worksheets.Add
            Dim i As Integer, j As Integer, f As Integer
            Dim Columnas As Integer = DgvRegMovDet.ColumnCount
            Dim filas As Integer = DgvRegMovDet.RowCount
            Me.Cursor = Cursors.WaitCursor
            For i = 1 To Columnas
                ws.Cells(1, i) = DgvRegMovDet.Columns(i - 1).Name.ToString
                ws.Cells(1, i).Font.Bold = 1
                ws.Cells(1, i).HorizontalAlignment = 3
            Next
            For f = 0 To filas - 1
                For j = 0 To Columnas - 1
                    ' Grid row f and column j land in sheet row f+2 and column j+1; for example,
                    ' grid row 0, column 0 goes to A2.
                    ws.Cells(f + 2, j + 1) = DgvRegMovDet.Rows(f).Cells(j).Value
                    ' A1 offset by (f+1, j) is the same cell just written; for f=0 and j=0 that is
                    ' A2. Each data cell gets a thin border, and the header row gets none.
                    ws.Range("A1").Offset(f + 1, j).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)

                Next
            Next

            For i = 1 To 10000
                ' Formatting stops after the last exported detail row.
                If i > filas Then
                    Exit For
                Else
                    ' This is an accounting format with two decimals and thousands separators.
                    ' Negatives appear in parentheses and zero appears as a dash.
                    ws.Range("I1").Offset(i, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                    ws.Range("U1").Offset(i, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                End If
            Next

            ws.Columns.AutoFit()
            ' On success the workbook stays open and visible for the user. Excel is not quit; only
            ' the local references are cleared.
            app.Application.Visible = True
            ws = Nothing
            wb = Nothing
            app = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Alerts are turned off first so that Quit closes Excel without asking to save the
            ' unsaved workbook.
            app.DisplayAlerts = False
            app.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error al exportar a Excel")
        End Try
    End Sub

    ''' <summary>
    ''' An edit to any cell writes the current row's Factura and Guia. The target order is taken
    ''' from the current row's Nro Oc cell.
    ''' </summary>
    Private Sub DgvRegMov_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegMov.CellValueChanged

        ' Hides the payment-schedule panel, which the double-click handler opens for credit rows.
        PnlFechaCambio.Visible = False
        ' Concatenating with "" yields a String even when the cell holds Nothing, so an empty
        ' Factura or Guia is written as an empty string.
        Dim xfactura As String = "" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("Factura").Value
        Dim xGuia As String = "" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("Guia").Value
        ' A row whose order number does not parse is not updated.
        Dim ocid As Integer
        ' The cell text is trimmed before parsing, so " 1523 " updates order 1523.
        If Not Integer.TryParse(("" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("Nro Oc").Value).Trim(), ocid) Then Return
        ' Guia and Factura are always written together from the current row. The order id is an
        ' Integer and goes into the SQL unquoted.
        cad = "UPDATE COMPRAS SET Oc_guia='" & xGuia.Replace("'", "''") & "', Oc_factura='" & xfactura.Replace("'", "''") & "' where oc_id=" & ocid
        cls.actualizaDato(cad)
    End Sub

    Private Sub BtnLetras_Click(sender As Object, e As EventArgs) Handles BtnLetras.Click
        ColorBoton()  'seteo colores estado de controles en su color original
        ' xestado persists after this click. A later plate search finds no Case for "LETRAS" and
        ' returns without changing the grids.
        xestado = "LETRAS"
        verpedidoexam("LETRAS")
        pintarimportancia()
        BtnLetras.BackColor = SystemColors.ActiveCaption
    End Sub

    ''' <summary>
    ''' Acts on the current header row. A credit row opens the panel and loads that order's payment
    ''' schedule. A cash row in state OrdenDirecta can, after a Yes, be promoted to 'OC' and saved
    ''' through BtnGuardaOC_Click.
    ''' </summary>
    Private Sub DgvRegMov_DoubleClick(sender As Object, e As EventArgs) Handles DgvRegMov.DoubleClick
        Dim xformapago As String = "" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("FormaPago").Value
        Dim nrooc As String = "" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("Nro OC").Value
        Dim estado As String = "" & DgvRegMov.Rows(DgvRegMov.CurrentRow.Index).Cells("Estado").Value
        Dim nroOcId As Long
        Dim nroOcValido As Boolean = Long.TryParse(nrooc.Trim(), nroOcId)
        If xformapago = "Credito" Then
            ' The panel opens even when the order number does not parse; DgvProPagos then keeps
            ' whatever it showed before.
            PnlFechaCambio.Visible = True
            If nroOcValido Then
                cad = "SELECT " &
                      "ID,FechaVcto,Monto,NroCuota,FormaPago,Proveedor " &
                      "FROM V_ProvisionPagos " &
                      "WHERE OrigenId =" & nroOcId.ToString()
                ' The schedule rows come from V_ProvisionPagos where OrigenId equals the order id.
                ' DgvProPagos_CellValueChanged later updates them by their ID column.
                cls.LLenarGridview(DgvProPagos, cad)
            End If

        End If
        If xformapago = "Contado" And estado = "OrdenDirecta" And nroOcValido Then
            If MsgBox("Confirmando Orden Directa" & vbCrLf & "Desea Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar Orden Directa") = vbYes Then
                ' The state change to 'OC' is written before the form controls are set up and
                ' before the save routine runs.
                cad = "UPDATE COMPRAS SET Oc_estado='OC' where Oc_id=" & nroOcId.ToString()
                cls.actualizaDato(cad)
                grpdetalles.Enabled = True
                grpOC.Enabled = True
                Label12.Text = "Nro Coutas"
                ' Form of payment and instalments are fixed to CONTADO and 1 and locked, so the
                ' save routine called next sees a single cash payment.
                TxtDetFrmPago.Text = "CONTADO"
                ' The integer 1 is implicitly converted to the text "1".
                TxtNroCuotas.Text = 1
                TxtNroCuotas.Enabled = False
                TxtDetFrmPago.Enabled = False
                ' The save handler is invoked directly, reusing this double-click's sender and
                ' event args.
                BtnGuardaOC_Click(sender, e)
                ' Reloads the header grid with orders still in state OrdenDirecta that have no
                ' UsuarioAutoriza. estado is always "OrdenDirecta" here, so the quote escaping
                ' changes nothing.
                cad = "Select NroPedido as 'Nro Pedido',FechaOrden as 'F. Genera OC' ,ccostos as Cliente ,unidad as Unidad,placa as Placa ,Proveedor,nomtaller as 'Taller / Almacen', FormaPago, DTFormapago,NroCuotas,LocalAutoriza as 'Cot_Prov',estado,Monto,TC,LocalLog, importancia, RucProv,Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,locallog,UsuarioAutoriza,usuariolog" &
                " from v_ComprasMov Where estado='" & estado.Replace("'", "''") & "' and UsuarioAutoriza is null" &
                " order by NroPedido desc"
                cls.LLenarGridview(DgvRegMov, cad)
            End If
        End If

    End Sub

    Private Sub btnCierra_Click(sender As Object, e As EventArgs) Handles btnCierra.Click
        ' Hides the panel without saving anything; schedule edits are already written cell by
        ' cell.
        PnlFechaCambio.Visible = False
    End Sub

    ''' <summary>
    ''' An edit to any cell rewrites both FormaPago and FechaVcto of the current schedule row, keyed
    ''' by its id.
    ''' </summary>
    Private Sub DgvProPagos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvProPagos.CellValueChanged
        Try
            Dim formapay As String = "" & DgvProPagos.Rows(DgvProPagos.CurrentRow.Index).Cells("FormaPago").Value
            Dim fecha As String = "" & DgvProPagos.Rows(DgvProPagos.CurrentRow.Index).Cells("FechaVcto").Value
            ' Any failure in this block, such as an id that does not convert or an update that
            ' errors, is caught and shown to the user.
            Dim xid As Long = DgvProPagos.Rows(DgvProPagos.CurrentRow.Index).Cells("id").Value
            ' fecha is sent as the cell's text inside quotes, so its text form decides how the
            ' database reads the date. xid is a Long and goes in unquoted.
            cad = "UPDATE ProvisionPagos Set prov_FormaPago='" & formapay.Replace("'", "''") & "', prov_fechavence='" & fecha.Replace("'", "''") & "' WHERE PROV_ID= " & xid
            cls.actualizaDato(cad)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error al guardar")
        End Try
    End Sub

    Private Sub DgvProPagos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvProPagos.SelectionChanged
        ' The handler returns when the grid has no current cell, for example while the grid is
        ' empty.
        If DgvProPagos.CurrentCell Is Nothing Then Return
        ' Shows the supplier of the selected schedule row in the panel label.
        LblProveedor.Text = "" & DgvProPagos.Item("Proveedor", DgvProPagos.CurrentCell.RowIndex).Value
    End Sub

    Private Sub ChkReg_CheckedChanged(sender As Object, e As EventArgs) Handles ChkReg.CheckedChanged
        ' TxtReg is editable only while ChkReg is checked.
        If ChkReg.Checked = True Then
            TxtReg.Enabled = True
        Else
            TxtReg.Enabled = False
        End If
    End Sub

    Private Sub TxtReg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtReg.KeyPress
        ' Backspace passes through so the user can delete characters.
        If (e.KeyChar = Convert.ToChar(Keys.Back)) Then Return
        ' Char.IsNumber also accepts Unicode numeric characters other than 0-9, such as fractions.
        ' Text pasted into the box is not checked here, because only key presses are filtered.
        If Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
            Return
        Else

        End If
    End Sub

    Private Sub CboFormaPago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFormaPago.SelectedIndexChanged

    End Sub

    Private Sub BtnAnulado_Click(sender As Object, e As EventArgs) Handles BtnAnulado.Click
        ColorBoton()  'seteo colores estado de controles en su color original
        ' Like the LETRAS button, but it stores "ANULADO OC" and does not call pintarimportancia.
        ' A plate search in this state also returns without querying.
        xestado = "ANULADO OC"
        verpedidoexam(xestado)
        BtnAnulado.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub DgvRegMov_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegMov.CellContentClick

    End Sub

End Class
