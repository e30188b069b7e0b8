Imports System.IO

' Requisitions, quotations, purchase orders, instalments, printing, authorization, suppliers and purchases.
Public Module DatosCompras
    ''' <summary>
    ''' Every row these tests create uses ids of 900 and up, so this leaves the rest of the database
    ''' as it was. Each test class calls it both before seeding and on Dispose. Provisions, fuel,
    ''' inventory and request lines are deleted before the orders and requests they refer to.
    ''' </summary>
    Public Sub LimpiarCompras(cls As clsBd)
        ' prov_origen_id holds the order id as text, as Provisiones compares it with a quoted id.
        ' The subquery therefore casts oc_id, and it must run while the test orders still exist in
        ' Compras.
        cls.actualizaDato("Delete ProvisionPagos Where prov_id>=900 Or prov_origen_id In (Select cast(oc_id as varchar) From Compras Where oc_id>=900 Or oc_ped_id>=900)")
        cls.actualizaDato("Delete Combustible Where comb_id>=900")
        cls.actualizaDato("Delete Inventario Where inv_id>=900")
        cls.actualizaDato("Delete DTPedidosTaller Where dtp_ped_id>=900")
        cls.actualizaDato("Delete Compras Where oc_id>=900 Or oc_ped_id>=900")
        cls.actualizaDato("Delete PedidosTaller Where ped_id>=900")
        cls.actualizaDato("Delete CCBUS Where ccbus_bus_id>=900")
        cls.actualizaDato("Delete T_Buses Where bus_id>=900")
        ' Suppliers created through FrmProveedor get an id from the program. They are found by the
        ' 'Prueba ' prefix on their name instead.
        cls.actualizaDato("Delete Proveedores Where prov_id>=900 Or prov_nombre Like 'Prueba %'")
        cls.actualizaDato("Delete CuentasProveedor Where ctaprov_prov_id>=900")
    End Sub

    ''' <summary>A request of bus 1 (cc 2) in the given state, with its lines (art_id, qty, price, state, oc).</summary>
    Public Sub PedidoPrueba(cls As clsBd, id As Integer, estado As String, ParamArray lineas() As String)
        ' The request date is fixed at 2026-01-05 10:00, and the report and date-range tests
        ' search on that day. The last value, 'nota <id>', is the text the form later shows as the
        ' request's observation.
        cls.actualizaDato("Insert Into PedidosTaller Values (" & id & ",0,'20260105 10:00',2,1,1,2,'Sistemas','Admin','Compra','prueba','" & estado & "','19000101',0,1,0,'nota " & id & "')")
        For Each l In lineas
            ' Each line string is split on commas. The quantity goes into both the requested and
            ' the bought quantity. For example, "1,4,45,Pedido,0" gives article 1, 4 requested and
            ' 4 bought, price 45, state Pedido and dtp_oc 0.
            Dim v = l.Split(","c)
            cls.actualizaDato("Insert Into DTPedidosTaller (dtp_ped_id,dtp_oc,dtp_art_id,dtp_cantsol,dtp_cantcomp,dtp_precio,dtp_estado,dtp_kardex) Values (" &
                              id & "," & v(4) & "," & v(0) & "," & v(1) & "," & v(1) & "," & v(2) & ",'" & v(3) & "',0)")
        Next
    End Sub

    ''' <summary>An order of supplier 1 in soles for the request (forma 1 Contado, 2 Credito, 3 Letras).</summary>
    Public Sub CompraPrueba(cls As clsBd, oc As Integer, ped As Integer, estado As String, monto As Double, Optional forma As Integer = 1, Optional cuotas As Integer = 1, Optional serie As String = "2026", Optional corr As Integer = 0)
        ' The order is inserted positionally with order date 2026-01-06 and payment state
        ' Pendiente. The serie and corr values are what a printed order shows as its number. For
        ' example, serie "2026-OC-" with corr 5 prints as 2026-OC-5.
        cls.actualizaDato("Insert Into Compras Values (" & oc & "," & ped & ",1,6," & forma & ",1,0,0," & corr & "," & cuotas & ",1," & monto &
                          ",'20260106','19000101','20260106','19000101','" & serie & "','SOLES','" & estado & "','Pendiente',NULL,'','','Sistemas','','','','','Compra')")
    End Sub

    ''' <summary>Makes the row whose cell col holds valor the grid's current row.</summary>
    Public Sub ElegirFila(dgv As DataGridView, col As Object, valor As Object)
        ' Both sides are turned into strings with "" &, so an Integer such as 962 matches a cell
        ' holding 962 or "962". First throws when no row matches, and that fails the test.
        Dim r = dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) ("" & x.Cells(col).Value) = ("" & valor))
        ' Setting CurrentCell moves the current row the way a user's click does. The tests then
        ' read the fields the form fills from that row.
        dgv.CurrentCell = r.Cells(col)
    End Sub

    Public Function Columna(dgv As DataGridView, col As Object) As List(Of String)
        ' A cell holding Nothing becomes an empty string, so a blank cell still gives one entry
        ' per row.
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr("" & r.Cells(col).Value)).ToList()
    End Function
End Module

