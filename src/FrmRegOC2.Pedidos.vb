Option Explicit On
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Partial Public Class FrmRegOC2
    Inherits Form

    ''' <summary>
    ''' Runs the screen that turns workshop orders into purchases. Filter buttons call VerPedido to
    ''' fill DgvPedidos from v_Pedidos, and selecting a row runs actualizarpedidos, which copies the
    ''' order id into LblpedID and then loads that order's purchases (VerCompra) and its lines still
    ''' in 'Pedido' state (cargardgvdetpedido). LblpedID and LblcomID carry the current order and
    ''' purchase ids between methods, and the shared cad string holds each SQL text just before it
    ''' is handed to cls. Double-clicking a pending line either assigns it to the current purchase
    ''' or opens the article form, depending on asigna. After line changes, calculartotal recomputes
    ''' and stores the purchase total.
    ''' </summary>
    Private Sub cargarpedidos()

        cad = "Select ped_id,fechasol,ccostos,unidad,Placa,nomtaller,empsol,estado,importancia,TPedido,DTFormaPago from v_Pedidos order by 1 desc"

        cls.LLenarGridview(DgvPedidos, cad)

        pintarimportancia()
    End Sub
    Private Sub cargarcotizados(ByVal idcotiza As Long)

        ' The ped_id filter limits the result to that one order, and only while its state is
        ' COTIZACION, so the grid ends up with one row or none.
        cad = "Select top 100 ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,TPedido,DTFormapago from v_Pedidos where ped_id=" & idcotiza & " and Estado='COTIZACION' order by fechasol desc,1 desc"

        cls.LLenarGridview(DgvCompras, cad)

        pintarimportancia()
    End Sub

    Private Sub CboProveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProveedor.SelectedIndexChanged
        Dim dato As String = CboProveedor.Text
        ' Each single quote is doubled so the name stays inside the SQL string literal; for
        ' example A'B becomes A''B.
        dato = dato.Replace("'", "''")
        cad = "Select prov_doc from Proveedores where prov_nombre='" & dato & "'"
        TxtRuc.Text = cls.buscarDatostr(cad)
    End Sub
    Private Sub cargardgvdetpedido()
        ' The current row index is kept so the same row can be selected again after the detail
        ' grid is refilled.
        Dim seleccion As Long = DgvPedidos.CurrentRow.Index
        Dim idpedido As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe,art_id from v_Dtpedidos where ped_id=" & idpedido & "and estadodetalle='Pedido'"

        cls.LLenarGridview(DgvDetPedTotal, cad)
        ' Any failure in the formatting and reselection below is ignored, and the grid keeps
        ' whatever the fill produced.
        Try
            DgvDetPedTotal.Columns("Precio1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedTotal.Columns("importe1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvPedidos.Rows(seleccion).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(seleccion).Cells(0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cargardgvdetcompras()
        ' Column 1 of DgvCompras is NroPedido in the VerCompra queries, so this loads the pending
        ' lines of the order behind the selected purchase, not of the purchase itself.
        Dim idcomp As Long = DgvCompras.Item(1, DgvCompras.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe from v_Dtpedidos where ped_id=" & idcomp & "and estadodetalle='Pedido'"

        cls.LLenarGridview(DgvDetPedTotal, cad)
        Try
            DgvDetPedTotal.Columns("Precio1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedTotal.Columns("importe1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch ex As Exception
        End Try

    End Sub
    Private Sub cargardgvdetcompras2()
        Dim seleccion As Long = DgvCAutorizada.CurrentRow.Index
        ' Same source as cargardgvdetcompras, but taken from DgvCAutorizada, whose column 1 is
        ' also NroPedido; the selection there is then restored.
        Dim idcomp As Long = DgvCAutorizada.Item(1, DgvCAutorizada.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Articulo,cantsol,cantcomp,Precio,estadodetalle, importe from v_Dtpedidos where ped_id=" & idcomp & "and estadodetalle='Pedido'"

        cls.LLenarGridview(DgvDetPedTotal, cad)
        Try
            DgvDetPedTotal.Columns("Precio1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedTotal.Columns("importe1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvCAutorizada.Rows(seleccion).Selected = True
            DgvCAutorizada.CurrentCell = DgvCAutorizada.Rows(seleccion).Cells(0)
        Catch ex As Exception
        End Try

    End Sub
    Public Sub cargardgvdetcomprasf()
        ' Val gives 0 for empty labels, so with no order or purchase loaded the query asks for
        ' ped_id 0 and NroOC 0.
        Dim idped As Long = Val(LblpedID.Text)
        Dim idcom As Long = Val(LblcomID.Text)

        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe from v_Dtpedidos where ped_id=" & idped & " and NroOC=" & idcom

        cls.LLenarGridview(DgvDetPedidos, cad)
        ' Unlike the other detail loaders, these alignment steps are not inside a Try, so a
        ' missing column raises to the caller.
        DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            ' The implicit conversions from text throw on empty or non-numeric input, and the
            ' Catch below reports that as a data error. Only the requested quantity goes through
            ' Val.
            Dim NPedido As Long = txtdtp_id.Text
            Dim precioped As Double = TxtPrecios.Text
            Dim cansol As Double = Val(TxtCanSol.Text)
            Dim cancom As Double = TxtCanCom.Text
            ' A zero price or zero purchased quantity stops here, before anything is written.
            If precioped = 0 Or cancom = 0 Then
                MsgBox("Verificar Cantidad o Precio", vbInformation, "ERROR DE DATOS")
                Exit Sub
            End If

            ' The stored procedure takes the detail id, the purchased quantity and the unit price,
            ' in that order.
            cad = NPedido & "," & cancom & "," & precioped
            cls.GuardarDatos("spDtpedidos_update " & cad)
            'actualizar todo el detalle de la cotizacion
            cargardgvdetcomprasf()
            calculartotal()
            limpiarticulos()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "ERROR DE DATOS")
        End Try
    End Sub
    Private Sub calculartotal()
        Dim montoprecio As Double = 0
        Dim idcomp As Long = Val(LblcomID.Text)

        ' Cell 6 is importe in the cargardgvdetcomprasf query (dtp_id, Articulo, cantsol,
        ' cantcomp, Precio, estadodetalle, importe). For example, rows of 10.5 and 20 give 30.5,
        ' which is stored as oc_monto and shown as 30.50.
        For Each fila As DataGridViewRow In DgvDetPedidos.Rows
            montoprecio += fila.Cells(6).Value
        Next

        ' The total is written to the purchase on every call, so the stored amount follows the
        ' grid even when it has no rows, in which case 0 is stored.
        cad = "UPDATE compras set oc_monto=" & montoprecio & " where oc_id=" & Val(LblcomID.Text)
        cls.actualizaDato(cad)
        TxtTotalOC.Text = Format(montoprecio, "##,##0.00")

    End Sub
    Private Sub DgvDetPedTotal_Click(sender As Object, e As EventArgs) Handles DgvDetPedTotal.Click
        If DgvDetPedTotal.RowCount = 0 Then Exit Sub
        ' Column 0 is dtp_id, the detail line id.
        Dim idart As Long = DgvDetPedTotal.Item(0, DgvDetPedTotal.CurrentCell.RowIndex).Value
        LblDTPID.Text = idart
    End Sub

    Private Sub DgvDetPedTotal_DoubleClick(sender As Object, e As EventArgs) Handles DgvDetPedTotal.DoubleClick
        If DgvDetPedTotal.RowCount = 0 Then Exit Sub
        ' When asigna is True, the double-clicked line is attached to the purchase in LblcomID.
        ' Otherwise the article description is passed to FrmRegistraArticulos, which is shown
        ' modally and disposed afterwards.
        If asigna = True Then
            Dim iddtp As Long = DgvDetPedTotal.Item(0, DgvDetPedTotal.CurrentCell.RowIndex).Value
            Dim idcompra As Long = Val(LblcomID.Text.Trim)
            Dim estadodtp As String = ""

            LblDTPID.Text = iddtp

            cad = iddtp & "," & idcompra & ",'Cotizacion'"
            cls.GuardarDatos("spDtPDtC_update " & cad)
            ' Both grids are reloaded before the RowCount test, so the test sees whether any
            ' 'Pedido' lines are still left after the assignment.
            cargardgvdetcompras()
            cargardgvdetcomprasf()
            ' Once no pending lines remain, every line has been assigned, so the order itself
            ' moves to COTIZACION and the detail panel is hidden.
            If DgvDetPedTotal.RowCount = 0 Then
                estadodtp = "COTIZACION"
                Dim idped_vp As Long = Val(LblpedID.Text)
                cad = idped_vp & "," & estadodtp
                cls.GuardarDatos("spPedtallerEstado_update " & cad)
                PnlDetalle1.Visible = False
            End If
            calculartotal()
        Else
            FrmRegistraArticulos.txtdato.Text = DgvDetPedTotal.Item(1, DgvDetPedTotal.CurrentCell.RowIndex).Value
            FrmRegistraArticulos.ShowDialog()
            FrmRegistraArticulos.Dispose()
        End If
    End Sub

    Private Sub BtnModAdd_Click(sender As Object, e As EventArgs)
        Dim estadopedido As String = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value

        ' Only an order already in state OC opens the purchase group for editing, with the order
        ' number copied into it.
        If estadopedido = "OC" Then
            grpOC.Visible = True
            grpdetalles.Enabled = True
            DTFechaOC.Focus()
            TxtNroPedido.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        Else
            MsgBox("El Pedido NO se encuentra en COTIZACION o ya se genero la OC", vbCritical + vbOKCancel, "AVISO DE ERROR")
        End If
    End Sub

    Private Sub BtnGenOC_Click(sender As Object, e As EventArgs)

        Dim estadopedido As String = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value

        If estadopedido <> "COTIZACION" Then
            MsgBox("El Pedido NO se encuentra en COTIZACION o ya se genero la OC", vbCritical + vbOKCancel, "AVISO DE ERROR")
            Exit Sub
        End If
        ' The next purchase number is proposed as one above the highest in pedidostaller and shown
        ' in TxtNroC.
        cad = "Select max (ped_NroCompra)+1 from pedidostaller"
        TxtNroC.Text = cls.buscarDato(cad)
        grpdetalles.Enabled = True
        grpOC.Visible = True
        TxtNroCuotas.Text = ""
        TxtDetFrmPago.Text = ""
    End Sub

    Private Sub BtnGuardaOC_Click(sender As Object, e As EventArgs)
        Dim pedido As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        Dim Oc_id As Long
        Dim nroc As Long = Val(TxtNroC.Text)
        Dim fechaoc As String = Format(DTFechaOC.Value, "yyyyMMdd")
        Dim rucproveedor As String = TxtRuc.Text.Trim

        Dim nombreformapago As String = CboFormaPago.Text
        Dim detformapago As String = TxtDetFrmPago.Text
        Dim idformapago As Byte = cls.buscarid("Select forma_id from formapago where forma_nombre='" & nombreformapago.Replace("'", "''") & "'")
        Dim currencyOc As String
        Dim nrocuotas As Integer = Val(TxtNroCuotas.Text)

        'buscar codigo de proveedor
        Dim idproveedor As Integer

        ' Any state other than the dollar option checked, including neither option checked, gives
        ' SOLES.
        If OptDolar.Checked Then
            currencyOc = "DOLAR"
        Else
            currencyOc = "SOLES"
        End If

        ' The supplier is looked up by its document number from TxtRuc, which
        ' CboProveedor_SelectedIndexChanged fills from the chosen name.
        idproveedor = cls.buscarid("Select prov_id From Proveedores where prov_doc='" & rucproveedor.Replace("'", "''") & "'")

        cad = "Select max (ped_NroCompra)+1 from pedidostaller"
        Oc_id = cls.buscarDato(cad)
        cls.actualizaDato(cad)
        ' The row position is captured before cargarpedidos refills the grid, so the same position
        ' can be selected again afterwards.
        Dim vpedpos As Long = DgvPedidos.CurrentRow.Index
        cargarpedidos()
        DgvPedidos.Rows(vpedpos).Selected = True
        DgvPedidos.CurrentCell = DgvPedidos.Rows(vpedpos).Cells(0)
        grpOC.Visible = False
    End Sub

    Private Sub BtnAnulaOC_Click(sender As Object, e As EventArgs)
        Dim yn As Object
        Dim pedido As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        Dim estadoped As String = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value
        ' UCase makes the state check case-insensitive. OC and OC ANULADO toggle into each other,
        ' and any other state only shows a notice.
        If UCase(estadoped) = "OC" Then
            yn = MsgBox("Desea Anular la OC?", vbYesNo + vbQuestion, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='OC ANULADO' where ped_id=" & pedido
        ElseIf UCase(estadoped) = "OC ANULADO" Then
            yn = MsgBox("Desea Restaurar la OC?", vbYesNo + vbQuestion, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='OC' where ped_id=" & pedido
        Else
            yn = MsgBox("Solo Puede Anular un OC?", vbInformation, "Mensaje de Advertencia")

        End If
        ' Only a Yes answer runs the update and refreshes the PEDIDO list, reselecting the row at
        ' the saved position.
        If yn = vbYes Then
            cls.actualizaDato(cad)
            Dim vpedpos As Long = DgvPedidos.CurrentRow.Index
            VerPedido("PEDIDO")
            DgvPedidos.Rows(vpedpos).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(vpedpos).Cells(0)

        End If


    End Sub
    Private Sub pintarimportancia()
        For Each rows As DataGridViewRow In DgvPedidos.Rows
            ' Rows whose importance is none of the three values keep their previous text color.
            ' Cell 9 is TPedido in the v_Pedidos queries, and Servicio orders get a light cyan
            ' background.
            If rows.Cells("Importancia").Value = "Normal" Then
                rows.DefaultCellStyle.ForeColor = Color.Black
            ElseIf rows.Cells("Importancia").Value = "Medio" Then
                rows.DefaultCellStyle.ForeColor = Color.ForestGreen
            ElseIf rows.Cells("Importancia").Value = "Alto" Then
                rows.DefaultCellStyle.ForeColor = Color.Red
            End If
            If rows.Cells(9).Value = "Servicio" Then
                rows.DefaultCellStyle.BackColor = Color.LightCyan
            Else
                rows.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    Private Sub BtnTodos_Click(sender As Object, e As EventArgs) Handles BtnTodos.Click
        ColorBoton()
        cargarpedidos()
    End Sub

    Private Sub VerPedido(ByVal estado As String)

        ' buscaunica is False here for a list by state and is set True by BtnVerPed_Click for a
        ' single-order lookup.
        buscaunica = False
        Select Case estado
            Case "PEDIDO"
                ' The PEDIDO view also includes every state starting with PENDIENTE. The
                ' AUTORIZADO view shows the authorization date and sorts by it, and all views are
                ' capped at 1000 rows.
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where estado='" & estado & "' or estado LIKE 'PENDIENTE%' order by 1 desc"
            Case "AUTORIZADO"
                cad = "Select top 1000 ped_id, FechaAutoriza, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where estado='" & estado & "' order by FechaAutoriza desc,1 desc"
            Case Else
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where estado='" & estado & "' order by 1 desc"

        End Select

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()
    End Sub
    Private Sub VerPedido2(ByVal estado As String, ByVal nped As Integer)

        Select Case estado
            Case "PEDIDO"
                ' The parentheses keep the ped_id filter on both state tests. Without them, a
                ' lookup of order 5 would also return every order whose state starts with
                ' PENDIENTE.
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and (estado='" & estado & "' or estado LIKE 'PENDIENTE%') order by 1 desc"
            Case "AUTORIZADO"
                cad = "Select top 1000 ped_id, FechaAutoriza, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and estado='" & estado & "' order by FechaAutoriza desc,1 desc"
            Case Else
                cad = "Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where ped_id=" & nped & " and estado='" & estado & "' order by 1 desc"

        End Select

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()
    End Sub
    Private Sub VerCompra(ByVal estado As String)
        Select Case estado
            Case "TODOS"
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where (ESTADO='OC' OR ESTADO='Cotizacion') AND NroPedido=" & Val(LblpedID.Text) & " order by 1 desc,fechasol desc"
            Case Else
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where estado='" & estado & "' order by 1 desc,fechasol desc"
        End Select
        cls.LLenarGridview(DgvCompras, cad)
        Select Case estado
            Case "TODOS"
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where  (ESTADO<>'OC' AND ESTADO<>'Cotizacion') AND NroPedido=" & Val(LblpedID.Text) & " order by 1 desc,fechasol desc"
            Case Else
                cad = "Select top 100 oc_id,NroPedido,fechasol,ccostos,unidad,Proveedor,nomtaller,estado,importancia,TPedido,DTFormapago,locallog,usuarioLog,Monto from v_Compras where estado='" & estado & "' order by 1 desc,fechasol desc"
        End Select
        cls.LLenarGridview(DgvCAutorizada, cad)
        'busca detalle del pedido
        cad = "Select DTFormaPago from v_Pedidos where ped_id=" & Val(LblpedID.Text)
        txtobservaped.Text = cls.buscarDatostr(cad)

        pintarimportancia()
    End Sub
    Private Sub BtnPedidos_Click(sender As Object, e As EventArgs) Handles BtnPedidos.Click
        ' ColorBoton resets every filter button before the chosen one is highlighted, and xboton
        ' records the active filter.
        ColorBoton()

        VerPedido("PEDIDO")
        xboton = "PEDIDO"
        BtnPedidos.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnCotizados_Click(sender As Object, e As EventArgs) Handles BtnCotizados.Click
        ColorBoton()
        VerPedido("COTIZACION")
        xboton = "COTIZACION"
        BtnCotizados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnOC_Click(sender As Object, e As EventArgs) Handles BtnOC.Click
        ColorBoton()
        VerPedido("OC")
        xboton = "OC"
        BtnOC.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnAutorizados_Click(sender As Object, e As EventArgs) Handles BtnAutorizados.Click
        ColorBoton()
        VerPedido("AUTORIZADO")
        xboton = "AUTORIZADO"
        BtnAutorizados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnResgistrados_Click(sender As Object, e As EventArgs) Handles BtnResgistrados.Click
        ColorBoton()
        VerPedido("REGISTRADO")
        xboton = "REGISTRADO"
        BtnResgistrados.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnFacturados_Click(sender As Object, e As EventArgs) Handles BtnFacturados.Click
        ColorBoton()
        VerPedido("FACTURADO")
        xboton = "FACTURADO"
        BtnFacturados.BackColor = SystemColors.ActiveCaption
    End Sub
    Private Sub ColorBoton()
        BtnPedidos.BackColor = SystemColors.Control
        BtnCotizados.BackColor = SystemColors.Control
        BtnOC.BackColor = SystemColors.Control
        BtnAutorizados.BackColor = SystemColors.Control
        BtnResgistrados.BackColor = SystemColors.Control
        BtnFacturados.BackColor = SystemColors.Control
        BtnTodos.BackColor = SystemColors.Control
    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
    Private Sub actualizarpedidos()
        Try
            ' An empty grid leaves every panel and field as it is.
            If DgvPedidos.RowCount = 0 Then Exit Sub

            grpOC.Visible = False
            grpdetalles.Visible = False
            PnlDetalle1.Visible = False

            ' LblpedID must be set before VerCompra and the purchase-number lookup below, since
            ' both read it.
            LblpedID.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value

            TxtNroPedido.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            ' Cell 10 is DTFormaPago and cell 7 is estado, in the column order of the VerPedido
            ' queries.
            txtobservaped.Text = "" & DgvPedidos.Item(10, DgvPedidos.CurrentCell.RowIndex).Value
            TxtObservOC.Text = ""
            If DTFechaOC.Value = "#01/01/1900#" Then
                DTFechaOC.Value = Now.Date
            End If
            Dim estadoped As String = DgvPedidos.Item(7, DgvPedidos.CurrentCell.RowIndex).Value
            ' Only orders in OC or AUTORIZADO state already have a purchase number; other orders
            ' show a placeholder until one is generated.
            If UCase(estadoped) = "OC" Or UCase(estadoped) = "AUTORIZADO" Then
                TxtNroC.Text = cls.buscarDato("Select ped_NroCompra from pedidostaller where ped_id=" & Val(LblpedID.Text))
            Else
                TxtNroC.Text = "(Automático)"
            End If


            VerCompra("TODOS")
            cargardgvdetpedido()

            grpOC.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DgvPedidos_Click(sender As Object, e As EventArgs) Handles DgvPedidos.Click
        actualizarpedidos()
    End Sub

    Private Sub DgvPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvPedidos.DoubleClick
        Try
            ' Setting asigna to False makes a later double-click on a detail line open the article
            ' form instead of assigning the line.
            asigna = False
            PnlDetalle1.Location = New Point(23, 190)
            PnlDetalle1.Visible = True
            grpdetalles.Visible = False

            TxtNroPedido.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            LblpedID.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            TxtObservOC.Text = ""
            cargardgvdetpedido()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub DgvPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPedidos.SelectionChanged
        ' Every change of the selected row, including one made from code, reloads the order's
        ' purchases and detail lines.
        actualizarpedidos()
    End Sub

End Class
