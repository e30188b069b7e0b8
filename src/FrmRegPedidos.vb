' Runs the workshop purchase-request screen: it lists requests filtered by status and by the
' user's area, edits a request header, adds article lines to it, and shows the purchase orders
' linked to it. Form-level values (xlocal for the area, xnivel for the level, xestado for the
' listed status, xnew and xnew2 for insert or edit mode, and the shared query text cad) decide
' every query and every stored procedure call. Load fills the combos and the list. Selecting a row
' copies it into the header and reloads both lower grids. BtnNuevo or BtnModifica unlock editing,
' BtnGuarda saves the header, and BtnAdd saves detail lines for the selected request.
Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each combo is filled before renewin clears its text. The overdue warning here only informs,
    ''' while BtnNuevo and BtnModifica use the same test to block.
    ''' </summary>
    Private Sub FrmRegPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select cc_nombre from CCostos where cc_estado='Activo' order by cc_nombre"
        cls.LlenarCBO(CboCostos, cad)
        cad = "select Unidad From v_buses order by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        cad = "select Placa From v_buses order by placa"
        cls.LlenarCBO(CboPlaca, cad)
        cad = "Select cli_Apellidos from CLIENTES2"
        cls.LlenarCBO(CboCOperaciones, cad)
        ' Only users outside Logistica and Operaciones whose level is 2 or 3 get warnings. Level 1
        ' and level 4 or higher skip them entirely.
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    'AVISOS DE VENCIMIENTOS
                    ndias = 5
                    ' Vencidos is called again to build the message. The test is greater than one,
                    ' so a single overdue item gives no warning at 5 days and falls through to the
                    ' 3-day check.
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbCrLf & "Puedes continuar no olvides registralos" & vbCrLf & "En 1 Dias se bloqueara de no realizarlos" & vbCrLf & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ultimo Aviso de Vencimientos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        End If
                    Else
                        ' The 3-day check runs only when the 5-day count did not exceed one, so
                        ' the user sees at most one of the two messages.
                        ndias = 3
                        If Vencidos(xlocal, ndias, fecini) > 1 Then
                            If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbCrLf & "Puedes continuar no olvides registralos" & vbCrLf & "En 3 Dias se bloqueara de no realizarlos" & vbCrLf & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Alerta  de Vencimientos") = MsgBoxResult.Yes Then
                                MostrarVencidos(xlocal, ndias, fecini)
                            End If
                        End If
                    End If

                End If
            End If
        End If
        ' These three areas see eligible employees from every cost area. Any other area sees only
        ' employees whose AreaCostos equals its own name.
        If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
            cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND ( CargoRRHH='Operaciones' or CargoRRHH='Administración' or CargoRRHH='Gerencia' or CargoRRHH='Logistica' or CargoRRHH='Ventas' or CargoRRHH='Taller') ORDER BY Emp_Datos"
        Else
            cad = "select Emp_Datos From v_empleados  WHERE AreaCostos='" & Replace(xlocal, "'", "''") & "' and  emp_estado='ACTIVO' AND ( CargoRRHH='Operaciones' or CargoRRHH='Administración' or CargoRRHH='Gerencia' or CargoRRHH='Logistica' or CargoRRHH='Ventas' or CargoRRHH='Taller') ORDER BY Emp_Datos"
        End If
        cls.LlenarCBO(CboSolicita, cad)
        Call renewin()
        Call ColorBoton()
        ' The starting status depends on level. Level 1 lists SOLICITA requests and hides the
        ' status buttons; every other level lists PREPEDIDO and shows them.
        If xnivel = 1 Then
            xestado = "SOLICITA"
            cargardata1(xestado)
            BtnRequiere.BackColor = SystemColors.ActiveCaption
            Call DesactivaBotones()
        Else
            xestado = "PREPEDIDO"
            cargardata1(xestado)
            BtnSolicita.BackColor = SystemColors.ActiveCaption
            Call ActivarBotones()
        End If
    End Sub
    ''' <summary>
    ''' Hides the seven status buttons so a level 1 user cannot switch the listed status.
    ''' </summary>
    Public Sub DesactivaBotones()
        BtnSolicita.Visible = False
        BtnPedido.Visible = False
        BtnOC.Visible = False
        BtnCotiza.Visible = False
        BtnPendiente.Visible = False
        BtnAutoriza.Visible = False
        BtnEnvPedido.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the same seven buttons that DesactivaBotones hides.
    ''' </summary>
    Public Sub ActivarBotones()
        BtnSolicita.Visible = True
        BtnPedido.Visible = True
        BtnOC.Visible = True
        BtnCotiza.Visible = True
        BtnPendiente.Visible = True
        BtnAutoriza.Visible = True
        BtnEnvPedido.Visible = True
    End Sub
    ''' <summary>
    ''' Reloads the request list for one status. The selected columns fix the positions that
    ''' DgvPedidos_SelectionChanged reads by index, such as 1 for fechasol and 6 for empsol.
    ''' </summary>
    Public Sub cargardata1(estado As String)
        If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
            cad = "Select ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol,TPedido,DTFormapago,NroCompra from v_Pedidos WHERE estado='" & Replace(estado, "'", "''") & "'  order by fechasol desc,1 desc "
        Else
            ' Areas other than the three central ones see only requests whose nomtaller is their
            ' area, excluding annulled ones. They cannot change the workshop combo, which is
            ' filled from that nomtaller column.
            cad = "Select ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol,TPedido,DTFormapago,NroCompra from v_Pedidos where Estado <>'ANULADO' AND estado='" & Replace(estado, "'", "''") & "' and nomtaller='" & Replace(xlocal, "'", "''") & "' order by fechasol desc,1 desc "
            CboCOperaciones.Enabled = False
        End If
        cls.LLenarGridview(DgvPedidos, cad)
        ' pintarimportancia runs only when there are rows to colour.
        If DgvPedidos.Rows.Count <> 0 Then
            pintarimportancia()
        Else
            ' With an empty list, the detail grid is reloaded with lines whose NroOc is null, so
            ' it does not keep lines from a request that is no longer shown.
            cad = "Select dtp_id,cantsol,Articulo,format(Precio,'N','en-us') as Precio,format((cantsol * Precio),'N','en-us') as Importe,estadodetalle from v_Dtpedidos where NroOc IS NULL"
            cls.LLenarGridview(DgvDetPedidos, cad)
        End If
    End Sub
    ''' <summary>
    ''' Saves the request header through the insert or update procedure, then reloads the list and
    ''' reselects the saved request so BtnAdd and the detail grids act on it. Any exception is shown
    ''' in full and stops the rest.
    ''' </summary>
    Private Sub BtnGuarda_Click(sender As Object, e As EventArgs) Handles BtnGuarda.Click
        '-------------------cabecera
        Try
            Dim cod, movil, ot As Long
            Dim fecha As String
            Dim user_id2, placa, cliente As Long
            Dim obs, local, usuario, tpedido, estado As String
            ot = Val(TxtOT.Text)
            ' The date is sent as text with digits for year, month and day, then hour and minute,
            ' and is quoted inside the procedure call.
            fecha = Format(DtFecPedido.Value, "yyyyMMdd HH:mm")
            user_id2 = xloc_id
            ' placa holds the bus_id found by the unit text, not the plate.
            placa = cls.buscarCodigo("select bus_id From v_buses Where Unidad='" & Replace(CboUnidad.Text, "'", "''") & "'")
            movil = cls.buscarCodigo("Select cc_id from CCostos where cc_nombre='" & Replace(CboCostos.Text, "'", "''") & "'")
            cliente = cls.buscarCodigo("Select emp_id from v_empleados where emp_datos='" & Replace(CboSolicita.Text, "'", "''") & "'")
            obs = TxtObservacion.Text
            local = xlocal
            usuario = Xus
            tpedido = "Compra"
            estado = "Pedido"
            If ChkServicio.Checked = True Then
                tpedido = "Servicio"
            End If
            ' A lookup that found nothing comes back as 0 here, so a wrong unit, cost centre or
            ' employee name is rejected together with an empty observation.
            If cliente = 0 Or movil = 0 Or placa = 0 Or user_id2 = 0 Or obs = "" Then
                MsgBox("Datos Incompletos", MsgBoxStyle.Critical, "ERROR")
                Return
            End If
            ' The status saved always comes from the user's level, so editing an existing request
            ' also resets it to SOLICITA or PREPEDIDO.
            If xnew = True Then
                ' The query passes the current highest ped_id, or 0 on an empty table, and
                ' generarCodigo derives the new key cod from it.
                cod = cls.generarCodigo("Select isnull(max(ped_id),0) from pedidostaller")
                If xnivel = 1 Then
                    estado = "SOLICITA"
                    xestado = "SOLICITA"
                Else
                    estado = "PREPEDIDO"
                    xestado = "PREPEDIDO"
                End If
                ' Arguments are positional. An empty OT box gives Val 0, so a call starts with
                ' cod, then 0, then the quoted date.
                cad = cod & "," & ot & ",'" & fecha & "'," & movil & "," & placa & "," & user_id2 & "," & cliente & ",'" & Replace(local, "'", "''") & "','" & Replace(usuario, "'", "''") & "','" & tpedido & "','" & Replace(obs, "'", "''") & "','" & estado & "'"
                cls.GuardarDatos("sppedidostaller_insert " & cad)
            Else
                If xnivel = 1 Then
                    estado = "SOLICITA"
                    xestado = "SOLICITA"
                Else
                    estado = "PREPEDIDO"
                    xestado = "PREPEDIDO"
                End If
                cod = CLng(TxtId.Text)
                ' The update argument list is the insert list without the OT value.
                cad = cod & ",'" & fecha & "'," & movil & "," & placa & "," & user_id2 & "," & cliente & ",'" & Replace(local, "'", "''") & "','" & Replace(usuario, "'", "''") & "','" & tpedido & "','" & Replace(obs, "'", "''") & "','" & estado & "'"
                cls.GuardarDatos("sppedidostaller_update " & cad)
            End If
            '--------------------------------------------------------------------------------------------------------------------
            '-----------------cargar datos
            Dim cp As Long
            If DgvPedidos.Rows.Count > 0 Then
                ' cp starts at the previous row position (0 when the grid was empty) and moves to
                ' the row of the request just saved once the list is reloaded.
                cp = DgvPedidos.CurrentRow.Index
            End If
            cargardata1(xestado)
            ' If no reloaded row matches cod, cp keeps the earlier index. An index past the new
            ' row count throws, and the Catch reports it.
            For i As Integer = 0 To DgvPedidos.Rows.Count - 1
                If CLng(DgvPedidos.Item(0, i).Value) = cod Then
                    cp = i
                End If
            Next
            ' Setting CurrentCell raises SelectionChanged, which refills the header and the detail
            ' and purchase grids for the saved request.
            DgvPedidos.Rows(cp).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(cp).Cells(0)
            DgvPedidos.Rows(cp).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(cp).Cells(0)
            ' After a save the header is locked and detail entry opens, starting at the article
            ' code box.
            GrpDatos.Enabled = False
            TxtObservacion.Enabled = False
            GrpDetPedido.Enabled = True
            GrpModArt.Enabled = True
            BtnNuevo.Enabled = True
            BtnModifica.Enabled = True
            BtnCerrar.Enabled = True
            TxtCodigo.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new request. Level 2 and 3 users outside Logistica and Operaciones are stopped
    ''' while more than one item is overdue at 5 days.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ndias = 5
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbCrLf & "No puedes continuar hasta registralos" & vbCrLf & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Vencimiento de Documentos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        Else
                            Return
                        End If
                        ' Both answers end here. Yes only shows the overdue list, so a new request
                        ' is never opened while the block holds.
                        Return
                    End If
                End If
            End If
        End If
        GrpDatos.Enabled = True
        TxtObservacion.Enabled = True
        BtnNuevo.Enabled = False
        BtnModifica.Enabled = False
        BtnCerrar.Enabled = False
        Call renewin()
        Call renewdtped()
        xnew = True
        CboPlaca.Focus()
    End Sub
    Private Sub TxtCodigo_DoubleClick(sender As Object, e As EventArgs) Handles TxtCodigo.DoubleClick
        FrmBuscaArticulos.xfrom = "PEDIDOS"
        FrmBuscaArticulos.Show()
    End Sub
    ''' <summary>
    ''' Double-click toggles annulment. PREPEDIDO and SOLICITA can be annulled. ANULADO is restored
    ''' to SOLICITA for level 1 and to PEDIDO for other levels. Any other status only gets a notice.
    ''' </summary>
    Private Sub DgvPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvPedidos.DoubleClick
        Dim ped_id As Long
        ped_id = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        Dim dato As String
        dato = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value
        Dim entrada
        If UCase(dato) = "PREPEDIDO" Or UCase(dato) = "SOLICITA" Then
            entrada = MsgBox("Desea Anular el Pedido?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='ANULADO' where ped_id=" & ped_id
        ElseIf UCase(dato) = "ANULADO" Then
            entrada = MsgBox("Desea Restaurar el Pedido?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Mensaje de Advertencia")
            If xnivel = 1 Then
                cad = "UPDATE pedidostaller set ped_estado='SOLICITA' where ped_id=" & ped_id
            Else
                cad = "UPDATE pedidostaller set ped_estado='PEDIDO' where ped_id=" & ped_id

            End If
        Else
            ' This box has only OK, so entrada never equals vbYes and the stale cad is not run.
            entrada = MsgBox("Este Pedido Pedido Ya Se Encuentra en Proceso!", MsgBoxStyle.Information, "Mensaje de Advertencia")
        End If

        If entrada = vbYes Then
            cls.actualizaDato(cad)
            ' The list is reloaded with the same status filter, so an annulled request leaves a
            ' PREPEDIDO list. If the old index is then out of range, the error is ignored.
            Try
                Dim cp As Long
                cp = DgvPedidos.CurrentRow.Index
                cargardata1(xestado)
                DgvPedidos.Rows(cp).Selected = True
                DgvPedidos.CurrentCell = DgvPedidos.Rows(cp).Cells(0)
            Catch ex As Exception
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Opens the selected request for editing under the same overdue block as BtnNuevo. Only
    ''' PREPEDIDO or SOLICITA requests can be edited, and xnew False makes BtnGuarda call the update
    ''' procedure.
    ''' </summary>
    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        ndias = 5
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbCrLf & "No puedes continuar hasta registralos" & vbCrLf & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Vencimiento de Documentos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        Else
                            Return
                        End If
                        Return
                    End If
                End If
            End If
        End If
        Dim dato As String
        ' Nothing is selected when the list is empty, so there is nothing to edit.
        If DgvPedidos.CurrentCell Is Nothing Then
            Return
        End If
        dato = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value
        If UCase(dato) = "PREPEDIDO" Or UCase(dato) = "SOLICITA" Then
            GrpDatos.Enabled = True
            TxtObservacion.Enabled = True
            GrpDetPedido.Enabled = True
            GrpPedido.Enabled = True
            GrpImportancia.Enabled = True
            GrpModArt.Enabled = True
            xnew = False
        Else
            MsgBox("Solo Puede MODIFICAR un PREPEDIDO O SOLICITUD?", MsgBoxStyle.Information, "Mensaje de Advertencia")
        End If
    End Sub
    ''' <summary>
    ''' Adds one article line to the selected request. A quantity of zero, negative or non-numeric
    ''' only clears the quantity and price boxes.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        If Val(TxtCantidad.Text) > 0 Then
            Dim pedido, codigo As Long
            Dim precio, cantidad, kardinf As Double
            ' The request id comes from the selected list row, so a request must be selected
            ' first.
            pedido = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            ' The code and price must be numeric before they are assigned to Long and Double.
            If Not IsNumeric(TxtCodigo.Text) Or Not IsNumeric(TxtPrecio.Text) Then
                MsgBox("Datos Incompletos", MsgBoxStyle.Critical, "ERROR")
                Return
            End If
            codigo = TxtCodigo.Text
            precio = TxtPrecio.Text
            cantidad = Val(TxtCantidad.Text)
            kardinf = 0
            cad = pedido & "," & codigo & "," & precio & "," & cantidad & "," & kardinf
            ' Both branches call an insert procedure. Level 1 uses the Solicita variant, and xnew2
            ' only chooses whether the request id comes from the grid or from lbldtpid.
            If xnew2 = True Then
                If xnivel = 1 Then
                    cls.GuardarDatos("spDtpedidosSolicita_insert " & cad)
                Else
                    cls.GuardarDatos("spDtpedidos_insert " & cad)
                End If
            Else
                ' lbldtpid is set to the selected ped_id by SelectionChanged and cleared by
                ' renewdtped, where Val gives 0.
                pedido = Val(lbldtpid.Text)
                cad = pedido & "," & codigo & "," & precio & "," & cantidad & "," & kardinf
                If xnivel = 1 Then
                    cls.GuardarDatos("spDtpedidosSolicita_insert " & cad)
                Else
                    cls.GuardarDatos("spDtpedidos_insert " & cad)
                End If
            End If
            ' Both lower grids are refreshed for the same request before the entry boxes are
            ' cleared.
            cargardgvdetpedido()
            cargardgvcompras()
            renewdtped()
            xnew2 = True
        Else
            TxtCantidad.Text = ""
            TxtPrecio.Text = ""
            TxtCantidad.Focus()
            xnew2 = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the lines of the selected request. If the grid already shows rows, it restores the
    ''' selected row and scroll offset after reloading.
    ''' </summary>
    Private Sub cargardgvdetpedido()
        Dim ped_id As Long
        ped_id = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,cantsol,Articulo,format(Precio,'N','en-us') as Precio,format((cantsol * Precio),'N','en-us') as Importe,estadodetalle from v_Dtpedidos where ped_id=" & ped_id
        Try
            Dim dgv As DataGridView
            dgv = DgvDetPedidos
            Static g As New Integer
            g = dgv.FirstDisplayedScrollingRowIndex
            ' When the grid shows no rows, FirstDisplayedScrollingRowIndex is -1, and nothing is
            ' restored.
            If g <> -1 Then
                Dim cp As Long
                cp = DgvDetPedidos.CurrentRow.Index
                cls.LLenarGridview(DgvDetPedidos, cad)
                DgvDetPedidos.Rows(cp).Selected = True
                DgvDetPedidos.CurrentCell = DgvDetPedidos.Rows(cp).Cells(0)
                dgv.FirstDisplayedScrollingRowIndex = g
                dgv = Nothing
            Else
            End If
        Catch ex As Exception
            ' When restoring the row or scroll fails, for example because the reloaded list is
            ' shorter, the error is caught and the grid is simply reloaded.
            cls.LLenarGridview(DgvDetPedidos, cad)
        End Try
        ' This load runs on every path, so the grid always ends with the lines of ped_id, even
        ' after the restoring branch.
        cls.LLenarGridview(DgvDetPedidos, cad)
    End Sub
    ''' <summary>
    ''' Loads the purchase orders tied to the selected request from V_ComprasEst, with Monto
    ''' formatted in en-us number style. posicion is a form-level value shared outside this method.
    ''' </summary>
    Private Sub cargardgvcompras()
        Dim ped_id As Long
        ped_id = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "Select  Distinct(NroOrden),Estado,format(Monto,'N','en-us') as Monto,Moneda,EstadoPago,FechaAbono,Caja,DepositoA from V_ComprasEst where  NroPedido=" & ped_id
        Try
            Dim dgv As DataGridView
            dgv = DgvCompras
            Static g As Integer
            g = dgv.FirstDisplayedScrollingRowIndex
            ' A grid already showing rows keeps its selection and scroll position. An empty one
            ' is filled in the Else.
            If g <> -1 Then
                posicion = DgvCompras.CurrentRow.Index
                cls.LLenarGridview(DgvCompras, cad)
                DgvCompras.Rows(posicion).Selected = True
                DgvCompras.CurrentCell = DgvCompras.Rows(posicion).Cells(0)
                dgv.FirstDisplayedScrollingRowIndex = g
                dgv = Nothing
            Else
                cls.LLenarGridview(DgvCompras, cad)
            End If
        Catch ex As Exception
            ' Failing to restore the old row, for example when fewer orders come back, falls back
            ' to a plain reload.
            cls.LLenarGridview(DgvCompras, cad)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the plate and cost centre from the unit text. For unit T001 the cost centre is left
    ''' for the user to choose; any other unit takes the cost centre of its most recent Fec_Ingreso
    ''' and locks the combo.
    ''' </summary>
    Private Sub verdatos()
        Dim modelo As String
        modelo = CboUnidad.Text
        cad = "select bus_placa from t_buses where bus_nro='" & Replace(modelo, "'", "''") & "'"
        CboPlaca.Text = cls.buscarDatostr(cad)
        If modelo = "T001" Then
            CboCostos.Enabled = True
            CboCostos.Text = ""
            CboCostos.Focus()
        Else
            cad = "Select tOP 1 CCosto from V_BusCCostos where Unidad='" + Replace(modelo, "'", "''") + "' order by Fec_Ingreso desc"
            CboCostos.Text = cls.buscarDatostr(cad)
            CboCostos.Enabled = False
            TxtOT.Focus()
        End If
        If modelo <> "" Then
            ' The message treats the text 0 from buscarDatostr as meaning the unit has no cost
            ' centre.
            If CboCostos.Text = "0" Then
                MsgBox("NO TIENE ASIGNADO UN CENTRO DE COSTOS", MsgBoxStyle.Information, "FALTA CENTRO DE COSTOS")
                TxtOT.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the header for a new request. TxtId shows a placeholder because the key is generated
    ''' on save.
    ''' </summary>
    Private Sub renewin()
        TxtId.Text = "(Automatico)"
        CboCostos.Text = ""
        CboUnidad.Text = ""
        TxtOT.Text = ""
        CboPlaca.Text = ""
        CboCOperaciones.Text = ""
        CboSolicita.Text = ""
        TxtObservacion.Text = ""
        LblNotAdmin.Text = ""
        ChkServicio.Checked = False
        DtFecPedido.Value = Now
    End Sub
    ''' <summary>
    ''' Clears the detail entry boxes and sets xnew2 so the next line is added to the request
    ''' selected in the grid.
    ''' </summary>
    Private Sub renewdtped()
        TxtCodigo.Text = ""
        TxtArticulos.Text = ""
        TxtCantidad.Text = ""
        TxtPrecio.Text = ""
        lbldtpid.Text = ""
        xnew2 = True
    End Sub
    ''' <summary>
    ''' Leaves editing without saving. It clears both entry areas, locks the header and detail
    ''' groups, and re-enables the list buttons.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BtnNuevo.Enabled = True
        BtnModifica.Enabled = True
        BtnCerrar.Enabled = True
        GrpImportancia.Enabled = False
        GrpModArt.Enabled = False
        GrpDetPedido.Enabled = False
        Call renewin()
        Call renewdtped()
        GrpDatos.Enabled = False
        TxtObservacion.Enabled = False
        DgvPedidos.Focus()
    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the selected request into the header, locks every edit group, and reloads its lines
    ''' and purchase orders. Errors are shown in full.
    ''' </summary>
    Private Sub DgvPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPedidos.SelectionChanged
        ' Rebinding the list clears the current cell before the new rows come; closing the form clears the selection.
        If Disposing OrElse DgvPedidos.CurrentCell Is Nothing Then Exit Sub
        Try
            BtnModifica.Enabled = True
            BtnNuevo.Enabled = True
            BtnCerrar.Enabled = True
            GrpDatos.Enabled = False
            TxtObservacion.Enabled = False
            GrpImportancia.Enabled = False
            GrpModArt.Enabled = False
            GrpDetPedido.Enabled = False
            ' Both TxtId and lbldtpid receive the ped_id, so BtnAdd works with either source.
            TxtId.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            lbldtpid.Text = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
            TxtOT.Text = DgvPedidos.Item("ot", DgvPedidos.CurrentCell.RowIndex).Value
            DtFecPedido.Value = DgvPedidos.Item(1, DgvPedidos.CurrentCell.RowIndex).Value
            CboCostos.Text = DgvPedidos.Item(2, DgvPedidos.CurrentCell.RowIndex).Value
            CboUnidad.Text = DgvPedidos.Item(3, DgvPedidos.CurrentCell.RowIndex).Value
            CboPlaca.Text = DgvPedidos.Item(4, DgvPedidos.CurrentCell.RowIndex).Value
            CboCOperaciones.Text = DgvPedidos.Item(5, DgvPedidos.CurrentCell.RowIndex).Value
            CboSolicita.Text = DgvPedidos.Item(6, DgvPedidos.CurrentCell.RowIndex).Value
            ' The observation box shows the DTFormapago column of the row.
            TxtObservacion.Text = DgvPedidos.Item("DTFormapago", DgvPedidos.CurrentCell.RowIndex).Value
            Dim d As String
            d = DgvPedidos.Item("TPedido", DgvPedidos.CurrentCell.RowIndex).Value
            If d = "Servicio" Then
                ChkServicio.Checked = True
            Else
                ChkServicio.Checked = False
            End If
            BtnModifica.Enabled = True
            ' pintarimportancia runs after both grids are reloaded.
            cargardgvdetpedido()
            cargardgvcompras()
            pintarimportancia()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
End Class
