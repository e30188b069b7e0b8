' Expenses (FrmEgresos, FrmNuevoEgreso, Frmcompraxpagar) and their report.
Public Class EgresosTests
    Implements IDisposable

    ''' <summary>
    ''' Database helper used to seed and clean rows and to read back single values for the
    ''' assertions.
    ''' </summary>
    Private ReadOnly cls As clsBd

    ''' <summary>
    ''' xUnit creates a new instance for each Fact, so this setup runs before every test. It logs
    ''' in, clears leftovers, then seeds a workshop local (id 900) and one pending invoiced purchase
    ''' (id 904, 250 soles, invoice F002-77), which PagarUnaCompraPendienteYAnularElPago pays.
    ''' </summary>
    Public Sub New()
        Entrar()
        cls = New clsBd
        ' Calling Dispose first removes rows left by an earlier run that stopped before its own
        ' cleanup, so the fixed ids 900 and 904 inserted next do not repeat.
        Dispose()
        cls.actualizaDato("Insert Into Locales (loc_id,loc_nombre,loc_tipoArea,loc_estado) Values (900,'Taller Prueba','Taller','Activo')")
        cls.actualizaDato("Insert Into Compras (oc_id,oc_prov_id,oc_cc_id,oc_monto,oc_tipomoneda,oc_tc,oc_fechacompra,oc_estado,oc_estadopago,oc_factura) Values " &
                          "(904,1,3,250,'SOLES',1,'20250305','FACTURADO','Pendiente','F002-77')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Expense rows are matched by local name rather than by id, because rows saved through the
        ' form get ids the test does not choose.
        cls.actualizaDato("Delete Egresos Where egr_local='Taller Prueba'")
        cls.actualizaDato("Delete Compras Where oc_id>=900")
        cls.actualizaDato("Delete Locales Where loc_id>=900")
        ' Clears the shared form reference that AbrirEgresos reads back after clicking the menu
        ' item.
        Formas.FrmEgresos = Nothing
    End Sub

    ''' <summary>Opens Registros de Gastos on the test workshop, user administrador, March 2025.</summary>
    Private Function AbrirEgresos() As FrmEgresos
        Formas.MDIPrincipal.RegistrosDeGastosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmEgresos
        f.cboLocal.Text = "Taller Prueba"
        f.cbousuario.Text = "administrador"
        f.dtFecha.Value = #3/1/2025#
        f.dtfecha2.Value = #3/31/2025#
        ' btnver loads the list with the local, user and date filters set above; Filas reads the
        ' rows it produces.
        f.btnver.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Fills every field of the new-expense dialog with a fixed 10 March invoice, F001-123. Only
    ''' the amount and the deduction vary. The deduction acts as a percentage of the amount, so 100
    ''' with 10 gives a net of 90.
    ''' </summary>
    Private Sub Llenar(n As FrmNuevoEgreso, monto As String, detraccion As String)
        n.dtFecha.Value = #3/10/2025 10:00:00 AM#
        n.cbotpegreso.Text = "Caja Chica"
        n.cboccostos.Text = "GENERAL"
        n.cbotpdoc.Text = "Factura"
        n.txtSerie.Text = "F001"
        n.txtnrodoc.Text = "123"
        n.txtdescrip.Text = "Utiles de oficina"
        n.txtmonto.Text = monto
        n.txtdetraccion.Text = detraccion
        n.cboLocal.Text = "Taller Prueba"
        n.cboUsuario.Text = "administrador"
    End Sub

    Private Function Filas(f As FrmEgresos) As List(Of String)
        ' Joins four list columns into one string per row, so whole rows can be compared: expense
        ' type (3), document number (7), amount (8) and net (13), e.g. "Caja Chica 123 100.00
        ' 90.00".
        Return f.ListDatos.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text & " " & i.SubItems(7).Text & " " & i.SubItems(8).Text & " " & i.SubItems(13).Text).ToList()
    End Function

    <Fact>
    Public Sub RegistrarEditarYAnularUnGasto()
        Dim f = AbrirEgresos()
        ' ConDialogo takes the click that opens the dialog and a handler that works on the opened
        ' FrmNuevoEgreso. The net label is checked before saving: 100 less 10% is 90.
        ConDialogo(Of FrmNuevoEgreso)(Sub() f.btnNuevo.PerformClick(), Sub(n)
                                                                          Llenar(n, "100", "10")
                                                                          Assert.Equal("90", n.lblNeto.Text)
                                                                          n.btnguardar.PerformClick()
                                                                      End Sub)
        ' After saving, the list holds exactly one row for the test workshop, with amount and net
        ' formatted to two decimals.
        Assert.Equal({"Caja Chica 123 100.00 90.00"}, Filas(f))
        ' Both the edit button and the double-click act on the selected row, so the only row is
        ' selected first.
        f.ListDatos.Items(0).Selected = True
        ConDialogo(Of FrmNuevoEgreso)(Sub() f.btnEditar.PerformClick(), Sub(n)
                                                                           Assert.Equal("Utiles de oficina", n.txtdescrip.Text)
                                                                           Assert.Equal("Caja Chica", n.cbotpegreso.Text)
                                                                           ' Only the amount changes and the 10% deduction is
                                                                           ' kept, so the net becomes 200 - 20 = 180 and the
                                                                           ' stored state turns to Modificado.
                                                                           n.txtmonto.Text = "200"
                                                                           n.btnguardar.PerformClick()
                                                                       End Sub)
        Assert.Equal({"Caja Chica 123 200.00 180.00"}, Filas(f))
        Assert.Equal("Modificado", cls.buscarDatostr("Select Estado From V_Egresos Where Nlocal='Taller Prueba'"))
        f.ListDatos.Items(0).Selected = True
        ' Double-clicking a row asks to delete the payment record. Answering Yes keeps the row in
        ' the list but marks it Anulado, both in V_Egresos and in list column 14.
        Dim m = ConMensajes(Sub() Disparar(f.ListDatos, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes)
        Assert.StartsWith("Se eliminara el Registro de Pago", Assert.Single(m))
        Assert.Equal("Anulado", cls.buscarDatostr("Select Estado From V_Egresos Where Nlocal='Taller Prueba'"))
        Assert.Equal("Anulado", f.ListDatos.Items(0).SubItems(14).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DebajoDelNivel3ElGastoEsDelPropioUsuario()
        ' Logs in for this test as a different user in area Operaciones; the constructor's Entrar
        ' call used its defaults.
        Entrar("adicionales", "2222", "Operaciones")
        Formas.MDIPrincipal.RegistrosDeGastosToolStripMenuItem.PerformClick()
        ConDialogo(Of FrmNuevoEgreso)(Sub() Formas.FrmEgresos.btnNuevo.PerformClick(), Sub(n)
                                                                                         ' The new-expense dialog fixes the user combo to the
                                                                                         ' logged-in user and disables it, so this user
                                                                                         ' cannot assign the expense to anyone else.
                                                                                         Assert.Equal({"adicionales", "False"}, {n.cboUsuario.Text, CStr(n.cboUsuario.Enabled)})
                                                                                         ' Closed without saving, so nothing is written for
                                                                                         ' this user.
                                                                                         n.Close()
                                                                                     End Sub)
        Formas.FrmEgresos.Close()
    End Sub

    <Fact>
    Public Sub UnPorcentajeMayorA20NoSeGuarda()
        Dim f = AbrirEgresos()
        Dim m As New List(Of String)
        ConDialogo(Of FrmNuevoEgreso)(Sub() f.btnNuevo.PerformClick(), Sub(n)
                                                                          ' A deduction of 25 is above the 20 limit named in
                                                                          ' the message; the 10 used in the other tests is
                                                                          ' accepted.
                                                                          Llenar(n, "100", "25")
                                                                          ' m is declared outside the handler so the messages
                                                                          ' captured inside the dialog can be asserted after
                                                                          ' it closes.
                                                                          m = ConMensajes(Sub() n.btnguardar.PerformClick())
                                                                          n.Close()
                                                                      End Sub)
        Assert.Equal({"El monto de porcentaje es demasiado alto, consulte con Sistemas"}, m)
        ' A count of zero confirms the refused expense never reached the table.
        Assert.Equal(0, cls.buscarDato("Select count(*) From Egresos Where egr_local='Taller Prueba'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PagarUnaCompraPendienteYAnularElPago()
        Dim f = AbrirEgresos()
        ConDialogo(Of FrmNuevoEgreso)(Sub() f.btnNuevo.PerformClick(),
            Sub(n)
                ' The amount is left empty and the deduction is 0, because the amount and the
                ' document data come from the chosen purchase.
                Llenar(n, "", "0")
                ' A second dialog, listing purchases pending payment, opens from inside the first;
                ' its handler picks purchase 904 seeded by the constructor.
                ConDialogo(Of Frmcompraxpagar)(Sub() n.btncompras.PerformClick(), Sub(c)
                                                                                      c.TxtBuscar.Text = "Repuestos Lima"
                                                                                      ' The comparison with 904 is made on the cell's
                                                                                      ' Object value. The row is made current so that
                                                                                      ' BtnAceptar takes it.
                                                                                      c.DgvCompras.CurrentCell = c.DgvCompras.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Oc_id").Value = 904).Cells(0)
                                                                                      c.BtnAceptar.PerformClick()
                                                                                  End Sub)
                ' Accepting copies the purchase into the expense: its id as reference, its 250
                ' amount, and invoice F002-77 split at the hyphen into series F002 and number 77.
                Assert.Equal("904", n.txtRefdoc.Text)
                Assert.Equal("250.00", n.txtmonto.Text)
                Assert.Equal("F002", n.txtSerie.Text)
                Assert.Equal("77", n.txtnrodoc.Text)
                n.btnguardar.PerformClick()
            End Sub)
        ' Saving an expense that references a purchase marks that purchase's payment state
        ' CANCELADO.
        Assert.Equal("CANCELADO", cls.buscarDatostr("Select oc_estadopago From Compras Where oc_id=904"))
        f.ListDatos.Items(0).Selected = True
        ' Annulling from the edit dialog and answering Yes sets the purchase back to Pendiente.
        ' The expense row stays, with net equal to amount because the deduction was 0.
        ConDialogo(Of FrmNuevoEgreso)(Sub() f.btnEditar.PerformClick(), Sub(n) ConMensajes(Sub() n.btAnular.PerformClick(), DialogResult.Yes))
        Assert.Equal("Pendiente", cls.buscarDatostr("Select oc_estadopago From Compras Where oc_id=904"))
        Assert.Equal({"Caja Chica 77 250.00 250.00"}, Filas(f))
        Assert.Equal("Anulado", cls.buscarDatostr("Select Estado From V_Egresos Where Nlocal='Taller Prueba'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElReporteDeGastosSumaLosVigentesYSeExporta()
        ' Four rows are seeded directly, all with expense type 2 and the test workshop. Rows 901
        ' and 902 fall inside 1–20 March, 903 is inside but annulled, and 904 is in April.
        For Each v In {"901,'20250310 09:00',100,10,0,'Registrado'", "902,'20250320 18:30',200,0,5,'Modificado'", "903,'20250321',50,0,0,'Anulado'", "904,'20250401',70,0,0,'Registrado'"}
            cls.actualizaDato("Insert Into Egresos (egr_id,egr_fecha,egr_monto,egr_detraccion,egr_retencion,egr_estado,egr_local,egr_usuario,egr_tpegr_id) Values (" & v & ",'Taller Prueba','administrador',2)")
        Next
        Formas.MDIPrincipal.ReporteDeGatosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmConsultaGastos
        f.cbolocal.Text = "Taller Prueba"
        f.dtfecha1.Value = #3/1/2025#
        ' The end date is 20 March with no time, yet row 902 at 18:30 that day is listed, so the
        ' upper bound covers the whole day.
        f.dtfecha2.Value = #3/20/2025#
        f.btnConsultar.PerformClick()
        ' Only 901 and 902 appear: 903 drops out for its Anulado state and 904 for its date.
        Assert.Equal({901, 902}, f.dgvdatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Id").Value)))
        ' Totals over the two rows: amount 100 + 200 = 300; detraccion 10% of 100 = 10; retencion
        ' 5% of 200 = 10; net 300 - 10 - 10 = 280.
        Assert.Equal({"300.00", "10.00", "10.00", "280.00"}, {f.lblTotal.Text, f.txtTOTDetraccion.Text, f.txtTotRetencion.Text, f.txtEgresoNeto.Text})
        ' Exportado is the export helper from ReportesTests. It returns the exported lines: a
        ' header plus one line per row, hence three.
        Dim csv = ReportesTests.Exportado(f.btnexportar)
        Assert.StartsWith("Id,Fecha,Ccostos,TipoEgreso", csv(0))
        Assert.Equal(3, csv.Length)
        f.Close()
    End Sub
End Class

' Agency cash settlements (FrmLiquidaciones, FrmRegLiquidacion, FrmLocales).
Public Class LiquidacionesTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    ''' <summary>
    ''' Seeds a single Terminal-type local, id 900, which the settlement agency combo must list.
    ''' Dispose runs first to clear rows left by an earlier run.
    ''' </summary>
    Public Sub New()
        Entrar()
        cls = New clsBd
        Dispose()
        cls.actualizaDato("Insert Into Locales (loc_id,loc_nombre,loc_tipoArea,loc_estado) Values (900,'Terminal Prueba','Terminal','Activo')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        cls.actualizaDato("Delete Liquidacion Where liq_loc_id>=900")
        ' Also removes the local created by name in UnaAgenciaNuevaSeAgregaDesdeLiquidaciones,
        ' whose id the test does not fix.
        cls.actualizaDato("Delete Locales Where loc_id>=900 Or loc_nombre='Terminal Nueva'")
        Formas.FrmLiquidaciones = Nothing
    End Sub

    ''' <summary>Fills the settlement dialog that accion opens and saves it; returns the messages.</summary>
    Private Function Registrar(accion As Action, agencia As String, venta As String, Optional gastos As String = "80") As List(Of String)
        ' The fixed amounts add up to 1000 (400 deposits + 350 cards + 250 cash), so a gross sale
        ' of "1000" passes the sales check and any other value fails it.
        Dim m As New List(Of String)
        ConDialogo(Of FrmRegLiquidacion)(accion, Sub(r)
                                                     r.cboAgencia.Text = agencia
                                                     r.Dtfecha.Value = #3/10/2025#
                                                     r.txtventabruta.Text = venta
                                                     r.txtdepositos.Text = "400"
                                                     r.txtTarjetas.Text = "350"
                                                     r.txtefectivo.Text = "250"
                                                     r.txtgastos.Text = gastos
                                                     ' The messages raised by saving are returned; an
                                                     ' empty list means the save went through.
                                                     m = ConMensajes(Sub() r.btnGuardar.PerformClick())
                                                     ' The dialog is closed only when it is still
                                                     ' visible, so neither a successful nor a refused
                                                     ' save leaves a dialog behind for the next call.
                                                     If r.Visible Then r.Close()
                                                 End Sub)
        Return m
    End Function

    <Fact>
    Public Sub RegistrarYEditarUnaLiquidacion()
        Formas.MDIPrincipal.RegLiquidacionesAgenciaToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmLiquidaciones
        Assert.Contains("Terminal Prueba", f.cboagencia.Items.Cast(Of String))
        Assert.Empty(Registrar(Sub() f.btnagregar.PerformClick(), "Terminal Prueba", "1000"))
        Dim fila = f.gridLiquidacion.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("Agencia").Value = "Terminal Prueba")
        ' Net is gross sales less expenses: 1000 - 80 = 920.
        Assert.Equal(920D, CDec(fila.Cells("Neto").Value))
        ' Making a cell of the row current selects it for btnEditar.
        f.gridLiquidacion.CurrentCell = fila.Cells(1)
        ' Editing with expenses of 100 gives 1000 - 100 = 900 and updates the same record, so
        ' local 900 still has one row.
        Assert.Empty(Registrar(Sub() f.btnEditar.PerformClick(), "Terminal Prueba", "1000", "100"))
        Assert.Equal(900, cls.buscarDato("Select Neto From V_Liquidaciones Where Agencia='Terminal Prueba'"))
        Assert.Equal(1, cls.buscarDato("Select count(*) From Liquidacion Where liq_loc_id=900"))
        f.Close()
    End Sub

    <Fact>
    Public Sub LasLiquidacionesErradasNoSeGuardan()
        Formas.MDIPrincipal.RegLiquidacionesAgenciaToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmLiquidaciones
        ' The cases run in order: 990 differs from the 1000 summed; "Terminal X" is not a known
        ' local; a valid save; then a repeat for the same terminal and date, refused as a
        ' duplicate.
        Assert.Equal({"El Total de las Ventas no Coinciden con la Suma del Efectivo,Deposito y Voucher"}, Registrar(Sub() f.btnagregar.PerformClick(), "Terminal Prueba", "990"))
        Assert.Equal({"El nombre de Terminal o Agencia no Existe... consulte con el area de sistemas"}, Registrar(Sub() f.btnagregar.PerformClick(), "Terminal X", "1000"))
        Assert.Empty(Registrar(Sub() f.btnagregar.PerformClick(), "Terminal Prueba", "1000"))
        Assert.Equal({"El registro para la Terminal con esta fecha ya existe busquelo y haga clic en Edita para modificarlo"}, Registrar(Sub() f.btnagregar.PerformClick(), "Terminal Prueba", "1000"))
        Assert.Equal(1, cls.buscarDato("Select count(*) From Liquidacion Where liq_loc_id=900"))
        f.Close()
    End Sub

    <Fact>
    Public Sub UnaAgenciaNuevaSeAgregaDesdeLiquidaciones()
        Formas.MDIPrincipal.RegLiquidacionesAgenciaToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmLiquidaciones
        ConDialogo(Of FrmLocales)(Sub() f.btnNuevaAgencia.PerformClick(), Sub(l)
                                                                              ' Saving the empty form first shows the missing-data
                                                                              ' message and saves nothing.
                                                                              Assert.Equal({"Faltan Datos"}, ConMensajes(Sub() l.BtnGuardar.PerformClick()))
                                                                              l.TxtNombre.Text = "Terminal Nueva"
                                                                              l.CboAlcance.Text = "Terminal"
                                                                              l.BtnGuardar.PerformClick()
                                                                          End Sub)
        ' Once the new local is saved, the parent form's agency combo contains it without
        ' reopening the form.
        Assert.Contains("Terminal Nueva", f.cboagencia.Items.Cast(Of String))
        f.Close()
    End Sub
