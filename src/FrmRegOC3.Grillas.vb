' Event handlers that move the form between orders (pedidos) and purchase orders (OCs). Selecting
' an OC row copies its fields into the labels and text boxes, and LblpedID and LblcomID then hold
' the current ids that later queries read through Val. Double-clicking an OC sets the shared
' asigna flag to True, and double-clicking a pedido sets it to False. That flag decides whether
' double-clicking a line in DgvDetPedTotal assigns that line to the OC or opens the article form.
' Each write goes through cls with SQL text built in the shared cad field.
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic

Partial Public Class FrmRegOC3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the selected OC's order lines that still have the state 'Pedido', using column 1 of
    ''' the current DgvCompras row as ped_id. The empty Catch ignores a failure to align either
    ''' named column.
    ''' </summary>
    Private Sub cargardgvdetcompras()
        Dim id As Long = Me.DgvCompras.Item(1, Me.DgvCompras.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Articulo,cantsol,cantcomp, Precio,estadodetalle, importe from v_Dtpedidos where ped_id=" & id & "and estadodetalle='Pedido'"
        cls.LLenarGridview(DgvDetPedTotal, cad)
        Try
            Me.DgvDetPedTotal.Columns("Precio1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DgvDetPedTotal.Columns("importe1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The handler hides the panels, copies the row into the fields, reloads the payment note from
    ''' v_Pedidos and refreshes the detail grid and the total. An empty grid exits early because
    ''' there is no current row to read.
    ''' </summary>
    Private Sub DgvCompras_Click(sender As Object, e As EventArgs) Handles DgvCompras.Click
        If Me.DgvCompras.RowCount = 0 Then Exit Sub
        Me.grpOC.Visible = False
        Me.grpdetalles.Visible = False
        Me.PnlDetalle1.Visible = False
        Me.LblcomID.Text = Me.DgvCompras.Item("oc_id", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.LblpedID.Text = Me.DgvCompras.Item("NroPedido", Me.DgvCompras.CurrentCell.RowIndex).Value
        ' Prefixing an empty string turns a null cell into empty text.
        Me.TxtObservOC.Text = "" & Me.DgvCompras.Item("DescribeOC", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtAdministrador.Text = "" & Me.DgvCompras.Item("Locallog", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtDetPago.Text = "" & Me.DgvCompras.Item("DTFormapago", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtNroPedido.Text = Me.LblpedID.Text

        cad = "Select DTFormaPago from v_Pedidos where ped_id=" & Val(Me.LblpedID.Text)
        Me.txtobservaped.Text = cls.buscarDatostr(cad)

        cargardgvdetcomprasf()
        calculartotal()
    End Sub
    ''' <summary>
    ''' Sets assignment mode so that a later double-click in DgvDetPedTotal attaches a line to this
    ''' OC. The panel of pending lines only opens when the order's state, compared in upper case, is
    ''' PEDIDO, PENDIENTE or PENDIENTE_OC. grpdetalles is shown whatever the state.
    ''' </summary>
    Private Sub DgvCompras_DoubleClick(sender As Object, e As EventArgs) Handles DgvCompras.DoubleClick
        asigna = True
        limpiarticulos()
        Me.PnlDetalle1.Visible = False
        cad = "Select ped_estado from PedidosTaller WHERE ped_id =" & Val(Me.LblpedID.Text.Trim)
        Dim rpt As String = cls.buscarDatostr(cad)
        Me.grpdetalles.Visible = True
        If UCase(rpt) = "PEDIDO" Or UCase(rpt) = "PENDIENTE" Or UCase(rpt) = "PENDIENTE_OC" Then
            Me.PnlDetalle1.Location = New Point(625, 80)
            Me.PnlDetalle1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' KeyDown and KeyUp both call panelcompras, so one keystroke runs it twice.
    ''' </summary>
    Private Sub DgvCompras_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvCompras.KeyDown
        panelcompras()
    End Sub
    Private Sub DgvCompras_KeyUp(sender As Object, e As KeyEventArgs) Handles DgvCompras.KeyUp
        panelcompras()
    End Sub
    ''' <summary>
    ''' Repeats the Click field copy without querying or reloading. CurrentCell is Nothing while the
    ''' grid is being cleared or refilled, and the guard skips that case.
    ''' </summary>
    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        If Me.DgvCompras.CurrentCell Is Nothing Then Exit Sub
        Me.LblcomID.Text = Me.DgvCompras.Item("oc_id", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.LblpedID.Text = Me.DgvCompras.Item("NroPedido", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtObservOC.Text = "" & Me.DgvCompras.Item("DescribeOC", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtAdministrador.Text = "" & Me.DgvCompras.Item("Locallog", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtDetPago.Text = "" & Me.DgvCompras.Item("DTFormapago", Me.DgvCompras.CurrentCell.RowIndex).Value
        Me.TxtNroPedido.Text = Me.LblpedID.Text
    End Sub
    ''' <summary>
    ''' Reads by position, so the grid must keep the column order dtp_id, article, requested
    ''' quantity, bought quantity, price.
    ''' </summary>
    Private Sub DgvDetPedidos_Click(sender As Object, e As EventArgs) Handles DgvDetPedidos.Click
        If Me.DgvDetPedidos.RowCount = 0 Then Exit Sub
        Me.txtdtp_id.Text = Me.DgvDetPedidos.Item(0, Me.DgvDetPedidos.CurrentCell.RowIndex).Value
        Me.TxtArticulos.Text = Me.DgvDetPedidos.Item(1, Me.DgvDetPedidos.CurrentCell.RowIndex).Value
        Me.TxtCanSol.Text = Me.DgvDetPedidos.Item(2, Me.DgvDetPedidos.CurrentCell.RowIndex).Value
        Me.TxtCanCom.Text = Me.DgvDetPedidos.Item(3, Me.DgvDetPedidos.CurrentCell.RowIndex).Value
        Me.TxtPrecios.Text = Me.DgvDetPedidos.Item(4, Me.DgvDetPedidos.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' After confirmation, the line is written back with an empty OC and the state 'Pedido'. The
    ''' order is set to PENDIENTE unless the exact text is already PENDIENTE. Both grids are then
    ''' reloaded.
    ''' </summary>
    Private Sub DgvDetPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDetPedidos.DoubleClick
        If Me.DgvDetPedidos.CurrentCell Is Nothing Then Exit Sub
        Dim rpt As String = MsgBox("Desea Eliminar Articulo de la OC?... El Articulo retornará al Pedido", vbQuestion + vbYesNo, "Eliminar Articulo")
        If rpt = vbYes Then
            Dim pdt As Long = Me.DgvDetPedidos.Item("dtp_id", Me.DgvDetPedidos.CurrentCell.RowIndex).Value
            cad = pdt & ",'','Pedido'"
            cls.GuardarDatos("spDtPDtC_update " & cad)
            limpiarticulos()
            cad = "select ped_estado from PedidosTaller WHERE PED_ID=" & Val(Me.LblpedID.Text)
            Dim dato As String = cls.buscarDatostr(cad)
            If dato <> "PENDIENTE" Then
                cad = Val(Me.LblpedID.Text) & ",'PENDIENTE'"
                cls.GuardarDatos("spPedtallerEstado_update " & cad)
            End If
            cargardgvdetcompras()
            cargardgvdetcomprasf()

        End If
    End Sub
    ''' <summary>
    ''' Keeps the clicked line's dtp_id in LblDTPID for later use.
    ''' </summary>
    Private Sub DgvDetPedTotal_Click(sender As Object, e As EventArgs) Handles DgvDetPedTotal.Click
        If Me.DgvDetPedTotal.RowCount = 0 Then Exit Sub
        Dim dtp_id As Long = Me.DgvDetPedTotal.Item(0, Me.DgvDetPedTotal.CurrentCell.RowIndex).Value
        Me.LblDTPID.Text = dtp_id
    End Sub
    ''' <summary>
    ''' When asigna is True, the line is linked to the OC in LblcomID with the state 'Cotizacion',
    ''' and both grids reload. For example, if order 57 has two 'Pedido' lines, the first
    ''' double-click leaves one and the second leaves none. Once none remain, the order's state is
    ''' set to COTIZACION and the panel closes. When asigna is False, the form's default instance
    ''' opens modally for the article in column 1 and is disposed afterwards.
    ''' </summary>
    Private Sub DgvDetPedTotal_DoubleClick(sender As Object, e As EventArgs) Handles DgvDetPedTotal.DoubleClick
        If Me.DgvDetPedTotal.RowCount = 0 Then Exit Sub
        If asigna = True Then
            Dim dtp As Long = Me.DgvDetPedTotal.Item(0, Me.DgvDetPedTotal.CurrentCell.RowIndex).Value
            Dim oc As Long = Val(Me.LblcomID.Text.Trim)
            Dim estadodetalle As String = ""
            Me.LblDTPID.Text = dtp
            cad = dtp & "," & oc & ",'Cotizacion'"
            cls.GuardarDatos("spDtPDtC_update " & cad)
            cargardgvdetcompras()
            cargardgvdetcomprasf()
            If Me.DgvDetPedTotal.RowCount = 0 Then
                estadodetalle = "COTIZACION"
                Dim dato As Long = Val(Me.LblpedID.Text)
                cad = dato & "," & estadodetalle
                cls.GuardarDatos("spPedtallerEstado_update " & cad)
                Me.PnlDetalle1.Visible = False
            End If
            calculartotal()
        Else
            FrmRegistraArticulos.txtdato.Text = Me.DgvDetPedTotal.Item(1, Me.DgvDetPedTotal.CurrentCell.RowIndex).Value
            FrmRegistraArticulos.ShowDialog()
            FrmRegistraArticulos.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a row refreshes the order data through actualizarpedidos.
    ''' </summary>
    Private Sub DgvPedidos_Click(sender As Object, e As EventArgs) Handles DgvPedidos.Click
        actualizarpedidos()
    End Sub
    ''' <summary>
    ''' Leaves assignment mode and shows the order's lines in the panel at its left position. Any
    ''' error hides the panel again and reports the message.
    ''' </summary>
    Private Sub DgvPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvPedidos.DoubleClick
        Try
            asigna = False
            Me.PnlDetalle1.Location = New Point(23, 190)
            Me.PnlDetalle1.Visible = True
            Me.grpdetalles.Visible = False
            Me.TxtNroPedido.Text = Me.DgvPedidos.Item(0, Me.DgvPedidos.CurrentCell.RowIndex).Value
            Me.LblpedID.Text = Me.DgvPedidos.Item(0, Me.DgvPedidos.CurrentCell.RowIndex).Value
            Me.TxtObservOC.Text = ""
            cargardgvdetpedido()
        Catch ex As Exception
            Me.PnlDetalle1.Visible = False
            MsgBox("No se pudo cargar el detalle del pedido: " & ex.Message, MsgBoxStyle.Critical + vbOKOnly, "ERROR")

        End Try
    End Sub
    ''' <summary>
    ''' Column 10 is DTFormaPago in the layout that BtnTodos loads. Errors, such as having no
    ''' current cell, are ignored.
    ''' </summary>
    Private Sub DgvPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPedidos.SelectionChanged
        Try
            Me.LblpedID.Text = Me.DgvPedidos.Item(0, Me.DgvPedidos.CurrentCell.RowIndex).Value
            Me.TxtNroPedido.Text = Me.DgvPedidos.Item(0, Me.DgvPedidos.CurrentCell.RowIndex).Value
            Me.txtobservaped.Text = "" & Me.DgvPedidos.Item(10, Me.DgvPedidos.CurrentCell.RowIndex).Value
            Me.TxtObservOC.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnCerrarPnl_Click(sender As Object, e As EventArgs) Handles BtnCerrarPnl.Click
        Me.PnlDetalle1.Visible = False
    End Sub
    ''' <summary>
    ''' Copies the order note into the OC note, minus leading spaces, for editing.
    ''' </summary>
    Private Sub BtnCopiar_Click(sender As Object, e As EventArgs) Handles BtnCopiar.Click
        Me.TxtObservOC.Text = Me.txtobservaped.Text.TrimStart
        Me.TxtObservOC.Focus()
    End Sub
    ''' <summary>
    ''' Saves both notes. Single quotes are doubled so that the text stays inside the SQL literal. A
    ''' non-numeric id makes Val return 0.
    ''' </summary>
    Private Sub btnActualizarped_Click(sender As Object, e As EventArgs) Handles btnActualizarped.Click
        cad = "UPDATE PEDIDOSTALLER SET ped_dtformapago='" & Me.txtobservaped.Text.Replace("'", "''") & "' where ped_id=" & Val(Me.LblpedID.Text)
        cls.actualizaDato(cad)
        cad = "UPDATE COMPRAS SET oc_usuariolog='" & Me.TxtObservOC.Text.Replace("'", "''") & "' where oc_id=" & Val(Me.LblcomID.Text)
        cls.actualizaDato(cad)
        MsgBox("MENSAJES DE LA ORDEN SE ENCUENTRA ACTUALIZADO ", MsgBoxStyle.Information + vbOKOnly, "INFORMACION")

    End Sub

    Private Sub BtnOrdenes_Click(sender As Object, e As EventArgs) Handles BtnOrdenes.Click
        VerCompra("COTIZACION")
    End Sub

    ''' <summary>
    ''' One handler serves all seven filter buttons. Every button's colour is reset first, and then
    ''' the clicked one is highlighted.
    ''' </summary>
    Private Sub BtnEstados_Click(sender As Object, e As EventArgs) Handles BtnPedidos.Click, BtnCotizados.Click, BtnOC.Click, BtnAutorizados.Click, BtnResgistrados.Click, BtnFacturados.Click, BtnTodos.Click
        Dim botones() As Button = {BtnPedidos, BtnCotizados, BtnOC, BtnAutorizados, BtnResgistrados, BtnFacturados, BtnTodos}
        For Each b In botones
            b.BackColor = SystemColors.Control
        Next
        If sender Is BtnTodos Then
            ' Orders by the first column, ped_id, so the newest orders appear first.
            cls.LLenarGridview(DgvPedidos, "Select ped_id,fechasol,ccostos,unidad,Placa,nomtaller,empsol,estado,importancia,TPedido,DTFormaPago from v_Pedidos order by 1 desc")
            pintarimportancia()
        Else
            ' The state is chosen by the sender's position in botones, so this list must keep the
            ' same order as the first six buttons. For example, BtnOC is at index 2 and gives
            ' "OC". BtnTodos, at index 6, never reaches this branch.
            xboton = {"PEDIDO", "COTIZACION", "OC", "AUTORIZADO", "REGISTRADO", "FACTURADO"}(Array.IndexOf(botones, sender))
            VerPedido(xboton, xlocal)
        End If
        sender.BackColor = SystemColors.ActiveCaption
    End Sub

End Class