' Requisitions, their status report, tracking them by state.
Public Class PedidosTests
    Implements IDisposable

    ''' <summary>
    ''' This handle to the database is used for seeding, cleaning and checking states.
    ''' </summary>
    Private ReadOnly cls As clsBd

    Public Sub New()
        ' Each test starts logged in as Admin with the default data, because a test may have
        ' switched user through Entrar.
        Entrar()
        cls = New clsBd
        ' The seed gives three requests. Request 960 is ANULADO with no lines, 962 is PREPEDIDO
        ' with two lines, and 963 is AUTORIZADO with one line.
        LimpiarCompras(cls)
        PedidoPrueba(cls, 960, "ANULADO")
        PedidoPrueba(cls, 962, "PREPEDIDO", "1,4,45,Pedido,0", "3,2,180,Pedido,0")
        PedidoPrueba(cls, 963, "AUTORIZADO", "2,1,120,AUTORIZADO,0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a default form instance to Nothing disposes it. The next menu click in another
        ' test then builds a new form instead of reusing this one's state.
        Formas.FrmRegPedidos = Nothing
        Formas.FrmEstadoOrden = Nothing
        Formas.FrmBuscaArticulos = Nothing
        LimpiarCompras(cls)
    End Sub

    Private Function Abrir() As FrmRegPedidos
        ' For Admin, opening the requisition window must raise no message box.
        Assert.Empty(ConMensajes(Sub() Formas.MDIPrincipal.RegistroPedidosToolStripMenuItem.PerformClick()))
        Return Formas.FrmRegPedidos
    End Function

    Private Function Estado(id As Integer) As String
        ' This returns the request's current state as text, so each step of a workflow can be
        ' checked against the database.
        Return cls.buscarDatostr("Select ped_estado From PedidosTaller Where ped_id=" & id)
    End Function

    <Fact>
    Public Sub UnPedidoNuevoConDosLineasQuedaEnPrepedido()
        Dim f = Abrir()
        f.BtnNuevo.PerformClick()
        ' Choosing unit 102 fills in its plate and cost centre from the bus. A bus with a cost
        ' centre raises no message.
        Assert.Empty(ConMensajes(Sub() f.CboUnidad.Text = "102"))
        Assert.Equal("D3B-742", f.CboPlaca.Text)
        Assert.Equal("Ruta Lima-Huacho", f.CboCostos.Text)
        f.CboSolicita.Text = "Rojas Campos Pedro"
        f.TxtObservacion.Text = "Filtros para la 102"
        Assert.Empty(ConMensajes(Sub() f.BtnGuarda.PerformClick()))
        ' The saved request gets id 964, the next after the seeded 963. It is stored as PREPEDIDO
        ' with bus 2, cost centre 7 and employee 2.
        Assert.Equal("PREPEDIDO|2|7|2", cls.buscarDatostr("Select ped_estado+'|'+cast(ped_bus_id as varchar)+'|'+cast(ped_cc_id as varchar)+'|'+cast(ped_emp_id as varchar) From PedidosTaller Where ped_id=964"))
        Assert.Equal(964, CInt(f.DgvPedidos.CurrentRow.Cells(0).Value))
        ' Double-clicking the code box opens the article search. Typing in TxtBuscar filters it,
        ' and double-clicking the list copies code, name and price back into the request form.
        Disparar(f.TxtCodigo, "OnDoubleClick", EventArgs.Empty)
        Formas.FrmBuscaArticulos.TxtBuscar.Text = "filtro"
        Disparar(Formas.FrmBuscaArticulos.DgvArticulos, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("1|Filtro de aceite - Bosch|45.00", f.TxtCodigo.Text & "|" & f.TxtArticulos.Text & "|" & f.TxtPrecio.Text)
        f.TxtCantidad.Text = "2"
        ' Quantity 2 at price 45 gives an amount of 90.00 on the first line.
        f.BtnAdd.PerformClick()
        ' In the loop, article 2 with quantity 1 at 120 is added. Article 3 has an empty quantity
        ' and is not added, so the grid ends with two lines, not three.
        For Each l In {"2,120,1", "3,180,"}.Select(Function(x) x.Split(","c))
            f.TxtCodigo.Text = l(0) : f.TxtPrecio.Text = l(1) : f.TxtCantidad.Text = l(2)
            f.BtnAdd.PerformClick()
        Next
        Assert.Equal({"Filtro de aceite|90.00|Pedido", "Aceite de motor 15W40|120.00|Pedido"},
                     f.DgvDetPedidos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("articulo").Value & "|" & r.Cells("Importe").Value & "|" & r.Cells("estadodetalle").Value))
        f.DgvDetPedidos.CurrentCell = f.DgvDetPedidos.Rows(1).Cells("confirm")
        Disparar(f.DgvDetPedidos, "OnCellClick", New DataGridViewCellEventArgs(6, 1))
        Assert.Equal("Solicita", f.DgvDetPedidos.Rows(1).Cells("estadodetalle").Value)
        ' A click on the row header: the Windows grid raises CellClick with column -1.
        GetType(FrmRegPedidos).GetMethod("DgvDetPedidos_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.DgvDetPedidos, New DataGridViewCellEventArgs(-1, 1)})
        f.DgvDetPedidos.CurrentCell = f.DgvDetPedidos.Rows(0).Cells(1)
        Disparar(f.DgvDetPedidos, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Aceite de motor 15W40"}, Columna(f.DgvDetPedidos, "articulo"))
        ' The maintenance plans load when the list drops down. Picking MP-B then shows its name
        ' and id 2 in the labels.
        Disparar(f.CboMant, "OnDropDown", EventArgs.Empty)
        f.CboMant.Text = "MP-B"
        Assert.Equal("MP-B 2", f.LblPLan.Text & " " & f.LblIdPlan.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EnviarPedidoPasaElPrepedidoALogistica()
        Dim f = Abrir()
        Assert.Contains("962", Columna(f.DgvPedidos, 0))
        ' Selecting request 962 loads its fields, and the note seeded by PedidoPrueba appears as
        ' the observation.
        ElegirFila(f.DgvPedidos, 0, 962)
        Assert.Equal("nota 962", f.TxtObservacion.Text)
        f.BtnModifica.PerformClick()
        f.TxtObservacion.Text = "Pastillas y filtros"
        ' After Modifica, saving rewrites the observation and keeps the request's cost centre 2.
        Assert.Empty(ConMensajes(Sub() f.BtnGuarda.PerformClick()))
        Assert.Equal("Pastillas y filtros|2", cls.buscarDatostr("Select ped_observacion+'|'+cast(ped_cc_id as varchar) From PedidosTaller Where ped_id=962"))
        ElegirFila(f.DgvPedidos, 0, 962)
        ' Sending a PREPEDIDO request makes it PEDIDO. It then leaves the list that was on screen.
        f.BtnEnvPedido.PerformClick()
        Assert.Equal("PEDIDO", Estado(962))
        Assert.DoesNotContain("962", Columna(f.DgvPedidos, 0))
        ' The Pedido filter lists PEDIDO requests, so 962 appears again.
        f.BtnPedido.PerformClick()
        Assert.Contains("962", Columna(f.DgvPedidos, 0))
        ' The Solicita filter marks its button with the ActiveCaption colour and lists no PEDIDO
        ' request.
        f.BtnSolicita.PerformClick()
        Assert.Equal(SystemColors.ActiveCaption, f.BtnSolicita.BackColor)
        Assert.DoesNotContain("962", Columna(f.DgvPedidos, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub SinObservacionOCentroDeCostosNoSeGuarda()
        ' Bus 960 has no CCBUS row, so it has no cost centre. It is added to the unit list by hand
        ' because that list was loaded when the form opened.
        cls.actualizaDato("Insert Into T_Buses (bus_id,bus_nro,bus_placa,bus_estado,bus_mod_id) Values (960,'960','ZZ9-960','OPERATIVO',1)")
        Dim f = Abrir()
        f.BtnNuevo.PerformClick()
        f.CboUnidad.Items.Add("960")
        ' Choosing a bus without a cost centre only warns. The request is not filled in.
        Assert.Contains("NO TIENE ASIGNADO UN CENTRO DE COSTOS", ConMensajes(Sub() f.CboUnidad.Text = "960"))
        ' With unit 102 chosen but no observation, saving is refused with one message, and no
        ' request 964 is written.
        f.CboUnidad.Text = "102"
        f.CboSolicita.Text = "Rojas Campos Pedro"
        Assert.Equal({"Datos Incompletos"}, ConMensajes(Sub() f.BtnGuarda.PerformClick()))
        Assert.Equal("0", cls.buscarDatostr("Select count(*) From PedidosTaller Where ped_id=964"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AnularSoloUnPedidoQueNoEstaEnProceso()
        Dim f = Abrir()
        ElegirFila(f.DgvPedidos, 0, 962)
        ' A double-click on a request asks to annul it. Answering Yes annuls a PREPEDIDO request.
        Assert.Equal({"Desea Anular el Pedido?"}, ConMensajes(Sub() Disparar(f.DgvPedidos, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes))
        Assert.Equal("ANULADO", Estado(962))
        ' The Autoriza filter lists authorized requests. For 963 the double-click only says it is
        ' already in process, even with the same Yes answer, and its state stays AUTORIZADO.
        f.BtnAutoriza.PerformClick()
        ElegirFila(f.DgvPedidos, 0, 963)
        Assert.Equal({"Este Pedido Pedido Ya Se Encuentra en Proceso!"}, ConMensajes(Sub() Disparar(f.DgvPedidos, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes))
        Assert.Equal("AUTORIZADO", Estado(963))
        f.Close()
    End Sub

    <Fact>
    Public Sub DosComprasSinRegistrarBloqueanElPedidoNuevo()
        ' Two authorized orders of request 963 at site Taller-PtePiedra, both with payment state
        ' CANCELADO and payment dates in 2025, are what the warning counts as 2 pending.
        cls.actualizaDato("Insert Into Compras (oc_id,oc_ped_id,oc_estado,oc_estadopago,oc_fechaabono,oc_localsol,oc_monto,oc_tipomoneda) Values " &
                          "(970,963,'AUTORIZADO','CANCELADO','20250110','Taller-PtePiedra',100,'SOLES'),(971,963,'AUTORIZADO','CANCELADO','20250112','Taller-PtePiedra',50,'SOLES')")
        ' This logs in as a user of that same site, so the two orders count against this user.
        Entrar("jefetaller", "3333", "Taller-PtePiedra")
        ' The warning appears while the window opens. Answering No still leaves FrmRegPedidos
        ' open.
        Dim avisos = ConMensajes(Sub() Formas.MDIPrincipal.RegistroPedidosToolStripMenuItem.PerformClick(), DialogResult.No)
        Assert.StartsWith("Tienes 2 pendientes de registrar", Assert.Single(avisos))
        Dim f = Formas.FrmRegPedidos
        ' A new request is blocked while those orders are pending. The data group stays disabled,
        ' and the pending panel lists both orders by their request id.
        Dim m = ConMensajes(Sub() f.BtnNuevo.PerformClick(), DialogResult.Yes)
        Assert.Contains("No puedes continuar hasta registralos", Assert.Single(m))
        Assert.False(f.GrpDatos.Enabled)
        Assert.True(f.PnlPendientes.Visible)
        Assert.Equal({"963", "963"}, Columna(f.DgvPendientes, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub UnaSolicitudDeNivelUnoEsAprobadaPorOperaciones()
        ' A user of Taller-Lurin does not see the send button. This user's new request and line
        ' are saved as SOLICITA and Solicita, not PREPEDIDO.
        Entrar("solicitante", "1111", "Taller-Lurin")
        Dim f = Abrir()
        Assert.False(f.BtnEnvPedido.Visible)
        f.BtnNuevo.PerformClick()
        f.CboUnidad.Text = "102"
        f.CboSolicita.Text = "Rojas Campos Pedro"
        f.TxtObservacion.Text = "Luces"
        Assert.Empty(ConMensajes(Sub() f.BtnGuarda.PerformClick()))
        f.TxtCodigo.Text = "3" : f.TxtPrecio.Text = "180" : f.TxtCantidad.Text = "1"
        f.BtnAdd.PerformClick()
        Assert.Equal("SOLICITA", Estado(964))
        Assert.Equal("Solicita", cls.buscarDatostr("Select dtp_estado From DTPedidosTaller Where dtp_ped_id=964"))
        f.Close()
        ' An Operaciones user lists the requests that need approval under Requiere. Approving 964
        ' moves it to PREPEDIDO.
        Entrar("adicionales", "2222", "Operaciones")
        f = Abrir()
        f.BtnRequiere.PerformClick()
        ElegirFila(f.DgvPedidos, 0, 964)
        f.BtnAprobar.PerformClick()
        Assert.Equal("PREPEDIDO", Estado(964))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElReporteDeEstadoExportaLasLineasDelRango()
        Dim f = Abrir()
        ' The report covers all sites and buses on 2026-01-05, where the seeds leave three lines.
        ' Those are the two lines of 962 and the one of 963, since 960 has none. The CSV holds a
        ' header plus those three rows, which makes four lines.
        f.BtnRepPedido.PerformClick()
        f.ChkTodos.Checked = True
        f.ChkBuses.Checked = True
        f.DtpDesde.Value = #1/5/2026#
        f.DtpHasta.Value = #1/5/2026#
        Assert.Empty(ConMensajes(Sub() f.BtnExpRep.PerformClick()))
        Assert.Equal("3", f.LblCantidad.Text)
        Dim csv = Exportado()
        Assert.StartsWith("NroPedido,Fechasol,FechaOrden,FechaAutoriza,Estado,CCostos", csv(0))
        Assert.Contains(csv, Function(l) l.StartsWith("962,") And l.Contains(",Pastillas de freno,Pedido,"))
        Assert.Equal(4, csv.Length)
        ' Limiting the report to Taller-Lurin leaves no line on that day, and the export stops
        ' with a message.
        f.BtnRepPedido.PerformClick()
        f.ChkTodos.Checked = False
        f.CboRepSede.Text = "Taller-Lurin"
        Assert.Equal({"No se encuentran coincidencias"}, ConMensajes(Sub() f.BtnExpRep.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Public Sub EstadosDeOrdenesBuscaPorEstadoNumeroYPlaca()
        Dim p = Abrir()
        ' The Pedidos button of the requisition window opens FrmEstadoOrden.
        p.BtnPedidos.PerformClick()
        Dim f = Formas.FrmEstadoOrden
        Assert.True(f.Visible)
        Assert.Contains("962", Columna(f.DgvPedidos, 0))
        ' The Autorizado filter swaps the list to authorized requests, so 963 is in it and the
        ' PREPEDIDO 962 is not.
        f.BtnAutorizado.PerformClick()
        Assert.Contains("963", Columna(f.DgvPedidos, 0))
        Assert.DoesNotContain("962", Columna(f.DgvPedidos, 0))
        ' The plate is typed in lower case without a dash and comes back as C5A-951. Request 962
        ' is found by that plate.
        f.TxtPlaca.Text = "c5a951"
        f.BtnPlaca.PerformClick()
        Assert.Equal("C5A-951", f.TxtPlaca.Text)
        Assert.Contains("962", Columna(f.DgvPedidos, 0))
        ' In the state reached here, the number search finds no row for 962 but finds 963.
        f.TxtNPedido.Text = "962"
        f.BtnBusPedido.PerformClick()
        Assert.Equal(0, f.DgvPedidos.RowCount)
        f.TxtNPedido.Text = "963"
        f.BtnBusPedido.PerformClick()
        Assert.Equal({"963"}, Columna(f.DgvPedidos, 0))
        f.TxtNPedido.Text = ""
        ' An empty request number gives a single message instead of a search.
        Assert.Equal({"PEDIDO no Existe para su registro, Verifique sus Datos"}, ConMensajes(Sub() f.BtnBusPedido.PerformClick()))
        f.Close()
        ' The form is cleared so the menu item has to build a new one, which checks that the main
        ' menu opens this window too.
        Formas.FrmEstadoOrden = Nothing
        Formas.MDIPrincipal.EstadosDeOrdenesToolStripMenuItem.PerformClick()
        Assert.True(Formas.FrmEstadoOrden.Visible)
        Formas.FrmEstadoOrden.Close()
        p.Close()
    End Sub
End Class

' Quoting requisitions (FrmRegOC2).
Public Class CotizacionTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Request 965 is PEDIDO with two lines and no order. Request 966 is already quoted: its
        ' single line sits on order 966 at price 0, and that order is a Cotizacion of amount 0.
        PedidoPrueba(cls, 965, "PEDIDO", "1,4,45,Pedido,0", "3,2,180,Pedido,0")
        PedidoPrueba(cls, 966, "COTIZACION", "2,3,0,Cotizacion,966")
        CompraPrueba(cls, 966, 966, "Cotizacion", 0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The search window is cleared as well, because the tests open it from the quotation form.
        Formas.FrmRegOC2 = Nothing
        Formas.FrmBuscaArticulos = Nothing
        LimpiarCompras(cls)
    End Sub

    Private Function Abrir() As FrmRegOC2
        ' For Admin, opening through the menu shows the form with no message box.
        Formas.MDIPrincipal.GenerarOCToolStripMenuItem1.PerformClick()
        Return Formas.FrmRegOC2
    End Function

    <Fact>
    Public Sub CotizarUnPedidoLlevaSusArticulosALaCotizacion()
        Dim f = Abrir()
        ElegirFila(f.DgvPedidos, 0, 965)
        ' Adding the request to a quotation and choosing a supplier fills in its RUC.
        ' BtnCreaCotiza then writes a Compras row for request 965.
        f.BtnAddCotiza.PerformClick()
        f.CboProveedor.Text = "Repuestos Lima S.A.C."
        Assert.Equal("20500000001", f.TxtRuc.Text)
        f.BtnCreaCotiza.PerformClick()
        ' The order id is chosen by the program, so it is read back from the database.
        Dim oc = CInt(cls.buscarDato("Select oc_id From Compras Where oc_ped_id=965"))
        Assert.Equal("Cotizacion|1|SOLES", cls.buscarDatostr("Select oc_estado+'|'+cast(oc_prov_id as varchar)+'|'+oc_tipomoneda From Compras Where oc_id=" & oc))
        ElegirFila(f.DgvCompras, 0, oc)
        ' A click on the order row selects it, and the double-click opens the detail panel with
        ' the request's lines.
        Disparar(f.DgvCompras, "OnClick", EventArgs.Empty)
        Disparar(f.DgvCompras, "OnDoubleClick", EventArgs.Empty)
        Assert.True(f.PnlDetalle1.Visible)
        ' A double-click on each line moves it onto the quotation. Once the lines are taken, the
        ' request becomes COTIZACION.
        For Each dtp In Columna(f.DgvDetPedTotal, 0)
            ElegirFila(f.DgvDetPedTotal, 0, dtp)
            Disparar(f.DgvDetPedTotal, "OnDoubleClick", EventArgs.Empty)
        Next
        Assert.Equal("COTIZACION", cls.buscarDatostr("Select ped_estado From PedidosTaller Where ped_id=965"))
        Assert.Equal({"Filtro de aceite", "Pastillas de freno"}, Columna(f.DgvDetPedidos, 1))
        ' Here the filter line becomes 5 at 50, which is 250, while the brake pads stay at 2 × 180
        ' = 360. That gives 250 + 360 = 610, shown as the total and saved as oc_monto.
        ElegirFila(f.DgvDetPedidos, 1, "Filtro de aceite")
        Disparar(f.DgvDetPedidos, "OnClick", EventArgs.Empty)
        f.TxtCanCom.Text = "5"
        f.TxtPrecios.Text = "50"
        f.BtnAdd.PerformClick()
        Assert.Equal("610.00", f.TxtTotalOC.Text)
        Assert.Equal("610", cls.buscarDatostr("Select cast(oc_monto as int) From Compras Where oc_id=" & oc))
        f.TxtObservOC.Text = "Entrega en taller"
        ' With an observation entered, finishing raises no message. The observation is stored in
        ' oc_usuariolog.
        Assert.Empty(ConMensajes(Sub() f.BtnFinCot.PerformClick()))
        Assert.Equal("Entrega en taller", cls.buscarDatostr("Select oc_usuariolog From Compras Where oc_id=" & oc))
        f.Close()
    End Sub

    <Fact>
    Public Sub SoloSeCotizaUnPedidoYCadaLineaNecesitaCantidadYPrecio()
        Dim f = Abrir()
        ' BtnCotizados lists requests that already have a quotation, such as 966.
        f.BtnCotizados.PerformClick()
        ElegirFila(f.DgvPedidos, 0, 966)
        ' Every line of 966 is already on an order, so it cannot be added to a new quotation.
        Assert.Equal({"YA TODOS LOS ARTICULOS FUERON ATENDIDOS "}, ConMensajes(Sub() f.BtnAddCotiza.PerformClick()))
        ElegirFila(f.DgvCompras, 0, 966)
        Disparar(f.DgvCompras, "OnClick", EventArgs.Empty)
        Disparar(f.DgvCompras, "OnDoubleClick", EventArgs.Empty)
        ' Clicking the detail grid loads its current line. A price of 0 is then refused.
        Disparar(f.DgvDetPedidos, "OnClick", EventArgs.Empty)
        f.TxtCanCom.Text = "3"
        f.TxtPrecios.Text = "0"
        Assert.Equal({"Verificar Cantidad o Precio"}, ConMensajes(Sub() f.BtnAdd.PerformClick()))
        ' Finishing checks the observation first. Once that is filled, it checks the lines, and
        ' the seeded line still has price 0.
        Assert.Equal({"No Tiene Observaciones de la Orden "}, ConMensajes(Sub() f.BtnFinCot.PerformClick()))
        f.TxtObservOC.Text = "Urgente"
        Assert.Equal({"Verificar Cantidad y/o Precios de los Articulos"}, ConMensajes(Sub() f.BtnFinCot.PerformClick()))
        ' Adding article 1 from the search puts it on request 966 with order 966, state Cotizacion
        ' and its catalog price 45.00.
        f.BtnAgregar.PerformClick()
        Dim b = Formas.FrmBuscaArticulos
        b.TxtBuscar.Text = "Filtro"
        ElegirFila(b.DgvArticulos, 0, 1)
        Disparar(b.DgvArticulos, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Aceite de motor 15W40", "Filtro de aceite"}, Columna(f.DgvDetPedidos, 1))
        Assert.Equal("Cotizacion|966|45.00", cls.buscarDatostr("Select dtp_estado+'|'+cast(dtp_oc as varchar)+'|'+cast(dtp_precio as varchar) From DTPedidosTaller Where dtp_ped_id=966 And dtp_art_id=1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuitarUnArticuloReabreElPedidoYAnularLaCotizacionLoDevuelve()
        Dim f = Abrir()
        f.BtnCotizados.PerformClick()
        ElegirFila(f.DgvPedidos, 0, 966)
        ElegirFila(f.DgvCompras, 0, 966)
        Disparar(f.DgvCompras, "OnClick", EventArgs.Empty)
        ' Removing the only line from the order sends it back to the request. The line returns to
        ' state Pedido with dtp_oc 0, and the request becomes PENDIENTE.
        Assert.Equal({"Desea Eliminar Articulo de la OC?... El Articulo retornará al Pedido"},
                     ConMensajes(Sub() Disparar(f.DgvDetPedidos, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes))
        Assert.Equal("PENDIENTE|Pedido|0", cls.buscarDatostr("Select ped_estado+'|'+dtp_estado+'|'+cast(dtp_oc as varchar) From PedidosTaller,DTPedidosTaller Where ped_id=966 And dtp_ped_id=966"))
        ' Annulling the order deletes its Compras row and returns the request to PEDIDO.
        Assert.Equal({" DESEAS ANULAR OC?"}, ConMensajes(Sub() f.btnElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal("PEDIDO|0", cls.buscarDatostr("Select ped_estado+'|'+cast((Select count(*) From Compras Where oc_ped_id=966) as varchar) From PedidosTaller Where ped_id=966"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportaLosPedidosDelRangoYSoloAbreParaNivelCincoODiez()
        Dim f = Abrir()
        ' The export takes requests 965 to 966 inclusive and writes one row per line, in request
        ' order, with quantity and price to two decimals.
        f.TxtInicio.Text = "965"
        f.TxtFin.Text = "966"
        f.BtnExporta.PerformClick()
        Dim csv = Exportado()
        Assert.Equal("Pedido,art_id,Articulo,Cantidad,Precio,est_articulo", csv(0))
        Assert.Equal({"965,1,Filtro de aceite,4.00,45.00,Pedido", "965,3,Pastillas de freno,2.00,180.00,Pedido", "966,2,Aceite de motor 15W40,3.00,0.00,Cotizacion"}, csv.Skip(1))
        f.Close()
        Formas.FrmRegOC2 = Nothing
        ' For the logistica user, the same menu item leaves the quotation form hidden.
        Entrar("logistica", "4444", "Logistica")
        Formas.MDIPrincipal.GenerarOCToolStripMenuItem1.PerformClick()
        Assert.False(Formas.FrmRegOC2.Visible)
    End Sub
End Class

' Direct purchase orders on one's own requisitions (FrmRegOC3).
Public Class OrdenDirectaTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Request 967 is PEDIDO with article 1, quantity 2 at 45, and article 2, quantity 1 at
        ' 120.
        PedidoPrueba(cls, 967, "PEDIDO", "1,2,45,Pedido,0", "2,1,120,Pedido,0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmRegOC3 = Nothing
        LimpiarCompras(cls)
    End Sub

    <Fact>
    Public Sub UnaOrdenDirectaTomaLosArticulosDelPedidoPropio()
        ' The main window's direct-order button is clicked through OnClick, and that opens
        ' FrmRegOC3.
        Disparar(Formas.MDIPrincipal.BtnOrdDirecta, "OnClick", EventArgs.Empty)
        Dim f = Formas.FrmRegOC3
        ElegirFila(f.DgvPedidos, 0, 967)
        Disparar(f.DgvPedidos, "OnClick", EventArgs.Empty)
        f.BtnAddCotiza.PerformClick()
        f.CboProveedor.Text = "Lubricantes del Sur S.A."
        ' Choosing dollars stores the order's currency as DOLAR. The created order's state is
        ' OrdenDirecta, not Cotizacion.
        f.OptDolar.Checked = True
        f.BtnCreaCotiza.PerformClick()
        Dim oc = CInt(cls.buscarDato("Select oc_id From Compras Where oc_ped_id=967"))
        Assert.Equal("OrdenDirecta|2|DOLAR", cls.buscarDatostr("Select oc_estado+'|'+cast(oc_prov_id as varchar)+'|'+oc_tipomoneda From Compras Where oc_id=" & oc))
        ElegirFila(f.DgvCompras, 0, oc)
        Disparar(f.DgvCompras, "OnClick", EventArgs.Empty)
        Disparar(f.DgvCompras, "OnDoubleClick", EventArgs.Empty)
        For Each dtp In Columna(f.DgvDetPedTotal, 0)
            ElegirFila(f.DgvDetPedTotal, 0, dtp)
            Disparar(f.DgvDetPedTotal, "OnDoubleClick", EventArgs.Empty)
        Next
        Assert.Equal("COTIZACION", cls.buscarDatostr("Select ped_estado From PedidosTaller Where ped_id=967"))
        ' Taking both lines gives 2 × 45 + 1 × 120 = 210.00.
        Assert.Equal("210.00", f.TxtTotalOC.Text)
        Assert.Empty(ConMensajes(Sub() f.BtnFinCot.PerformClick()))
        ' The three filter buttons each reload the list. Only the active one shows the
        ' ActiveCaption colour.
        f.BtnCotizados.PerformClick()
        Assert.Equal({"967"}, Columna(f.DgvPedidos, 0))
        Assert.Equal(SystemColors.ActiveCaption, f.BtnCotizados.BackColor)
        f.BtnPedidos.PerformClick()
        Assert.DoesNotContain("967", Columna(f.DgvPedidos, 0))
        Assert.Equal(SystemColors.Control, f.BtnCotizados.BackColor)
        f.BtnTodos.PerformClick()
        Assert.Contains("967", Columna(f.DgvPedidos, 0))
        Assert.Contains("1", Columna(f.DgvPedidos, 0))
        f.Close()
    End Sub
End Class

' OC conditions, payment instalments, printing an OC (FrmRegOC, FrmeditarProv, frmRepOC).
Public Class OrdenCompraTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Order 968 is worth 2 × 50 + 1 × 150 = 250. Order 969 has amount 0. Order 970 is
        ' AUTORIZADO on credit with serie 2026-OC- and correlative 5, order 971 is an OC with
        ' serie 2026-PO-, and order 972 is an OrdenDirecta of 90.
        PedidoPrueba(cls, 968, "COTIZACION", "1,2,50,Cotizacion,968", "3,1,150,Cotizacion,968")
        CompraPrueba(cls, 968, 968, "Cotizacion", 250)
        PedidoPrueba(cls, 969, "COTIZACION", "2,1,0,Cotizacion,969")
        CompraPrueba(cls, 969, 969, "Cotizacion", 0)
        PedidoPrueba(cls, 970, "AUTORIZADO", "3,1,180,AUTORIZADO,970")
        CompraPrueba(cls, 970, 970, "AUTORIZADO", 180, 2, 1, "2026-OC-", 5)
        PedidoPrueba(cls, 971, "OC", "2,2,120,OC,971")
        CompraPrueba(cls, 971, 971, "OC", 240, 1, 1, "2026-PO-")
        PedidoPrueba(cls, 972, "COTIZACION", "1,2,45,Cotizacion,972")
        CompraPrueba(cls, 972, 972, "OrdenDirecta", 90)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmRegOC = Nothing
        LimpiarCompras(cls)
    End Sub

    Private Function Abrir() As FrmRegOC
        Formas.MDIPrincipal.RegistrarComprasToolStripMenuItem.PerformClick()
        Return Formas.FrmRegOC
    End Function

    Private Function Dato(sql As String) As String
        Return cls.buscarDatostr(sql)
    End Function

    Private Function Provisiones(oc As Integer) As List(Of String)
        ' Each provision of the order is listed as "amount|payment form|instalment number" in
        ' prov_id order.
        Return cls.LlenarDT("Select cast(prov_monto as varchar)+'|'+prov_formapago+'|'+cast(prov_nrocuota as varchar) From ProvisionPagos Where prov_origen_id='" & oc & "' Order by prov_id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
    End Function

    <Fact>
    Public Sub GuardarLaOcAlContadoDejaUnPagoDelTotal()
        Dim f = Abrir()
        ' Selecting a row loads the order's number, supplier and total.
        ElegirFila(f.DgvRegMov, 0, 968)
        Assert.Equal("968|Repuestos Lima S.A.C.|250.00", f.TxtNroC.Text & "|" & f.CboProveedor.Text & "|" & f.TxtTotalOC.Text)
        f.BtnGenOC.PerformClick()
        ' Choosing Contado sets the instalments to 1.
        f.CboFormaPago.Text = "Contado"
        Assert.Equal("1", f.TxtNroCuotas.Text)
        f.TxtCotizaProv.Text = "COT-77"
        Assert.Empty(ConMensajes(Sub() f.BtnGuardaOC.PerformClick()))
        ' Saving makes the order an OC with serie 2026-PO-, payment form 1 and the supplier's
        ' quote number. It also moves the request and all its lines to OC.
        Assert.Equal("OC|2026-PO-|1|COT-77|OC", Dato("Select oc_estado+'|'+oc_serie+'|'+cast(oc_formapago_id as varchar)+'|'+oc_nrocotprov+'|'+ped_estado From Compras,PedidosTaller Where oc_id=968 And ped_id=968"))
        Assert.Equal("OC", Dato("Select distinct dtp_estado From DTPedidosTaller Where dtp_ped_id=968"))
        ' Paying in cash leaves one provision for the whole 250.00.
        Assert.Equal({"250.00|Contado|1"}, Provisiones(968))
        ' The default list leaves out orders already in OC state. BtnOC lists them.
        Assert.DoesNotContain("968", Columna(f.DgvRegMov, 0))
        f.BtnOC.PerformClick()
        Assert.Contains("968", Columna(f.DgvRegMov, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub UnaOcConMontoCeroSeRechaza()
        Dim f = Abrir()
        ElegirFila(f.DgvRegMov, 0, 969)
        f.BtnGenOC.PerformClick()
        f.CboFormaPago.Text = "Contado"
        ' An amount of 0 stops the save. The order stays a Cotizacion and no provision is written.
        Assert.Equal({"OC Tiene Monto 0 Revise COTIZACION"}, ConMensajes(Sub() f.BtnGuardaOC.PerformClick()))
        Assert.Equal("Cotizacion", Dato("Select oc_estado From Compras Where oc_id=969"))
        Assert.Empty(Provisiones(969))
        f.Close()
    End Sub

    <Fact>
    Public Sub AlCreditoLasCuotasSonPartesIgualesQueSeAjustan()
        Dim f = Abrir()
        ElegirFila(f.DgvRegMov, 0, 968)
        f.BtnGenOC.PerformClick()
        ' Credit with an empty instalment count is saved as one instalment of the full 250.00.
        f.CboFormaPago.Text = "Credito"
        f.TxtNroCuotas.Text = ""
        Assert.Empty(ConMensajes(Sub() f.BtnGuardaOC.PerformClick()))
        Assert.Equal({"250.00|Credito|1"}, Provisiones(968))
        f.BtnOC.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 968)
        f.BtnGenOC.PerformClick()
        ' Three instalments start as 250 / 3 = 83.33 each. Setting the first row's percentage to
        ' 50 makes it 125.00, and the other two keep 83.33.
        f.TxtNroCuotas.Text = "3"
        Dim filas As Integer
        Dim avisos = ConMensajes(Sub() ConDialogo(Of FrmeditarProv)(Sub() f.BtnGuardaOC.PerformClick(),
            Sub(p)
                filas = p.DgvDetProv.RowCount
                p.DgvDetProv.CurrentCell = p.DgvDetProv.Rows(0).Cells("Procentaje")
                p.DgvDetProv.CurrentCell.Value = 50
                ' The due date changed in the editor is stored for instalment 2.
                p.DgvDetProv.CurrentCell = p.DgvDetProv.Rows(1).Cells("FechaPago")
                p.DgvDetProv.CurrentCell.Value = #2/15/2026#
                p.BtnCerrar.PerformClick()
            End Sub), DialogResult.Yes)
        ' Because provisions already exist, saving first asks to reschedule. Yes opens
        ' FrmeditarProv to rewrite them.
        Assert.Equal({"La OC ya cuenta con Provisión de Pagos Desea Reprogramar?"}, avisos)
        Assert.Equal(3, filas)
        Assert.Equal({"125.00|Credito|1", "83.33|Credito|2", "83.33|Credito|3"}, Provisiones(968))
        Assert.Equal("20260215", Dato("Select format(prov_fechavence,'yyyyMMdd') From ProvisionPagos Where prov_origen_id='968' And prov_nrocuota=2"))
        f.BtnOC.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 968)
        f.BtnGenOC.PerformClick()
        ' The view button opens the same editor with the three saved instalments.
        ConDialogo(Of FrmeditarProv)(Sub() f.btnverProvision.PerformClick(), Sub(p)
                                                                             filas = p.DgvDetProv.RowCount
                                                                             p.BtnCerrar.PerformClick()
                                                                         End Sub)
        Assert.Equal(3, filas)
        ' A double-click opens the panel for changing due dates. Editing a date there updates
        ' ProvisionPagos at once, with no save button.
        Disparar(f.DgvRegMov, "OnDoubleClick", EventArgs.Empty)
        Assert.True(f.PnlFechaCambio.Visible)
        Assert.Equal(3, f.DgvProPagos.RowCount)
        f.DgvProPagos.CurrentCell = f.DgvProPagos.Rows(2).Cells("FechaVcto")
        f.DgvProPagos.CurrentCell.Value = #3/20/2026#
        Assert.Equal("20260320", Dato("Select format(prov_fechavence,'yyyyMMdd') From ProvisionPagos Where prov_origen_id='968' And prov_nrocuota=3"))
        f.Close()
    End Sub

    <Fact>
    Public Sub EditarUnaOcAutorizadaLaDevuelveAAutorizacion()
        Dim f = Abrir()
        ' The Autorizados filter lists the order. The grid column is named "Nro Pedido" here, so
        ' rows are matched by name.
        f.BtnAutorizados.PerformClick()
        ElegirFila(f.DgvRegMov, "Nro Pedido", 970)
        ' Answering Yes to the warning unlocks the order group.
        Assert.Equal({"El Pedido esta Autorizado, Desea Realizar cambios?" & vbCrLf & "Advertencia: El Pedido deberá ser AUTORIZADO nuevamente"},
                     ConMensajes(Sub() f.BtnGenOC.PerformClick(), DialogResult.Yes))
        Assert.True(f.grpOC.Enabled)
        ' Saving sends both order and request back to OC, and the serie 2026-OC- is kept.
        Assert.Empty(ConMensajes(Sub() f.BtnGuardaOC.PerformClick()))
        Assert.Equal("OC|OC|2026-OC-", Dato("Select oc_estado+'|'+ped_estado+'|'+oc_serie From Compras,PedidosTaller Where oc_id=970 And ped_id=970"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SoloSeAnulaUnaOc()
        Dim f = Abrir()
        ElegirFila(f.DgvRegMov, 0, 968)
        ' Order 968 is only a quotation, so annulling is refused even with Yes, and its request
        ' stays COTIZACION.
        Assert.Equal({"Solo Puede Anular un OC?"}, ConMensajes(Sub() f.BtnAnulaOC.PerformClick(), DialogResult.Yes))
        Assert.Equal("COTIZACION", Dato("Select ped_estado From PedidosTaller Where ped_id=968"))
        f.BtnOC.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 971)
        ' Annulling OC 971 sets its request to OC ANULADO.
        Assert.Equal({"Desea Anular la OC?"}, ConMensajes(Sub() f.BtnAnulaOC.PerformClick(), DialogResult.Yes))
        Assert.Equal("OC ANULADO", Dato("Select ped_estado From PedidosTaller Where ped_id=971"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElCorrelativoYaRegistradoSeCambiaSoloTrasConfirmar()
        ' Request 969 is moved to 2025, outside the January 2026 search range.
        cls.actualizaDato("Update PedidosTaller Set ped_fechasol='20250105' Where ped_id=969")
        Dim f = Abrir()
        f.DtpDesde.Value = #1/1/2026#
        f.DtpHasta.Value = #1/31/2026#
        f.BtnBuscaPed.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 968)
        ' The correlative box starts disabled. The first click of BtnCorreOC asks, and answering
        ' No leaves it disabled.
        Assert.False(f.TxtCorreOC.Enabled)
        Assert.Equal({"Correlativo ya esta registrado desea modificarlo?"}, ConMensajes(Sub() f.BtnCorreOC.PerformClick(), DialogResult.No))
        Assert.False(f.TxtCorreOC.Enabled)
        ' After Yes unlocks the box, a second click saves the typed correlative. The selection
        ' stays on 968.
        ConMensajes(Sub() f.BtnCorreOC.PerformClick(), DialogResult.Yes)
        f.TxtCorreOC.Text = "77"
        f.BtnCorreOC.PerformClick()
        Assert.Equal("77", Dato("Select oc_correlativo From Compras Where oc_id=968"))
        Assert.Equal("968", f.TxtNroC.Text)
        f.TxtCotizaProv.Text = "COT-8"
        ' BtnNroCotiza saves the supplier's quote number on the selected order.
        f.BtnNroCotiza.PerformClick()
        Assert.Equal("COT-8", Dato("Select oc_nrocotprov From Compras Where oc_id=968"))
        f.BtnAutorizados.PerformClick()
        ElegirFila(f.DgvRegMov, "Nro Pedido", 970)
        ' Selecting authorized order 970 shows its stored correlative 5.
        Assert.Equal("5", f.TxtCorreOC.Text)
        f.TxtCotizaProv.Text = "COT-9"
        f.BtnNroCotiza.PerformClick()
        Assert.Equal("COT-9", Dato("Select oc_nrocotprov From Compras Where oc_id=970"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ConfirmarUnaOrdenDirectaAlContadoLaVuelveOc()
        Dim f = Abrir()
        ' BtnOCD lists direct orders. January 2025 holds none of the seeds, which are dated 2026.
        f.BtnOCD.PerformClick()
        f.DtpDesde.Value = #1/1/2025#
        f.DtpHasta.Value = #1/31/2025#
        f.BtnBuscaPed.PerformClick()
        Assert.Equal(0, f.DgvRegMov.RowCount)
        f.DtpDesde.Value = #1/1/2026#
        f.DtpHasta.Value = #1/31/2026#
        f.BtnBuscaPed.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 972)
        ' Confirming the direct order with Yes makes it an OC with serie 2026-PO-. It also writes
        ' one Contado provision of 90.00 (2 × 45).
        Assert.Equal({"Confirmando Orden Directa" & vbCrLf & "Desea Continuar?"}, ConMensajes(Sub() Disparar(f.DgvRegMov, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes))
        Assert.Equal("OC|OC|2026-PO-", Dato("Select oc_estado+'|'+ped_estado+'|'+oc_serie From Compras,PedidosTaller Where oc_id=972 And ped_id=972"))
        Assert.Equal({"90.00|Contado|1"}, Provisiones(972))
        Assert.DoesNotContain("972", Columna(f.DgvRegMov, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportaElDetalleDeLasOcDeUnaPlaca()
        Dim f = Abrir()
        f.DtpDesde.Value = #1/1/2026#
        f.DtpHasta.Value = #1/31/2026#
        f.TxtPlaca.Text = "C5A-951"
        ' The plate search lists all five seeded orders, newest first. It gives the same list
        ' again after BtnOC.
        f.BtnXPlaca.PerformClick()
        Assert.Equal({"972", "971", "970", "969", "968"}, Columna(f.DgvRegMov, 0))
        f.BtnOC.PerformClick()
        f.BtnXPlaca.PerformClick()
        Assert.Equal({"972", "971", "970", "969", "968"}, Columna(f.DgvRegMov, 0))
        f.TxtPlaca.Text = "D3B-742"
        f.BtnXPlaca.PerformClick()
        Assert.Equal(0, f.DgvRegMov.RowCount)
        f.TxtPlaca.Text = "C5A-951"
        f.BtnXPlaca.PerformClick()
        ' The export writes one row per order line. Order 968 has two lines and the other four
        ' have one each, which gives 6 rows plus the header, so 7 lines.
        f.BtnExporta.PerformClick()
        Dim csv = Exportado()
        Assert.StartsWith("Nro Correlativo,Nro Pedido,Fecha Autorización,Cliente,Unidad,Placa,RucProv,Proveedor,Monto", csv(0))
        Assert.Equal(7, csv.Length)
        Assert.Contains(csv, Function(l) l.Contains(",971,") And l.Contains(",Aceite de motor 15W40,"))
        f.BtnAutorizados.PerformClick()
        ElegirFila(f.DgvRegMov, "Nro Pedido", 970)
        ' BtnExp writes only the selected order 970. Its one data row begins with 970,OS5.
        f.BtnExp.PerformClick()
        csv = Exportado()
        Assert.StartsWith("NroPedido,NroOrden,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NomTaller,CCostos,Unidad,Placa", csv(0))
        Assert.Equal(2, csv.Length)
        Assert.StartsWith("970,OS5,", csv(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ImprimirLaOcLaFinalizaYMuestraSusDatos()
        Dim f = Abrir()
        f.BtnOC.PerformClick()
        ElegirFila(f.DgvRegMov, 0, 971)
        ' The payment text typed here appears in the printed report as parCondi1.
        f.TxtDetFrmPago.Text = "Pago a la entrega"
        Dim informe As String = ""
        ' Answering Yes marks order 971 as FINALIZADO in oc_usuarioautoriza and keeps its amount
        ' of 240.00.
        ConDialogo(Of frmRepOC)(Sub() ConMensajes(Sub() f.BtnImprimir.PerformClick(), DialogResult.Yes),
                                Sub(r)
                                    informe = r.ReportViewer1.Text
                                    r.Close()
                                End Sub)
        Assert.Equal("FINALIZADO|240.00", Dato("Select oc_usuarioautoriza+'|'+cast(oc_monto as varchar) From Compras Where oc_id=971"))
        ' The parameters are checked inside the report text. Here 203.39 is 240 / 1.18 and 36.61
        ' is the remaining 240 − 203.39, and the amount is also written out in words.
        For Each p In {"parOC = 971", "parProv = Repuestos Lima S.A.C.", "parRuc = 20500000001", "parContacto = Carlos Ruiz", "parCondi1 = Pago a la entrega",
                       "parMoneda = SOLES", "parPlaca = C5A-951", "parUnidad = 101", "parPedido = 971", "parTotal = 240.00", "parSubtotal = 203.39",
                       "parIgv = 36.61", "parLetra = DOSCIENTOS CUARENTA CON 00/100", "DataSet1 (1 filas)"}
            Assert.Contains(p, informe)
        Next
        f.BtnAutorizados.PerformClick()
        ElegirFila(f.DgvRegMov, "Nro Pedido", 970)
        ' With No, order 970 is printed with its serie and correlative as 2026-OC-5 and payment
        ' form Credito, and it is not marked as finalized.
        ConDialogo(Of frmRepOC)(Sub() ConMensajes(Sub() f.BtnImprimir.PerformClick(), DialogResult.No),
                                Sub(r)
                                    informe = r.ReportViewer1.Text
                                    r.Close()
                                End Sub)
        Assert.Contains("parOC = 2026-OC-5", informe)
        Assert.Contains("parFPago = Credito", informe)
        Assert.Equal("", Dato("Select isnull(oc_usuarioautoriza,'') From Compras Where oc_id=970"))
        f.Close()
    End Sub
End Class

' Authorizing, verifying, annulling and recovering OCs, with the site check and the fuel panel (FrmConsultaOC).
Public Class AutorizacionTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Order 973 is an OC of 240 with one Contado provision, whose prov_id is 973 and origin
        ' '973'.
        PedidoPrueba(cls, 973, "OC", "2,2,120,OC,973")
        CompraPrueba(cls, 973, 973, "OC", 240, 1, 1, "2026-PO-")
        cls.actualizaDato("Insert ProvisionPagos Values (973,'20260106',6,'973',1,0,'','0','20260106','SOLES',240,'Pendiente',0,'','PENDIENTE',1,'Contado','Compra',0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmConsultaOC = Nothing
        LimpiarCompras(cls)
    End Sub

    ''' <summary>Opens the form from its menu item, runs accion on it and closes it.</summary>
    Private Sub EnConsulta(accion As Action(Of FrmConsultaOC))
        EnDialogo(Of FrmConsultaOC)(Sub() Formas.MDIPrincipal.ConsultasToolStripMenuItem.PerformClick(), accion)
    End Sub

    ''' <summary>
    ''' The action button sets what BtnAceptar does. The notes are typed and Aceptar is clicked,
    ''' with each message box answered with respuesta.
    ''' </summary>
    Private Function Notas(f As FrmConsultaOC, boton As Button, texto As String, respuesta As DialogResult) As List(Of String)
        boton.PerformClick()
        f.TxtNotasAdmin.Text = texto
        Return ConMensajes(Sub() f.BtnAceptar.PerformClick(), respuesta)
    End Function

    Private Function Estados() As String
        ' The result joins the order state, the request state, the highest line state and the
        ' provision state, so one string shows whether all four moved together.
        Return cls.buscarDatostr("Select oc_estado+'|'+ped_estado+'|'+(Select max(dtp_estado) From DTPedidosTaller Where dtp_oc=973)+'|'+(Select prov_estado From ProvisionPagos Where prov_id=973) From Compras,PedidosTaller Where oc_id=973 And ped_id=973")
    End Function

    <Fact>
    Public Sub AutorizarLaOcLaNumeraYAutorizaSuPedido()
        EnConsulta(Sub(f)
                       ' Selecting the request lists its one order and shows the request's amount.
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       Assert.Equal({"973"}, Columna(f.DgvCompras, "oc_id"))
                       Assert.Equal("240.00", f.TxtMontoPedido.Text)
                       ' Answering Yes authorizes every order of the request.
                       Dim m = Notas(f, f.BtnAutorizar, "Visto gerencia", DialogResult.Yes)
                       Assert.StartsWith("Para autorizar todas las ordenes del pedido elija (SI)", Assert.Single(m))
                   End Sub)
        Assert.Equal("AUTORIZADO|AUTORIZADO|AUTORIZADO|AUTORIZADO", Estados())
        ' Authorizing stores the notes in oc_locallog, correlative 1 and authorizer 1, and sets
        ' the request's amount to 240.
        Assert.Equal("Visto gerencia|1|1|240", cls.buscarDatostr("Select oc_locallog+'|'+cast(oc_correlativo as varchar)+'|'+cast(oc_empautoriza_id as varchar)+'|'+cast(cast(ped_monto as int) as varchar) From Compras,PedidosTaller Where oc_id=973 And ped_id=973"))
    End Sub

    <Fact>
    Public Sub VerificarAnularYRecuperarUnaOc()
        EnConsulta(Sub(f)
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       ' Verifying stores the notes with no message box.
                       Assert.Empty(Notas(f, f.BtnVerificarOC, "Revisar precios", DialogResult.Yes))
                       Assert.Equal("Revisar precios", cls.buscarDatostr("Select oc_locallog From Compras Where oc_id=973"))
                       ' A second order of the request keeps the state of its lines and payment.
                       CompraPrueba(cls, 974, 973, "OC", 100, 1, 1, "2026-PO-")
                       ' Order 974 gets its own line and provision, so annulling 973 can be
                       ' checked against them.
                       cls.actualizaDato("Insert Into DTPedidosTaller (dtp_ped_id,dtp_oc,dtp_art_id,dtp_cantsol,dtp_cantcomp,dtp_precio,dtp_estado,dtp_kardex) Values (973,974,2,1,1,100,'OC',0)")
                       cls.actualizaDato("Insert ProvisionPagos Values (974,'20260106',6,'974',1,0,'','0','20260106','SOLES',100,'Pendiente',0,'','PENDIENTE',1,'Contado','Compra',0)")
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       ElegirFila(f.DgvCompras, "oc_id", 973)
                       ' Annulling 973 sets its order, request, line and provision to ANULADO OC.
                       ' The line and provision of 974 keep OC and Pendiente.
                       Assert.Equal({"CONFIRME LA ANULACION  DE LA OC"}, Notas(f, f.BtnAnular, "Proveedor sin stock", DialogResult.Yes))
                       Assert.Equal("ANULADO OC|ANULADO OC|ANULADO OC|ANULADO OC", Estados())
                       Assert.Equal("OC|Pendiente", cls.buscarDatostr("Select (Select dtp_estado From DTPedidosTaller Where dtp_oc=974)+'|'+prov_estado From ProvisionPagos Where prov_id=974"))
                       ' The Anuladas filter turns the annul button into a recover button.
                       ' Recovering puts all four states back to OC.
                       f.BtnAnuladas.PerformClick()
                       Assert.Equal("Recuperar OC:::", f.BtnAnular.Text)
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       Assert.Equal({"CONFIRME LA RECUPERACION  DE LA OC ANULADA"}, Notas(f, f.BtnAnular, "Stock repuesto", DialogResult.Yes))
                   End Sub)
        Assert.Equal("OC|OC|OC|OC", Estados())
    End Sub

    <Fact>
    Public Sub SoloLasSedesAutorizadasPuedenAutorizarOAnular()
        ' A user of Taller-PtePiedra is refused authorization, and an Operaciones user is refused
        ' annulling. Afterwards all four states are still as seeded.
        Entrar("jefetaller", "3333", "Taller-PtePiedra")
        EnConsulta(Sub(f)
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       Assert.Equal({"USUARIO NO PERMITIDO PARA AUTORIZAR OC"}, Notas(f, f.BtnAutorizar, "x", DialogResult.Yes))
                   End Sub)
        Entrar("adicionales", "2222", "Operaciones")
        EnConsulta(Sub(f)
                       ElegirFila(f.DgvPedidos, "ped_id", 973)
                       Assert.Equal({"USUARIO NO PERMITIDO PARA ANULAR OC"}, Notas(f, f.BtnAnular, "x", DialogResult.Yes))
                   End Sub)
        Assert.Equal("OC|OC|OC|Pendiente", Estados())
    End Sub

    <Fact>
    Public Sub ElPanelDeCombustibleAvisaYExportaLasUnidadesAtrasadas()
        ' The fuel load for bus 2 is dated ten days before today, so its days column reads 10
        ' whichever day the test runs.
        cls.actualizaDato("Insert Into Combustible Values (960,'" & Format(Today.AddDays(-10), "yyyyMMdd") & " 07:00',2,'Ticket','T-960',50,15.5,3,'Admin',2,86000)")
        EnConsulta(Sub(f)
                       ' The button's caption shows there are late units, and the list includes
                       ' plate D3B-742 of bus 2.
                       Assert.Equal("Combustible Incompletos", f.BtnCombustible.Text)
                       Assert.Contains("D3B-742", Columna(f.DgvCombustible, 0))
                       f.BtnCombustible.PerformClick()
                       Assert.True(f.GrpCombustible.Visible)
                       f.BtnExport.PerformClick()
                   End Sub)
        Dim csv = Exportado()
        Assert.Equal("Ccostos,Placa,Fecha_Abast,Dias_Transc,KM", csv(0))
        ' The row shows cost centre, plate, the load date as dd/MM/yyyy, the 10 days and the
        ' kilometres.
        Assert.Contains("Operaciones Lima,D3B-742," & Format(Today.AddDays(-10), "dd/MM/yyyy") & ",10,86000.00", csv)
    End Sub