End Class

' Invoices grouped into bills of exchange (FrmFacLetras, FrmLetras).
Public Class LetrasTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        Dispose()
        ' Seeds supplier 900 and three purchases: 901 (1000, authorised 5 March), 902 (500,
        ' invoiced 15 March) and 903 (700, 15 April). Only the first two fall in the March range
        ' that AbrirMarzo uses.
        cls.actualizaDato("Insert Into Proveedores (prov_id,prov_nombre,prov_doc,prov_estado) Values (900,'Proveedor Letras','20999999999','Activo')")
        cls.actualizaDato("Insert Into Compras (oc_id,oc_prov_id,oc_formapago_id,oc_monto,oc_tipomoneda,oc_tc,oc_fechaautoriza,oc_estado,oc_estadopago,oc_factura,oc_localsol,oc_serie,oc_correlativo) Values " &
                          "(901,900,3,1000,'SOLES',1,'20250305','AUTORIZADO','Pendiente','F001-1','Taller-Lurin','OC-',901)," &
                          "(902,900,3,500,'SOLES',1,'20250315','FACTURADO','Pendiente','F001-2','Taller-Lurin','OC-',902)," &
                          "(903,900,3,700,'SOLES',1,'20250415','FACTURADO','Pendiente','F001-3','Taller-Lurin','OC-',903)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes run from the rows that point at a letra or purchase, to the letras, then to the
        ' purchases and the supplier themselves.
        cls.actualizaDato("Delete ProvisionPagos Where prov_formapago='Letras' And prov_prov_id=900")
        cls.actualizaDato("Delete DetalleOcLetras Where OcLet_OcId>=900")
        cls.actualizaDato("Delete Letras Where Let_Prov_id=900")
        cls.actualizaDato("Delete Compras Where oc_id>=900")
        cls.actualizaDato("Delete Proveedores Where prov_id>=900")
        Formas.FrmFacLetras = Nothing
        Formas.FrmLetras = Nothing
    End Sub

    Private Function AbrirMarzo() As FrmFacLetras
        ' Opens the invoices-to-letras form for the test supplier with ChkTodos checked and the
        ' 1–31 March range, then shows the matching invoices.
        Formas.MDIPrincipal.FacturaALetrasToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmFacLetras
        f.CboProveedor.Text = "Proveedor Letras"
        f.ChkTodos.Checked = True
        f.DtpDesde.Value = #3/1/2025 3:45:10 PM#
        f.DtpHasta.Value = #3/31/2025 3:45:10 PM#
        f.BtnMostrar.PerformClick()
        Return f
    End Function

    Private Sub Marcar(f As FrmFacLetras, oc As Integer)
        ' Picks the first row with this Oc_id. The current cell moves to the check column before
        ' the value is set.
        Dim fila = f.DgvFac.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Oc_id").Value = oc)
        f.DgvFac.CurrentCell = fila.Cells("Check")
        fila.Cells("Check").Value = True
    End Sub

    <Fact>
    Public Sub AgruparFacturasEnUnaLetraYProgramarSuPago()
        Dim f = AbrirMarzo()
        Assert.Equal({901, 902}, f.DgvFac.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Oc_id").Value)))
        Marcar(f, 901)
        Marcar(f, 902)
        ' LblMonto is the sum of the checked invoices: 1000 + 500 = 1500.
        Assert.Equal("1500", f.LblMonto.Text)
        f.DtpVence.Value = #4/30/2025 3:45:10 PM#
        ' Generating writes one Letras row in state GENERADA, due on DtpVence, plus one
        ' DetalleOcLetras row per invoice, and empties the invoice grid.
        f.BtnGenLetra.PerformClick()
        ' Only one letra exists for supplier 900, so this lookup returns it.
        Dim idLet = CInt(cls.buscarDato("Select Let_id From Letras Where Let_Prov_id=900"))
        ' Convert style 103 formats the date as dd/mm/yyyy, so 30 April reads 30/04/2025.
        Assert.Equal("GENERADA 1500.00 30/04/2025 SOLES Taller-Lurin", cls.buscarDatostr("Select Let_Estado+' '+Cast(Let_Importe as varchar(20))+' '+Convert(varchar(10),Let_FecVence,103)+' '+Let_Moneda+' '+Let_Sede From Letras Where Let_id=" & idLet))
        Assert.Equal(2, cls.buscarDato("Select count(*) From DetalleOcLetras Where OCLet_LetId=" & idLet))
        Assert.Empty(f.DgvFac.Rows)
        f.DgvLetras.CurrentCell = f.DgvLetras.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ID").Value = idLet).Cells(0)
        ' Double-clicking the letra opens FrmLetras, whose grid holds its two invoices.
        Disparar(f.DgvLetras, "OnDoubleClick", EventArgs.Empty)
        Dim l = Formas.FrmLetras
        Assert.Equal(2, l.DgvLetras2.RowCount)
        l.TxtNumLet.Text = "L-001"
        l.TxtRefGirador.Text = "Banco"
        l.TxtLGiro.Text = "Lima"
        l.DtpFGiro.Value = #4/1/2025 9:15:00 AM#
        l.DtpFVence.Value = #5/15/2025#
        ' Answering Cancel to the scheduling question writes no payment provision.
        Assert.Equal({"Desea Programar el Documento para su Pago?"}, ConMensajes(Sub() l.BtnGuarda.PerformClick(), DialogResult.Cancel))
        Assert.Equal(0, cls.buscarDato("Select count(*) From ProvisionPagos Where prov_formapago='Letras' And prov_prov_id=900"))
        ' With no answer given, the question is accepted and a confirmation follows. The letra
        ' becomes PROVISION with number L-001 and the new due date of 15 May, and V_Letras reports
        ' 1500 payable on that date.
        Assert.Equal({"Desea Programar el Documento para su Pago?", "Se Programo el Documento para su Pago"}, ConMensajes(Sub() l.BtnGuarda.PerformClick()))
        Assert.Equal("PROVISION L-001 15/05/2025", cls.buscarDatostr("Select Let_Estado+' '+Let_Numero+' '+Convert(varchar(10),Let_FecVence,103) From Letras Where Let_id=" & idLet))
        Assert.Equal("1500.00 15/05/2025", cls.buscarDatostr("Select Cast(IPago as varchar(20))+' '+Convert(varchar(10),FPago,103) From V_Letras Where Id=" & idLet))
        f.BtnLetGenerada.PerformClick()
        ' BtnLetGenerada reloads the letra list, which still contains this letra.
        Assert.Contains(idLet, f.DgvLetras.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("ID").Value)))
        Dim csv = ReportesTests.Exportado(f.BtnExportar)
        Assert.StartsWith("ID,Proveedor,Importe,Moneda,Vencimiento,NSede", csv(0))
        ' Each exported line starts with the letra id, the supplier and the amount.
        Assert.Contains(csv, Function(x) x.StartsWith(idLet & ",Proveedor Letras,1500"))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuitarUnaFacturaDeLaLetraDescuentaSuMonto()
        Dim f = AbrirMarzo()
        Marcar(f, 901)
        Marcar(f, 902)
        f.BtnGenLetra.PerformClick()
        Dim idLet = CInt(cls.buscarDato("Select Let_id From Letras Where Let_Prov_id=900"))
        f.DgvLetras.CurrentCell = f.DgvLetras.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("ID").Value = idLet).Cells(0)
        Disparar(f.DgvLetras, "OnDoubleClick", EventArgs.Empty)
        Dim l = Formas.FrmLetras
        l.DgvLetras2.CurrentCell = l.DgvLetras2.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Factura").Value = "F001-2").Cells(0)
        ' Double-clicking invoice F001-2 and answering Yes removes it from the letra. The amount
        ' drops to 1500 - 500 = 1000, one detail row remains, and purchase 902 is listed again as
        ' an invoice to group.
        ConMensajes(Sub() Disparar(l.DgvLetras2, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes)
        Assert.Equal(1000, cls.buscarDato("Select Let_Importe From Letras Where Let_id=" & idLet))
        Assert.Equal(1, l.DgvLetras2.RowCount)
        Assert.Equal({902}, f.DgvFac.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Oc_id").Value)))
        l.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub SinFacturaMarcadaNoSeGeneraLetra()
        Dim f = AbrirMarzo()
        ' With nothing checked, generating only shows the message and writes no letra.
        Assert.Equal({"SELECCIONE POR LO MENOS UNA FACTURA"}, ConMensajes(Sub() f.BtnGenLetra.PerformClick()))
        Assert.Equal(0, cls.buscarDato("Select count(*) From Letras Where Let_Prov_id=900"))
        ' Cancelling afterwards still creates no letra.
        f.BtnCancelar.PerformClick()
        Assert.Equal(0, cls.buscarDato("Select count(*) From Letras Where Let_Prov_id=900"))
        f.Close()
    End Sub
End Class
