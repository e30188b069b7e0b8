' Lists purchase orders from the v_ComprasMov view in the DgvRegMov grid, filtered by the workflow
' state held in the form field xestado, and saves two per-order values back to the COMPRAS table.
' Each list is an SQL string built into the shared field cad and passed with the grid to
' cls.LLenarGridview, after which pintarimportancia is called. verpedidoexam gives the newest rows
' of a state capped by the count in TxtReg, BtnBuscaPed gives the same states within the DtpDesde
' to DtpHasta range, and BtnBPedido shows one request by number. The two save buttons update
' COMPRAS by the order id in TxtNroC, reload through verpedidoexam and reselect that order through
' SeleccionarOc, which matches it against the 'Nro Oc' column every query here returns. State
' buttons set xestado before calling verpedidoexam, because that method picks its query from
' xestado while filtering by its argument.
Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a date-bounded query for the state in xestado, matched upper-cased so 'Cotizacion'
    ''' and 'COTIZACION' both take the first branch, while the WHERE clause uses xestado as written.
    ''' Unlike verpedidoexam it has no TOP limit, so every row in the range is loaded. A state
    ''' matching no branch leaves cad as it was, and the previous query is run again.
    ''' </summary>
    Private Sub BtnBuscaPed_Click(sender As Object, e As EventArgs) Handles BtnBuscaPed.Click
        Dim fechad As String, fechah As String

        ' The two pickers become whole-day bounds: a pick of day 7, month 2 gives the text
        ' '07/02/' plus the year and ' 00:00' as the start, and the end pick gets ' 23:59', so
        ' both end days fall inside the BETWEEN. The server's CAST has to read this text day
        ' first.
        fechad = Format(DtpDesde.Value, "dd/MM/yyyy 00:00")
        fechah = Format(DtpHasta.Value, "dd/MM/yyyy 23:59")
        Select Case xestado.ToUpper
            Case Is = "COTIZACION"
                ' Requests still in quotation are ranged on their request date fechasol and
                ' ordered by request number; only rows with no UsuarioAutoriza value are kept.
                cad = "Select   " &
                        "NroPedido as 'Nro Pedido'," &
                        "fechasol as 'Fecha Solicita' ," &
                        "ccostos as Cliente ," &
                        "unidad as Unidad," &
                        "placa as Placa ," &
                        "Proveedor," &
                         "nomtaller as 'Taller / Almacen'," &
                        "FormaPago, DTFormapago,NroCuotas," &
                        "LocalAutoriza as 'Cot_Prov'," &
                        "estado" &
                        ",Monto" &
                        ",TC" &
                        ",LocalLog" &
                        ",importancia, RucProv" &
                        ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,UsuarioAutoriza,usuariolog,importancia " &
                        "from v_ComprasMov " &
                        "Where " &
                        "estado='" & xestado & "' " &
                        "and fechasol BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                        "and UsuarioAutoriza is null " &
                        "order by NroPedido desc"

            ' Direct orders list the same columns as OC, with their own estado.
            Case Is = "OC", Is = "ORDENDIRECTA"
                ' Order-stage lists range on FechaOrden, the date shown as 'F. Genera OC', and
                ' like quotations keep only rows whose UsuarioAutoriza is null.
                cad = "Select   " &
                    "NroPedido as 'Nro Pedido'," &
                    "FechaOrden as 'F. Genera OC' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    "FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",LocalLog, importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,locallog,UsuarioAutoriza,usuariolog " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & xestado & "' " &
                    "and FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                    "and UsuarioAutoriza is null " &
                    "order by NroPedido desc"
            Case Is = "AUTORIZADO"

                    ' Authorized non-cash orders not yet FINALIZADO, ranged on the authorization
                    ' date and sorted by correlative. The explicit null test is needed because
                    ' UsuarioAutoriza<>'FINALIZADO' is unknown for a NULL value, so without it
                    ' rows with no user would drop out.
                    cad = "Select   " &
                        "Correlativo as 'Nro Correlativo'," &
                        "FechaAutoriza as 'Fecha Autorización' ," &
                        "ccostos as Cliente ," &
                        "unidad as Unidad," &
                        "placa as Placa ," &
                        "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                   " FormaPago, DTFormapago,NroCuotas," &
                   "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog " &
                    "from v_ComprasMov " &
                    "Where FormaPago<>'Contado' and (UsuarioAutoriza<>'FINALIZADO' or UsuarioAutoriza is null) and " &
                    "estado='" & xestado & "' " &
                    "and FechaAutoriza BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                    "order by Correlativo desc"

            Case Is = "CONTADO"
                ' Here CONTADO is matched against FormaPago, not estado; the state is fixed to
                ' AUTORIZADO instead of taken from xestado, and the FINALIZADO mark is not
                ' checked.
                cad = "Select   " &
                "Correlativo as 'Nro Correlativo'," &
                "FechaOrden as 'Fecha Orden' ," &
                "ccostos as Cliente ," &
                "unidad as Unidad," &
                "placa as Placa ," &
                "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                   " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "FormaPago='CONTADO' and estado='AUTORIZADO'  " &
                    "AND FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                    " order by Correlativo desc"

            ' Only authorized non-cash orders already marked FINALIZADO; LETRAS keeps to its own
            ' payment form.
            Case Is = "CREDITO", Is = "LETRAS"
                ' The payment form test is chosen inline: LETRAS gives FormaPago='LETRAS', CREDITO
                ' gives FormaPago<>'CONTADO', so letter-payment rows also show in the CREDITO
                ' list.
                cad = "Select   " &
                "Correlativo as 'Nro Correlativo'," &
                "FechaOrden as 'Fecha Orden' ," &
                "ccostos as Cliente ," &
                "unidad as Unidad," &
                "placa as Placa ," &
                "Proveedor," &
                "nomtaller as 'Taller / Almacen'," &
                " FormaPago, DTFormapago,NroCuotas," &
                "LocalAutoriza as 'Cot_Prov'," &
                "estado" &
                ",Monto" &
                ",TC" &
                ", importancia, RucProv" &
                ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                "from v_ComprasMov " &
                "Where " &
                "FormaPago" & If(xestado = "LETRAS", "='LETRAS'", "<>'CONTADO'") & " and estado='AUTORIZADO'  and UsuarioAutoriza='FINALIZADO' " &
                "AND FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                "order by Correlativo desc"

            Case Is = "REGISTRADO"
                ' Registered orders are selected by estado alone and ranged on FechaOrden.
                cad = "Select   " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & xestado & "' " &
                    "and FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                    " order by Correlativo desc"
            ' Annulled orders are sorted by order date, as in their list without dates.
            Case Is = "FACTURADO", Is = "ANULADO OC"
                ' The WHERE uses xestado itself, so each of the two states lists only its own rows
                ' even though they share this branch and its column set.
                cad = "Select   " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                     " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & xestado & "' " &
                    " and FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                    If(xestado = "ANULADO OC", "order by FechaOrden desc", "order by Correlativo desc")

            Case Is = "TODOS"
                cad = "Select   " &
                "Correlativo as 'Nro Correlativo'," &
                "FechaOrden as 'Fecha Orden' ," &
                "ccostos as Cliente ," &
                "unidad as Unidad," &
                "placa as Placa ," &
                "Proveedor," &
                "nomtaller as 'Taller / Almacen'," &
                " FormaPago, DTFormapago,NroCuotas," &
                "LocalAutoriza as 'Cot_Prov'," &
                "estado" &
                ",Monto" &
                ",TC" &
                ",importancia, RucProv" &
                ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog ,UsuarioAutoriza,usuariolog " &
                "from v_ComprasMov " &
                            "Where estado<>'" & xestado & "' " &
                            " and  FechaOrden BETWEEN cast('" & fechad & "' as datetime ) AND cast('" & fechah & "' as datetime ) " &
                            "order by Correlativo desc"
        End Select
        ' The built query and the grid go to cls.LLenarGridview, and pintarimportancia is called
        ' only once the new rows are in place.
        cls.LLenarGridview(DgvRegMov, cad)
        pintarimportancia()

    End Sub

    ''' <summary>
    ''' Finds one request by number across all states, with no date or count limit, and then decides
    ''' from the state labels whether the correlative box can be edited.
    ''' </summary>
    Private Sub BtnBPedido_Click(sender As Object, e As EventArgs) Handles BtnBPedido.Click
        Dim nropedido As Long
        ' Val reads leading digits only: '1234' gives 1234, '12ab' gives 12, and text with no
        ' leading digit gives 0, which is then queried as NroPedido=0.
        nropedido = Val(TxtPedido.Text)

        BtnImprimir.Enabled = True
        cad = "Select   " &
        "Correlativo as 'Nro Correlativo'," &
        "FechaOrden as 'Fecha Orden' ," &
        "ccostos as Cliente ," &
        "unidad as Unidad," &
        "placa as Placa ," &
        "Proveedor," &
                "nomtaller as 'Taller / Almacen'," &
                " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
        "from v_ComprasMov " &
        "Where NroPedido=" & nropedido

        cls.LLenarGridview(DgvRegMov, cad)

        TxtCorreOC.Enabled = False

        ' The labels are read as they stand after the load. In VB And binds tighter than Or, so
        ' the next ElseIf means (AUTORIZADO and CREDITO and FINALIZADO) or (AUTORIZADO and LETRAS
        ' and FINALIZADO). Net effect: quotations, OC, cash and any unlisted state leave the box
        ' editable; finished credit or letter orders and FACTURADO, SUSTENTADO or REGISTRADO lock
        ' it.
        If lblestado.Text.ToUpper = "COTIZACION" Or lblestado.Text.ToUpper = "OC" Then
            TxtCorreOC.Enabled = True
        ElseIf lblestado.Text.ToUpper = "AUTORIZADO" And lblformapago.Text.ToUpper = "CREDITO" And lblusuario.Text.ToUpper = "FINALIZADO" _
            Or lblestado.Text.ToUpper = "AUTORIZADO" And lblformapago.Text.ToUpper = "LETRAS" And lblusuario.Text.ToUpper = "FINALIZADO" Then
            TxtCorreOC.Enabled = False
        ElseIf lblestado.Text.ToUpper = "FACTURADO" Or lblestado.Text.ToUpper = "SUSTENTADO" Or lblestado.Text.ToUpper = "REGISTRADO" Then
            TxtCorreOC.Enabled = False
        ElseIf lblestado.Text.ToUpper = "AUTORIZADO" And lblformapago.Text.ToUpper = "CONTADO" Then
            TxtCorreOC.Enabled = True
        Else
            TxtCorreOC.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The same button first unlocks and then saves: when the box is locked it only asks for
    ''' confirmation, and a second click performs the UPDATE.
    ''' </summary>
    Private Sub BtnCorreOC_Click(sender As Object, e As EventArgs) Handles BtnCorreOC.Click
        If TxtCorreOC.Enabled = False Then
            Dim resp As Integer
            resp = MsgBox("Correlativo ya esta registrado desea modificarlo?", vbYesNo + vbQuestion, "Cambiar Correlativo")
            ' 6 is the Yes result of a vbYesNo box; any other answer leaves the box locked and
            ' nothing is saved.
            If resp = 6 Then
                TxtCorreOC.Enabled = True
            Else
                Exit Sub
            End If
        Else
            ' Val followed by string conversion keeps only a number, so '15a' is saved as 15 and
            ' empty text as 0; the result goes into the UPDATE unquoted.
            Dim corre As String = Val(TxtCorreOC.Text)
            Dim ioc As Long
            ' TxtNroC holds the order id used both as oc_id in the UPDATE and to find the row
            ' again after the reload.
            ioc = Val(TxtNroC.Text.Trim)
            cad = "UPDATE COMPRAS SET OC_CORRELATIVO = " + corre + " where oc_id=" & ioc
            cls.actualizaDato(cad)

            ' Reloads the view currently named in xestado so the new correlative is visible.
            verpedidoexam(xestado)
            ' Selection is restored by the order's id, as the reload may list other rows.
            SeleccionarOc(ioc, e)
        End If

    End Sub

    ''' <summary>
    ''' Saves the supplier quotation number typed in TxtCotizaProv on order oc_id, then moves to the
    ''' authorized list.
    ''' </summary>
    Private Sub BtnNroCotiza_Click(sender As Object, e As EventArgs) Handles BtnNroCotiza.Click
        Dim nrocotiza As String
        nrocotiza = TxtCotizaProv.Text
        Dim ioc As Long
        ioc = Val(TxtNroC.Text.Trim)
        ' Single quotes are doubled so the text stays inside its SQL literal: typing A'B builds
        ' the literal 'A''B', which stores A'B.
        cad = "UPDATE COMPRAS SET Oc_NroCotProv='" + nrocotiza.Replace("'", "''") + "' where oc_id=" & ioc
        cls.actualizaDato(cad)
        ' Whatever view was showing, the screen switches to the authorized list after the save.
        ' The order is then selected in that list when it is there.
        xestado = "AUTORIZADO"
        verpedidoexam("AUTORIZADO")
        SeleccionarOc(ioc, e)

    End Sub

    ''' <summary>
    ''' Selects the row of order ioc when the list holds it; otherwise the selection stays.
    ''' </summary>
    Private Sub SeleccionarOc(ioc As Long, e As EventArgs)
        ' The 'Nro Oc' column is returned by every query of this form, so the lookup works in
        ' whichever view was just loaded.
        For Each fila As DataGridViewRow In DgvRegMov.Rows
            ' Prefixing the empty string turns a NULL cell into text that Val reads as 0, so rows
            ' lacking an order number compare as 0 instead of raising an error.
            If Val("" & fila.Cells("Nro Oc").Value) = ioc Then
                fila.Selected = True
                ' Setting CurrentCell to the row's first cell moves the grid's current row there,
                ' besides marking the row selected.
                DgvRegMov.CurrentCell = fila.Cells(0)
                ' The selection handler is then called directly, with the form's handle as sender,
                ' so whatever it updates follows this row.
                DgvRegMov_SelectionChanged(Me.Handle, e)
                ' Stops at the first match, so if two rows carry the same order number only the
                ' upper one is selected.
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists authorized cash orders; xestado is set before verpedidoexam because that method picks
    ''' its query from xestado.
    ''' </summary>
    Private Sub BtnContado_Click(sender As Object, e As EventArgs) Handles BtnContado.Click
        ColorBoton()
        xestado = "CONTADO"
        verpedidoexam("CONTADO")
        ' The button is colored after ColorBoton and after the reload have run.
        BtnContado.BackColor = SystemColors.ActiveCaption
    End Sub


    ''' <summary>
    ''' Loads the newest rows of one state, capped at the count in TxtReg. The branch is chosen by
    ''' the field xestado, matched case-sensitively, while the WHERE clause uses the estado
    ''' argument; 'Cotizacion' and 'OrdenDirecta' must arrive in that mixed case, and a value
    ''' matching no branch leaves cad as it was.
    ''' </summary>
    Private Sub verpedidoexam(estado As String)


        ' The correlative box is locked by default; only the AUTORIZADO branch unlocks it.
        TxtCorreOC.Enabled = False
        Dim nroreg As Integer
        ' A blank, non-numeric, zero or negative count falls back to 500 and the box shows it:
        ' empty text gives Val 0, so TOP(500); '120' gives TOP(120).
        nroreg = Val(TxtReg.Text)
        If nroreg <= 0 Then
            nroreg = 500
            TxtReg.Text = 500
        End If

        Select Case xestado
            Case Is = "Cotizacion"
                ' Printing is disabled only for quotations; every other branch enables it.
                BtnImprimir.Enabled = False
                cad = "Select  TOP(" & nroreg & ") " &
                                    "NroPedido as 'Nro Pedido'," &
                                    "fechasol as 'Fecha Solicita' ," &
                                    "ccostos as Cliente ," &
                                    "unidad as Unidad," &
                                    "placa as Placa ," &
                                    "Proveedor," &
                                    "nomtaller as 'Taller / Almacen'," &
                                    "FormaPago, DTFormapago,NroCuotas," &
                                    "LocalAutoriza as 'Cot_Prov'," &
                                    "estado" &
                                    ",Monto" &
                                    ",TC" &
                                    ",LocalLog" &
                                    ", importancia, RucProv" &
                                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,UsuarioAutoriza,usuariolog " &
                                    "from v_ComprasMov " &
                                    "Where " &
                                    "estado='" & estado & "'" &
                                    " and UsuarioAutoriza is null " &
                                    "order by NroPedido desc"
            Case Is = "OC"
                BtnImprimir.Enabled = True
                cad = "Select TOP(" & nroreg & ")  " &
                                        "NroPedido as 'Nro Pedido'," &
                                        "FechaOrden as 'F. Genera OC' ," &
                                        "ccostos as Cliente ," &
                                        "unidad as Unidad," &
                                        "placa as Placa ," &
                                        "Proveedor," &
                                        "nomtaller as 'Taller / Almacen'," &
                                        " FormaPago, DTFormapago,NroCuotas," &
                                        "LocalAutoriza as 'Cot_Prov'," &
                                        "estado" &
                                        ",Monto" &
                                        ",TC" &
                                        ",LocalLog, importancia, RucProv" &
                                        ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,locallog,UsuarioAutoriza,usuariolog " &
                                        "from v_ComprasMov " &
                                        "Where " &
                                        "estado='" & estado & "' " &
                                        "and UsuarioAutoriza is null " &
                                        "order by NroPedido desc"
            ' Same query as OC; only the estado value passed in differs.
            Case Is = "OrdenDirecta"
                BtnImprimir.Enabled = True
                cad = "Select TOP(" & nroreg & ")  " &
                                        "NroPedido as 'Nro Pedido'," &
                                        "FechaOrden as 'F. Genera OC' ," &
                                        "ccostos as Cliente ," &
                                        "unidad as Unidad," &
                                        "placa as Placa ," &
                                        "Proveedor," &
                                        "nomtaller as 'Taller / Almacen'," &
                                        " FormaPago, DTFormapago,NroCuotas," &
                                        "LocalAutoriza as 'Cot_Prov'," &
                                        "estado" &
                                        ",Monto" &
                                        ",TC" &
                                        ",LocalLog, importancia, RucProv" &
                                        ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,locallog,UsuarioAutoriza,usuariolog " &
                                        "from v_ComprasMov " &
                                        "Where " &
                                        "estado='" & estado & "' " &
                                        "and UsuarioAutoriza is null " &
                                        "order by NroPedido desc"
            Case Is = "AUTORIZADO"
                BtnImprimir.Enabled = True
                TxtCorreOC.Enabled = True

                ' Matches the AUTORIZADO branch of BtnBuscaPed without the date range: non-cash
                ' orders not marked FINALIZADO, keeping rows whose UsuarioAutoriza is NULL.
                cad = "Select TOP(" & nroreg & ")  " &
                "Correlativo as 'Nro Correlativo'," &
                "FechaAutoriza as 'Fecha Autorización' ," &
                "ccostos as Cliente ," &
                "unidad as Unidad," &
                "placa as Placa ," &
                "Proveedor," &
                "nomtaller as 'Taller / Almacen'," &
                " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog " &
                "from v_ComprasMov " &
                "Where FormaPago<>'Contado' and (UsuarioAutoriza<>'FINALIZADO' or UsuarioAutoriza is null) and " &
                "estado='" & estado & "' " &
                " order by Correlativo desc"
            Case Is = "CONTADO"
                BtnImprimir.Enabled = True
                ' Fixed filter on FormaPago and estado; the estado argument is not used in this
                ' branch.
                cad = "Select TOP(" & nroreg & ")  " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "FormaPago='CONTADO' and estado='AUTORIZADO'  " &
                    "order by Correlativo desc"

            Case Is = "CREDITO"
                BtnImprimir.Enabled = True
                ' Finished non-cash orders; since the test is FormaPago<>'CONTADO', LETRAS rows
                ' appear here as well as in their own list.
                cad = "Select TOP(" & nroreg & ")  " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "FormaPago<>'CONTADO' and estado='AUTORIZADO'  and UsuarioAutoriza='FINALIZADO' " &
                    "order by Correlativo desc"
            Case Is = "LETRAS"
                BtnImprimir.Enabled = True
                ' Only finished orders whose payment form is LETRAS.
                cad = "Select TOP(" & nroreg & ")  " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "FormaPago='LETRAS' and estado='AUTORIZADO'  and UsuarioAutoriza='FINALIZADO' " &
                    "order by Correlativo desc"
            Case Is = "REGISTRADO"
                BtnImprimir.Enabled = True
                cad = "Select TOP(" & nroreg & ")  " &
                "Correlativo as 'Nro Correlativo'," &
                "FechaOrden as 'Fecha Orden' ," &
                "ccostos as Cliente ," &
                "unidad as Unidad," &
                "placa as Placa ," &
                "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                   " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ", importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & estado & "' " &
                    "order by Correlativo desc"
            Case Is = "FACTURADO"
                BtnImprimir.Enabled = True
                cad = "Select  TOP(" & nroreg & ") " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & estado & "' " &
                                    "order by Correlativo desc"
            Case Is = "ANULADO OC"
                BtnImprimir.Enabled = True
                ' Annulled orders are the only list here sorted by FechaOrden, matching the
                ' date-range search.
                cad = "Select  TOP(" & nroreg & ") " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog,UsuarioAutoriza,usuariolog  " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado='" & estado & "' " &
                                    "order by FechaOrden desc"
            Case Is = "TODOS"
                BtnImprimir.Enabled = True
                cad = "Select  TOP(" & nroreg & ") " &
                    "Correlativo as 'Nro Correlativo'," &
                    "FechaOrden as 'Fecha Orden' ," &
                    "ccostos as Cliente ," &
                    "unidad as Unidad," &
                    "placa as Placa ," &
                    "Proveedor," &
                    "nomtaller as 'Taller / Almacen'," &
                    " FormaPago, DTFormapago,NroCuotas," &
                    "LocalAutoriza as 'Cot_Prov'," &
                    "estado" &
                    ",Monto" &
                    ",TC" &
                    ",importancia, RucProv" &
                    ",Tipomoneda,NroOrden  as 'Nro Oc',NroPedido as 'Nro Pedido',Serie,Factura,Guia,FechaAbono,Caja,locallog ,UsuarioAutoriza,usuariolog " &
                    "from v_ComprasMov " &
                    "Where " &
                    "estado<>'" & estado & "' " &
                                    "order by Correlativo desc"
        End Select

        ' Both list paths end the same way: load the grid, then call pintarimportancia.
        cls.LLenarGridview(DgvRegMov, cad)
        pintarimportancia()
    End Sub

    ''' <summary>
    ''' Same pattern as BtnContado_Click, for the list of finished non-cash orders.
    ''' </summary>
    Private Sub CtnCredito_Click(sender As Object, e As EventArgs) Handles BtnCredito.Click
        ColorBoton()
        xestado = "CREDITO"
        verpedidoexam("CREDITO")
        BtnCredito.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub


    Private Sub DgvRegMov_DragLeave(sender As Object, e As EventArgs) Handles DgvRegMov.DragLeave

    End Sub
End Class