End Class

' Suppliers and their bank accounts (FrmProveedor, frmCuentaproveedor).
Public Class ProveedoresTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        ' No rows are seeded. The suppliers are created through the form or in the test itself.
        LimpiarCompras(cls)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LimpiarCompras(cls)
    End Sub

    Private Sub EnProveedores(accion As Action(Of FrmProveedor))
        EnDialogo(Of FrmProveedor)(Sub() Formas.MDIPrincipal.ProveedoresMenuItem.PerformClick(), accion)
    End Sub

    Private Function Proveedor() As String
        Return cls.buscarDatostr("Select prov_nombre+'|'+prov_doc+'|'+prov_contacto+'|'+prov_direccion+'|'+prov_telefono+'|'+prov_correo+'|'+prov_estado+'|'+cast(prov_ubigeo_id as varchar)+'|'+cast(prov_diapago as varchar) From Proveedores Where prov_nombre Like 'Prueba %'")
    End Function

    <Fact>
    Public Sub UnProveedorNuevoSeGuardaSeBuscaYSeModifica()
        EnProveedores(Sub(f)
                          f.btnmodificar.PerformClick()
                          ' Modifying with no supplier chosen cannot be saved and gives one
                          ' message.
                          Assert.Equal({"Codigo de proveedor no valido."}, ConMensajes(Sub() f.btnguardar.PerformClick()))
                          f.btnnuevo.PerformClick()
                          ' The name holds an apostrophe, and it has to reach the database
                          ' unchanged.
                          f.txtNombre.Text = "Prueba Ferreteria O'Higgins S.A.C."
                          f.txtdoc.Text = "20600000099"
                          f.txtcontacto.Text = "Rosa Paz"
                          f.txtdireccion.Text = "Av. Pachacutec 100"
                          f.txttelefono.Text = "014000099"
                          f.txtcorreo.Text = "rosa@example.com"
                          f.cboestado.Text = "Activo"
                          f.cbodepa.Text = "Lima"
                          f.cboprov.Text = "Lima"
                          f.cbodistrito.Text = "Lurin"
                          f.CboDiaPago.Text = "Viernes"
                          f.btnguardar.PerformClick()
                          ' Department, province and district are stored as ubigeo id 2, and the
                          ' payment day Viernes as 6.
                          Assert.Equal("Prueba Ferreteria O'Higgins S.A.C.|20600000099|Rosa Paz|Av. Pachacutec 100|014000099|rosa@example.com|Activo|2|6", Proveedor())
                          ' Selecting a grid row reloads the supplier into the fields, including
                          ' the payment day.
                          f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(2)
                          Assert.Equal("Viernes", f.CboDiaPago.Text)
                          ' Typing in txtdato filters the grid, so only the one test supplier
                          ' remains.
                          f.txtdato.Text = "Prueba"
                          Assert.Equal(1, f.DataGridView1.RowCount)
                          f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(2)
                          Assert.Equal("Av. Pachacutec 100|014000099|Activo|Lurin|Viernes", f.txtdireccion.Text & "|" & f.txttelefono.Text & "|" & f.cboestado.Text & "|" & f.cbodistrito.Text & "|" & f.CboDiaPago.Text)
                          ' Modify then save writes the new phone number and keeps the other
                          ' fields.
                          f.btnmodificar.PerformClick()
                          f.txttelefono.Text = "014000100"
                          f.btnguardar.PerformClick()
                      End Sub)
        Assert.Equal("Prueba Ferreteria O'Higgins S.A.C.|20600000099|Rosa Paz|Av. Pachacutec 100|014000100|rosa@example.com|Activo|2|6", Proveedor())
    End Sub

    <Fact>
    Public Sub SeExportaLaListaYSeRegistranLasCuentasDelProveedor()
        ' Supplier 990 is inserted positionally with ubigeo 2. The export shows that as Lima,
        ' Lima, Lima with payment day Lunes.
        cls.actualizaDato("Insert Into Proveedores Values (990,'Prueba Llantas','20600000990','Luis Rey',1,'Jr. Callao 5','015550990','luis@example.com','Activo',2)")
        EnProveedores(Sub(f)
                          f.BtnVerTodos.PerformClick()
                          ElegirFila(f.DataGridView1, 0, 990)
                          f.BtnExportar.PerformClick()
                          Dim csv = Exportado()
                          Assert.Equal("Cliid,prov_doc,cli_nombre,cli_contacto,cli_direccion,cli_Telefono,cli_correo,cli_estado,Departamento,Provincia,Distrito,DiaPago,Direccion", csv(0))
                          Assert.Contains("990,20600000990,Prueba Llantas,Luis Rey,Jr. Callao 5,015550990,luis@example.com,Activo,Lima,Lima,Lima,Lunes,Jr. Callao 5", csv)
                          ' The accounts window is opened with the form in modify mode, after the
                          ' supplier has been selected.
                          f.btnmodificar.PerformClick()
                          ConDialogo(Of frmCuentaproveedor)(Sub() f.btncuentas.PerformClick(),
                              Sub(c)
                                  Assert.Equal("Prueba Llantas", c.LblNombre.Text)
                                  ' Saving an account needs bank, currency and account number, and
                                  ' with none of them it gives one message.
                                  Assert.Equal({"Faltan Datos"}, ConMensajes(Sub() c.BtnGuardar.PerformClick()))
                                  c.CboBanco.Text = "BCP"
                                  c.CboMoneda.Text = "SOLES"
                                  c.TxtCuenta.Text = "191-0000001"
                                  c.BtnGuardar.PerformClick()
                                  Assert.Equal(1, c.DgvCuentas.RowCount)
                                  c.BtnCerrar.PerformClick()
                              End Sub)
                      End Sub)
        ' The bank BCP is stored as id 1 for supplier 990.
        Assert.Equal("1|SOLES|191-0000001", cls.buscarDatostr("Select cast(ctaprov_ban_id as varchar)+'|'+ctaprov_moneda+'|'+ctaprov_nrocuenta From CuentasProveedor Where ctaprov_prov_id=990"))
    End Sub
