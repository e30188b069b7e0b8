' Handles the quotation step of the purchase-order form. Selecting a requisition in DgvPedidos
' fills the header fields and loads its purchase records into DgvCompras and DgvCAutorizada, along
' with its still-pending lines. Buttons then create or update a quotation through stored
' procedures, cancel a purchase record, and edit line quantities and prices before recomputing the
' order total. The methods share the query string cad, the current ids held in LblpedID and
' LblcomID, and the xnew flag, which BtnAddCotiza sets and BtnCreaCotiza consumes. LblpedID must
' be filled before VerCompra runs, because VerCompra reads it to filter both grids.
Imports Newtonsoft.Json.Linq

Partial Public Class FrmRegOC3
    Inherits Form


    ''' <summary>
    ''' Reloads the requisitions grid with just one requisition id, and only while its state
    ''' matches. "PEDIDO" also accepts any state starting with PENDIENTE. "AUTORIZADO" puts the
    ''' authorisation date in the second column instead of the request date. The rows are then
    ''' recoloured.
    ''' </summary>
    Private Sub VerPedido2(estado As String, nped As Integer)
        Select Case estado
            Case "PEDIDO"
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and (estado='" & estado & "' or estado LIKE 'PENDIENTE%') order by 1 desc"
            Case "AUTORIZADO"
                cad = "Select top 1000 ped_id, FechaAutoriza, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and estado='" & estado & "' order by FechaAutoriza desc,1 desc"
            Case Else
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and estado='" & estado & "' order by 1 desc"
        End Select

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()

    End Sub

    ''' <summary>
    ''' Colours every row of DgvPedidos. Text colour follows Importancia: Normal is black, Medio is
    ''' green, Alto is red, and any other value keeps the current colour. The background depends on
    ''' a positional column.
    ''' </summary>
    Private Sub pintarimportancia()

        For Each r As DataGridViewRow In DgvPedidos.Rows
            If r.Cells("Importancia").Value = "Normal" Then
                r.DefaultCellStyle.ForeColor = Color.Black
            ElseIf r.Cells("Importancia").Value = "Medio" Then
                r.DefaultCellStyle.ForeColor = Color.ForestGreen
            ElseIf r.Cells("Importancia").Value = "Alto" Then
                r.DefaultCellStyle.ForeColor = Color.Red

            End If

            ' Index 9 is TPedido in the VerPedido2 queries, so reordering their column lists
            ' changes which value decides the background.
            If r.Cells(9).Value = "Servicio" Then
                r.DefaultCellStyle.BackColor = Color.LightCyan

            Else
                r.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' The click, KeyUp and KeyDown handlers all run the same refresh, so one key press refreshes
    ''' twice: once before and once after the current cell moves.
    ''' </summary>
    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick
        actualizarpedidos()
    End Sub

    Private Sub DgvPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles DgvPedidos.KeyUp
        actualizarpedidos()
    End Sub

    Private Sub DgvPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvPedidos.KeyDown
        actualizarpedidos()
    End Sub

    ''' <summary>
    ''' Reads the current requisition row and fills the header fields. It then loads the purchase
    ''' grids and the pending lines. Any exception is swallowed, so a failure partway leaves the
    ''' form partly updated.
    ''' </summary>
    Private Sub actualizarpedidos()
        Try
            ' Exits before CurrentCell is touched, since an empty grid has no current cell.
            If DgvPedidos.RowCount = 0 Then Exit Sub
            grpOC.Visible = False
            grpdetalles.Visible = False
            PnlDetalle1.Visible = False
            ' Column 0 is ped_id. LblpedID must be set here, before VerCompra below, which filters
            ' on it.
            LblpedID.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            TxtNroPedido.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            ' Column 10 is DTFormaPago. Concatenating with "" turns a null cell into an empty
            ' string.
            txtobservaped.Text = "" & DgvPedidos.Item(10, DgvPedidos.CurrentCell.RowIndex).Value
            TxtObservOC.Text = ""
            ' When the picker still holds the 1 January 1900 value, it is moved to today so a new
            ' order does not carry that date.
            If DTFechaOC.Value = "#01/01/1900#" Then
                DTFechaOC.Value = Now.Date
            End If

            ' Column 7 is the state. Only OC or AUTORIZADO requisitions already have a purchase
            ' number; all others show "(Automático)".
            Dim estado As String = DgvPedidos.Item(7, DgvPedidos.CurrentCell.RowIndex).Value
            If UCase(estado) = "OC" Or UCase(estado) = "AUTORIZADO" Then
                TxtNroC.Text = cls.buscarDato("Select ped_NroCompra from pedidostaller where ped_id=" & Val(LblpedID.Text))
            Else
                TxtNroC.Text = "(Automático)"
            End If

            ' Uses the LblpedID value set above.
            VerCompra("TODOS")


            cargardgvdetpedido()
            grpOC.Visible = False

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the current requisition's lines still in state 'Pedido' into DgvDetPedTotal. It keeps
    ''' DgvPedidos on the row that was current when the method started.
    ''' </summary>
    Private Sub cargardgvdetpedido()
        Dim indice As Long = DgvPedidos.CurrentRow.Index
        Dim pedido As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value

        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe,art_id from v_Dtpedidos where ped_id=" & pedido & "and estadodetalle='Pedido'"

        cls.LLenarGridview(DgvDetPedTotal, cad)
        Try
            ' Alignment and reselection sit in a Try, so a failure here does not undo the grid
            ' load above.
            DgvDetPedTotal.Columns("Precio1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedTotal.Columns("importe1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvPedidos.Rows(indice).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(indice).Cells(0)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub VerCompra(estado As String)
        Select Case estado
            Case "TODOS"
                ' Val of an empty label is 0, so with no requisition selected the filter becomes
                ' NroPedido=0.
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where (ESTADO='OC' OR ESTADO='Cotizacion' OR ESTADO='OrdenDirecta' ) AND NroPedido=" & Val(LblpedID.Text) & " order by 1 desc,fechasol desc"
            Case Else
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where estado='" & estado & "' order by 1 desc,fechasol desc"
        End Select

        cls.LLenarGridview(DgvCompras, cad)

        Select Case estado
            Case "TODOS"
                ' The exact complement of the state condition above, so each record of the
                ' requisition lands in exactly one of the two grids.
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where  (ESTADO<>'OC' AND ESTADO<>'Cotizacion' AND ESTADO<>'OrdenDirecta') AND NroPedido=" & Val(LblpedID.Text) & " order by 1 desc,fechasol desc"
            Case Else
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where estado='" & estado & "' order by 1 desc,fechasol desc"
        End Select

        cls.LLenarGridview(DgvCAutorizada, cad)
        ' Overwrites txtobservaped with DTFormaPago read fresh from the database, replacing the
        ' value copied from the grid earlier.
        cad = "Select DTFormaPago from v_Pedidos where ped_id=" & Val(LblpedID.Text)
        txtobservaped.Text = cls.buscarDatostr(cad)
        pintarimportancia()
    End Sub


    ''' <summary>
    ''' Opens the entry group for a new quotation only when the requisition's stored state is
    ''' PEDIDO, PENDIENTE or PENDIENTE_OC. Setting xnew makes the next BtnCreaCotiza insert instead
    ''' of update.
    ''' </summary>
    Private Sub BtnAddCotiza_Click(sender As Object, e As EventArgs) Handles BtnAddCotiza.Click
        Dim estped As String

        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(LblpedID.Text.Trim)
        estped = cls.buscarDatostr(cad)
        If UCase(estped) = "PEDIDO" Or UCase(estped) = "PENDIENTE" Or UCase(estped) = "PENDIENTE_OC" Then
            PnlDetalle1.Visible = False
            grpdetalles.Visible = False
            grpdetalles.Enabled = True
            grpOC.Visible = True
            TxtNroCuotas.Text = ""
            TxtDetFrmPago.Text = ""


            xnew = True
        Else
            MsgBox("YA TODOS LOS ARTICULOS FUERON ATENDIDOS ", vbInformation, "INFORMACION")
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected purchase record's header for editing. It does nothing when the grid is
    ''' empty or LblcomID does not hold a non-zero id.
    ''' </summary>
    Private Sub btnmodifica_Click(sender As Object, e As EventArgs) Handles btnmodifica.Click
        If DgvCompras.Rows.Count = 0 Then Exit Sub
        Dim ocid As Long = Val(LblcomID.Text.Trim)
        If ocid = 0 Then Exit Sub
        grpOC.Visible = True

        cad = "Select Cast(NroPedido as Varchar)+ '|' + RucProv + '|' + Proveedor + '|' + Tipomoneda from V_ComprasProv where Oc_id=" & ocid
        Dim ncabecera As String = cls.buscarDatostr(cad)
        ' The query returns one string like "57|2010|Prov|SOLES", which splits into pedido, RUC,
        ' provider name and currency. No value may contain a pipe.
        Dim arObs() As String = ncabecera.Split("|")
        TxtNroPedido.Text = arObs(0)
        TxtRuc.Text = arObs(1)
        CboProveedor.Text = arObs(2)
        ' Any currency other than SOLES selects the dollar option.
        If UCase(arObs(3)) = "SOLES" Then
            OptSoles.Checked = True
        Else
            OptDolar.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected purchase record and returns its lines to 'Pedido' with dtp_oc=0. The
    ''' requisition state is reset according to its current state. Any state not listed below
    ''' changes nothing before the refresh.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        Dim pedid As Long = Val(LblpedID.Text.Trim)
        Dim cotid As Long = Val(LblcomID.Text.Trim)
        Dim estado As String
        If cotid = 0 Then
            MsgBox("Seleccione Registro a Eliminar ", vbInformation, "Eliminar Registro")
            Exit Sub
        End If
        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(LblpedID.Text.Trim())
        estado = cls.buscarDatostr(cad)
        Select Case UCase(estado)
            Case "OC"
                Dim msj As String = MsgBox("PEDIDO TIENE OC DESEAS ANULAR Y GENERAR UNA NUEVA OC?", vbYesNo + vbQuestion, "ADVENTENCIA")
                If msj = vbYes Then
                    cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    cls.actualizaDato(cad)
                    ' The line reset matches on dtp_oc, the deleted oc_id, so it still finds the
                    ' lines after the Compras row is gone.
                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
            Case "PENDIENTE"
                Dim msj As String = MsgBox(" DESEAS ANULAR OC?", vbYesNo + vbQuestion, "ADVENTENCIA")
                If msj = vbYes Then
                    ' The count is taken before the delete, so it includes the record being
                    ' removed. Three records give 3 > 1, and the state stays PENDIENTE; a single
                    ' record gives 1 and the state reverts to PEDIDO.
                    cad = "Select count(oc_ped_id) from Compras where oc_ped_id=" & Val(LblpedID.Text.Trim)
                    Dim nops As Integer = cls.buscarDato(cad)
                    If nops > 1 Then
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
                Dim msj As String = MsgBox(" DESEAS ANULAR COTIZACION?", vbYesNo + vbQuestion, "ADVENTENCIA")
                If msj = vbYes Then

                    cad = "Select count(oc_ped_id) from Compras where oc_ped_id=" & Val(LblpedID.Text.Trim)
                    Dim nops As Integer = cls.buscarDato(cad)
                    If nops > 1 Then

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
            ' Here the requisition stays PEDIDO whatever the count, while the record is deleted
            ' and its lines freed as above.
            Case "PEDIDO"
                Dim msj As String = MsgBox(" DESEAS ANULAR COTIZACION?", vbYesNo + vbQuestion, "ADVENTENCIA")
                If msj = vbYes Then
                    cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PEDIDO' WHERE ped_id=" & Val(LblpedID.Text.Trim)
                    cls.actualizaDato(cad)
                    cad = " DELETE COMPRAS WHERE oc_id=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPedidosTaller set dtp_estado='Pedido', dtp_oc=0 where dtp_oc=" & Val(LblcomID.Text)
                    cls.actualizaDato(cad)
                End If
        End Select
        ' Reloads the header and grids so they reflect the deleted record.
        actualizarpedidos()
    End Sub
    ''' <summary>
    ''' Saves the quotation header. It looks up the provider id from the RUC box, takes the currency
    ''' from the option buttons and the year from the picker. It inserts when xnew is True and
    ''' otherwise updates the record in LblcomID, then reloads the requisition list.
    ''' </summary>
    Private Sub BtnCreaCotiza_Click(sender As Object, e As EventArgs) Handles BtnCreaCotiza.Click


        Dim rucprov As String = TxtRuc.Text.Trim
        Dim f As String = Format(DTFechaOC.Value, "yyyyMMdd HH:mm")
        Dim ano As String = Format(DTFechaOC.Value, "yyyy")
        Dim id As Integer
        ' Quotes are doubled so a RUC containing an apostrophe stays inside the SQL literal.
        id = cls.buscarid("Select prov_id From Proveedores where prov_doc='" & rucprov.Replace("'", "''") & "'")
        Dim tm As String

        If OptDolar.Checked = True Then
            tm = "DOLAR"
        Else
            tm = "SOLES"
        End If

        If xnew = True Then
            Dim p As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            p = LblpedID.Text
            ' Builds the procedure arguments in order: requisition id, provider id, currency in
            ' quotes, year in quotes.
            cad = p & "," & id & ",'" & tm & "','" & ano & "'"
            cls.GuardarDatos("spPedidoCompraD_insert " & cad)
            ' Cleared so later saves update until BtnAddCotiza is pressed again.
            xnew = False
        Else
            Dim ocid As Long = Val(LblcomID.Text.Trim)
            cad = ocid & "," & id & ",'" & tm & "','" & ano & "'"
            cls.GuardarDatos("spPedidoCompra_update " & cad)
        End If

        ' The row index is captured before the reload so the same position can be reselected
        ' afterwards. buscaunica chooses between the single-requisition view and the list for
        ' xlocal.
        Dim indice As Long = DgvPedidos.CurrentRow.Index
        If buscaunica Then
            Call VerPedido2(estunico, pedunico)
        Else
            Call VerPedido("PEDIDO", xlocal)
        End If
        DgvPedidos.Rows(indice).Selected = True
        DgvPedidos.CurrentCell = DgvPedidos.Rows(indice).Cells(0)
        TxtNroPedido.Text = ""
        CboProveedor.Text = ""
        TxtRuc.Text = ""
        actualizarpedidos()

    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Marks the selected line ANULADO only if it is in 'Pedido' or 'Cotizacion'. A line in any
    ''' other state is left unchanged, and the grid simply reloads.
    ''' </summary>
    Private Sub BtnEliminarArt_Click(sender As Object, e As EventArgs) Handles BtnEliminarArt.Click
        Dim idart As Long = DgvDetPedTotal.Item(0, DgvDetPedTotal.CurrentCell.RowIndex).Value

        cad = "UPDATE DTPedidostaller SET  dtp_estado='ANULADO' where (dtp_estado='Pedido' or dtp_estado='Cotizacion') AND dtp_id=" & idart
        cls.actualizaDato(cad)
        cargardgvdetpedido()
    End Sub

    ''' <summary>
    ''' Opens the article search form in "AGREGART" mode and then passes it the current requisition
    ''' and purchase ids, which are assigned after Show.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        FrmBuscaArticulos.xfrom = "AGREGART"
        FrmBuscaArticulos.Show()
        FrmBuscaArticulos.pedid = LblpedID.Text
        FrmBuscaArticulos.ocid = LblcomID.Text

    End Sub

    ''' <summary>
    ''' Rejects finishing when any line in DgvDetPedidos has a bought quantity or price at or below
    ''' zero. The first bad row stops the check. Quantity goes into an Integer, so a cell holding
    ''' 0.4 rounds to 0 and is rejected.
    ''' </summary>
    Private Sub BtnFinCot_Click(sender As Object, e As EventArgs) Handles BtnFinCot.Click
        Dim cantped, cantcomp, resto As Integer
        Dim precio As Double
        For Each r As DataGridViewRow In DgvDetPedidos.Rows
            cantcomp = r.Cells("cantcomp").Value
            precio = r.Cells("Precio").Value
            If cantcomp <= 0 Or precio <= 0 Then
                MsgBox("Verificar Cantidad y/o Precios de los Articulos", vbCritical, "Datos Incorrectos")
                Exit Sub
            End If
        Next
        Try
            Dim indice As Long = DgvPedidos.CurrentRow.Index
            If buscaunica Then
                Call VerPedido2(estunico, pedunico)
            Else
                Call VerPedido(xboton, xlocal)

            End If

            DgvPedidos.Rows(indice).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(indice).Cells(0)
            ' Calls the selection handler directly to refresh the panels for the reselected row.
            DgvPedidos_SelectionChanged(Me.Handle, e)
        Catch ex As Exception

        End Try
        grpdetalles.Visible = False

    End Sub

    ''' <summary>
    ''' Saves quantity and price for one line through spDtpedidos_update, then reloads the order's
    ''' lines, recomputes the total and clears the inputs. Id, price and bought quantity use direct
    ''' conversion, so empty text throws; requested quantity uses Val and becomes 0.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Dim dtpid As Long = txtdtp_id.Text
        Dim precio As Double = TxtPrecios.Text
        Dim cansol As Double = Val(TxtCanSol.Text)
        Dim cancom As Double = TxtCanCom.Text
        ' A zero price or zero bought quantity is refused before anything is saved.
        If precio = 0 Or cancom = 0 Then
            MsgBox("Verificar Cantidad o Precio", 64, "ERROR DE DATOS")
            Exit Sub
        End If
        cad = dtpid & "," & cancom & "," & precio
        cls.GuardarDatos("spDtpedidos_update " & cad)
        cargardgvdetcomprasf()
        calculartotal()
        limpiarticulos()
    End Sub
    ''' <summary>
    ''' Loads the current requisition's lines attached to the purchase in LblcomID. Column 6 is
    ''' importe, which calculartotal sums.
    ''' </summary>
    Sub cargardgvdetcomprasf()
        Dim idpedido As Long = Val(LblpedID.Text)
        Dim idoc As Long = Val(LblcomID.Text)
        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe from v_Dtpedidos where ped_id=" & idpedido & " and NroOC=" & idoc
        cls.LLenarGridview(DgvDetPedidos, cad)
        DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' Sums column 6 of DgvDetPedidos and stores the result as the order's oc_monto before showing
    ''' it. Importes of 1200 and 34.5 store 1234.5 and display "1,234.50" under the current culture.
    ''' An empty grid stores 0.
    ''' </summary>
    Private Sub calculartotal()
        Dim total As Double = 0
        For Each r As DataGridViewRow In DgvDetPedidos.Rows
            total = total + r.Cells(6).Value
        Next
        cad = "UPDATE compras set oc_monto=" & total & " where oc_id=" & Val(LblcomID.Text)
        cls.actualizaDato(cad)
        TxtTotalOC.Text = Format(total, "##,##0.00")
    End Sub
    ''' <summary>
    ''' Empties the line-entry boxes after a save so the next line starts blank.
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
    ''' Fills the RUC from the chosen provider name. BtnCreaCotiza later uses that RUC to find
    ''' prov_id.
    ''' </summary>
    Private Sub CboProveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProveedor.SelectedIndexChanged
        Dim nompro As String = CboProveedor.Text
        cad = "Select prov_doc from Proveedores where prov_nombre='" & nompro.Replace("'", "''") & "'"
        TxtRuc.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub DgvCompras_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompras.CellContentClick
        panelcompras()
    End Sub

    ''' <summary>
    ''' Copies the selected purchase record into the header fields and reloads its lines. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub panelcompras()

        ' With a single row, the label is cleared first, so if reading the row below fails it
        ' stays empty.
        If DgvCompras.Rows.Count = 1 Then LblcomID.Text = ""
        If DTFechaOC.Value = "#01/01/1900#" Then
            DTFechaOC.Value = Now.Date
        End If
        Try

            LblcomID.Text = DgvCompras.Item("oc_id", DgvCompras.CurrentCell.RowIndex).Value
            LblpedID.Text = DgvCompras.Item("NroPedido", DgvCompras.CurrentCell.RowIndex).Value
            TxtObservOC.Text = "" & DgvCompras.Item("DescribeOC", DgvCompras.CurrentCell.RowIndex).Value
            TxtAdministrador.Text = "" & DgvCompras.Item("Locallog", DgvCompras.CurrentCell.RowIndex).Value
            TxtNroPedido.Text = LblpedID.Text
            cargardgvdetcompras()
            pintarimportancia()
            grpOC.Visible = False
            ' calculartotal writes oc_monto back to Compras, so selecting a purchase record
            ' updates its stored amount from the grid's lines.
            calculartotal()

        Catch ex As Exception

        End Try
    End Sub


End Class