End Class

' Purchases by date and warehouse (frmConsultaCompras, FrmCompras, FrmNuevoCompra), correcting purchase documents (frmCCompras).
Public Class ConsultaComprasTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Order 975 is REGISTRADO for 300 with invoice F001-55 and an Inventario row in warehouse
        ' 8. Order 976 is FACTURADO for 80, from supplier 2, dated 2026-01-08, and has no
        ' Inventario row.
        PedidoPrueba(cls, 975, "AUTORIZADO", "3,2,150,REGISTRADO,975")
        CompraPrueba(cls, 975, 975, "REGISTRADO", 300)
        CompraPrueba(cls, 976, 975, "FACTURADO", 80)
        cls.actualizaDato("Update Compras Set oc_fechacompra='20260108', oc_prov_id=2, oc_factura='F002-9' Where oc_id=976")
        cls.actualizaDato("Update Compras Set oc_factura='F001-55' Where oc_id=975")
        cls.actualizaDato("Insert Into Inventario (inv_id,inv_alm_id,inv_doc_id,inv_fecha,inv_tipoinv_id,inv_art_id,inv_cantidad,inv_precio,inv_tpmoneda) Values (975,8,975,'20260106 09:00',1,3,2,150,0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.frmConsultaCompras = Nothing
        Formas.FrmCompras = Nothing
        Formas.FrmNuevoCompra = Nothing
        Formas.frmCCompras = Nothing
        LimpiarCompras(cls)
    End Sub

    <Fact>
    Public Sub ConsultaComprasFiltraPorFechaYAlmacenYExporta()
        Formas.MDIPrincipal.ConsultaComprasToolStripMenuItem.PerformClick()
        Dim f = Formas.frmConsultaCompras
        ' The warehouse list is loaded when the form opens.
        Assert.Contains("Almacen Central", f.cboAlmacen.Items.Cast(Of Object).Select(Function(x) x.ToString))
        f.DtFechaInicio.Value = #1/1/2026#
        f.DtFechaFinal.Value = #1/31/2026#
        f.btnConsultar.PerformClick()
        ' Both orders fall in January. The grid order is not fixed, so the ids are sorted before
        ' comparing.
        Assert.Equal({"975", "976"}, Columna(f.DataGridView1, 0).OrderBy(Function(x) x))
        ' The warehouse filter keeps only 975, the one with an Inventario row there. Its net shows
        ' 300.00.
        f.cboAlmacen.Text = "Almacen Central"
        f.btnConsultar.PerformClick()
        Assert.Equal({"975"}, Columna(f.DataGridView1, 0))
        Assert.Equal("300.00", Columna(f.DataGridView1, "Neto")(0))
        f.btnExportar.PerformClick()
        Dim csv = Exportado()
        Assert.Equal("OcId,NroPedido,FechaCompra,RucProv,Proveedor,Monto,MontoDolares,Detraccion,Retencion,Neto,TC,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen,Tipomoneda", csv(0))
        ' The export's first data row is 975 with purchase date 06/01/2026. It ends with unit,
        ' plate, state, warehouse and currency.
        Assert.StartsWith("975,975,06/01/2026", csv(1))
        Assert.EndsWith(",101,C5A-951,REGISTRADO,Almacen Central,SOLES", csv(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ComprasRegistraUnaNuevaYCorrigeOtra()
        Formas.MDIPrincipal.ComprasToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmCompras
        f.DtFechaInicio.Value = #1/1/2026#
        f.DtFechaFinal.Value = #1/31/2026#
        f.btnConsultar.PerformClick()
        Assert.Equal({"975", "976"}, Columna(f.DataGridView1, 0).OrderBy(Function(x) x))
        ConDialogo(Of FrmNuevoCompra)(Sub() f.btnNuevo.PerformClick(),
            Sub(n)
                ' A new purchase starts with no number, and saving it empty gives one message.
                Assert.Equal("", n.txtIdNroCompra.Text)
                Assert.Equal({"Faltan Datos"}, ConMensajes(Sub() n.BtnGuardar.PerformClick()))
                n.txtIdNroPedido.Text = "975"
                n.DtFechaCompra.Value = #1/9/2026#
                n.cboTipoPedido.Text = "Servicio"
                n.cboProveedor.Text = "Grifo Central E.I.R.L."
                n.cboTipomoneda.Text = "SOLES"
                n.cboFormaPago.Text = "Contado"
                n.cboTipoDoc.Text = "Factura"
                n.txtSerieFactura.Text = "F003"
                n.txtNroFactura.Text = "77"
                n.txtMonto.Text = "55.5"
                n.cboEstado.Text = "REGISTRADO"
                ' The new purchase is saved as 977 and the message names that id.
                Assert.Equal({"Compra 977 guardada"}, ConMensajes(Sub() n.BtnGuardar.PerformClick()))
            End Sub)
        ' Supplier Grifo Central is stored as 3 and Factura as document type 1. Serie and number
        ' are joined as F003-77, and the payment state starts Pendiente.
        Assert.Equal("975|3|Servicio|F003-77|55.50|REGISTRADO|1|Pendiente", cls.buscarDatostr("Select cast(oc_ped_id as varchar)+'|'+cast(oc_prov_id as varchar)+'|'+oc_tipopedido+'|'+oc_factura+'|'+cast(oc_monto as varchar)+'|'+oc_estado+'|'+cast(oc_tipodocumento as varchar)+'|'+oc_estadopago From Compras Where oc_id=977"))
        ' Editing 975 loads its data with warehouse Almacen Central. Saving a new amount and guide
        ' keeps supplier 1.
        ElegirFila(f.DataGridView1, 0, 975)
        f.btnEditar.PerformClick()
        Dim e = Formas.FrmNuevoCompra
        Assert.True(e.Visible)
        Assert.Equal("975|Repuestos Lima S.A.C.|300.00|REGISTRADO|Almacen Central", e.txtIdNroCompra.Text & "|" & e.cboProveedor.Text & "|" & e.txtMonto.Text & "|" & e.cboEstado.Text & "|" & e.cboAlmacen.Text)
        e.txtMonto.Text = "310"
        e.txtNroGuia.Text = "G-12"
        Assert.Equal({"Compra 975 guardada"}, ConMensajes(Sub() e.BtnGuardar.PerformClick()))
        Assert.Equal("310.00|G-12|1", cls.buscarDatostr("Select cast(oc_monto as varchar)+'|'+oc_guia+'|'+cast(oc_prov_id as varchar) From Compras Where oc_id=975"))
        e.Close()
        ' A purchase not received into a warehouse yet opens too, with no warehouse.
        ElegirFila(f.DataGridView1, 0, 976)
        ' The form shows 976 with its 80.00 and an empty warehouse.
        f.btnEditar.PerformClick()
        e = Formas.FrmNuevoCompra
        Assert.Equal("976|80.00|", e.txtIdNroCompra.Text & "|" & e.txtMonto.Text & "|" & e.cboAlmacen.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReporteDeComprasCorrigeCabeceraYLineas()
        Formas.MDIPrincipal.ReporteDeComprasTallerToolStripMenuItem.PerformClick()
        Dim f = Formas.frmCCompras
        ' With chktodos checked, every supplier is listed, newest purchase first.
        f.dtfecha1.Value = #1/6/2026#
        f.dtfecha2.Value = #1/8/2026#
        f.chktodos.Checked = True
        f.btnconsultar.PerformClick()
        Assert.Equal({"976", "975"}, Columna(f.dgvDatos, 0))
        ' Unchecking chktodos limits the list to the chosen supplier, so only 976 remains.
        f.chktodos.Checked = False
        f.cboproveedor.Text = "Lubricantes del Sur S.A."
        f.btnconsultar.PerformClick()
        Assert.Equal({"976"}, Columna(f.dgvDatos, 0))
        f.chktodos.Checked = True
        f.btnconsultar.PerformClick()
        ElegirFila(f.dgvDatos, 0, 975)
        ' OnCellDoubleClick needs the cell's row, so the current row index is passed in the event
        ' args.
        Disparar(f.dgvDatos, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, f.dgvDatos.CurrentRow.Index))
        Assert.True(f.grupodetalle.Visible)
        Assert.Equal("Repuestos Lima S.A.C.|F001-55|300.00", f.TxtProveedor.Text & "|" & f.TxtNroDoc.Text & "|" & f.TxtTotal.Text)
        Assert.Equal({"Pastillas de freno"}, Columna(f.dgvdetalle, "insumo"))
        ' Editing the header changes the order's supplier to 2.
        f.BtnEditar1.PerformClick()
        f.CboProveedor1.Text = "Lubricantes del Sur S.A."
        f.BtnActualiza.PerformClick()
        Assert.Equal("2", cls.buscarDatostr("Select oc_prov_id From Compras Where oc_id=975"))
        ' Changing the line's quantity from 2 to 3 at 150 gives 450. That value is written to the
        ' inventory quantity, the line's bought quantity and the order's amount.
        f.CmdEditar2.PerformClick()
        Assert.Equal("2.00|150.00", f.TxtCant.Text & "|" & f.TxtPrecio.Text)
        f.TxtCant.Text = "3"
        f.BtnActualiza2.PerformClick()
        Assert.Equal("450", f.TxtTotal.Text)
        Assert.Equal("3.00|3.00|450.00", cls.buscarDatostr("Select cast(inv_cantidad as varchar)+'|'+cast(dtp_cantcomp as varchar)+'|'+cast(oc_monto as varchar) From Inventario,DTPedidosTaller,Compras Where inv_id=975 And dtp_oc=975 And oc_id=975"))
        f.btnexportar.PerformClick()
        Dim csv = Exportado()
        Assert.Equal("comi_id,Fecha,Ruc,Proveedor,Numdoc,Moneda,Monto,Tc,NroPedido,NLocal", csv(0))
        ' The export has a header and the two purchases of the range, which makes three lines.
        Assert.Equal(3, csv.Length)
        f.Close()
    End Sub
End Class

' The state of a requisition from its raising to its authorization: PREPEDIDO, PEDIDO, COTIZACION, OC, AUTORIZADO.
Public Class FlujoCompraTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        LimpiarCompras(cls)
        ' Request 980 is seeded as ANULADO so the request this test creates gets id 981.
        PedidoPrueba(cls, 980, "ANULADO")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmRegPedidos = Nothing
        Formas.FrmRegOC2 = Nothing
        Formas.FrmRegOC = Nothing
        Formas.FrmConsultaOC = Nothing
        LimpiarCompras(cls)
    End Sub

    Private Function Estado() As String
        Return cls.buscarDatostr("Select ped_estado From PedidosTaller Where ped_id=981")
    End Function

    <Fact>
    Public Sub UnPedidoPasaPorCotizacionYOcHastaSerAutorizado()
        Formas.MDIPrincipal.RegistroPedidosToolStripMenuItem.PerformClick()
        Dim p = Formas.FrmRegPedidos
        p.BtnNuevo.PerformClick()
        p.CboUnidad.Text = "101"
        p.CboSolicita.Text = "Rojas Campos Pedro"
        p.TxtObservacion.Text = "Frenos"
        ' For Admin, a new request with one line of 2 × 180 is saved as PREPEDIDO, and sending it
        ' makes it PEDIDO.
        p.BtnGuarda.PerformClick()
        p.TxtCodigo.Text = "3" : p.TxtPrecio.Text = "180" : p.TxtCantidad.Text = "2"
        p.BtnAdd.PerformClick()
        Assert.Equal("PREPEDIDO", Estado())
        p.BtnEnvPedido.PerformClick()
        Assert.Equal("PEDIDO", Estado())
        p.Close()

        Formas.MDIPrincipal.GenerarOCToolStripMenuItem1.PerformClick()
        Dim q = Formas.FrmRegOC2
        ' Creating a quotation and double-clicking its only line moves the request to COTIZACION.
        ElegirFila(q.DgvPedidos, 0, 981)
        q.BtnAddCotiza.PerformClick()
        q.CboProveedor.Text = "Repuestos Lima S.A.C."
        q.BtnCreaCotiza.PerformClick()
        Disparar(q.DgvCompras, "OnClick", EventArgs.Empty)
        Disparar(q.DgvCompras, "OnDoubleClick", EventArgs.Empty)
        Disparar(q.DgvDetPedTotal, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("COTIZACION", Estado())
        q.Close()

        Formas.MDIPrincipal.RegistrarComprasToolStripMenuItem.PerformClick()
        Dim o = Formas.FrmRegOC
        ElegirFila(o.DgvRegMov, 0, 981)
        o.BtnGenOC.PerformClick()
        ' Saving the order as Contado moves the request to OC.
        o.CboFormaPago.Text = "Contado"
        Assert.Empty(ConMensajes(Sub() o.BtnGuardaOC.PerformClick()))
        Assert.Equal("OC", Estado())
        o.Close()

        ' Authorizing with Yes closes the loop and sets the request to AUTORIZADO.
        ConDialogo(Of FrmConsultaOC)(Sub() Formas.MDIPrincipal.ConsultasToolStripMenuItem.PerformClick(),
                                     Sub(f)
                                         ElegirFila(f.DgvPedidos, "ped_id", 981)
                                         f.BtnAutorizar.PerformClick()
                                         f.TxtNotasAdmin.Text = "Conforme"
                                         ConMensajes(Sub() f.BtnAceptar.PerformClick(), DialogResult.Yes)
                                         f.Close()
                                     End Sub)
        Assert.Equal("AUTORIZADO", Estado())
        ' The order amount is 2 × 180 = 360.00. Its single provision is authorized along with the
        ' order.
        Assert.Equal("AUTORIZADO|360.00|AUTORIZADO", cls.buscarDatostr("Select oc_estado+'|'+cast(oc_monto as varchar)+'|'+(Select prov_estado From ProvisionPagos Where prov_origen_id=cast(oc_id as varchar)) From Compras Where oc_ped_id=981"))
    End Sub
End Class
