' Articles, receipts, invoices, stock moves, dispatches and the kardex.
Friend Module DatosAlmacen
    ''' <summary>
    ''' Each call hands out a new clsBd, so every query in these tests goes through its own
    ''' instance.
    ''' </summary>
    Function BdAlm() As clsBd
        Return New clsBd
    End Function

    Sub LimpiarAlmacen()
        ' Test data is recognised by the "Prueba9" name prefix or by ids from 960 up. The Kardex,
        ' Inventario and ArticuloAlmacen deletes find their articles by name through Articulos, so
        ' they must run before Articulos is emptied, or their subqueries would match nothing.
        ' Likewise the order lines of pedido 960 go before the order itself.
        For Each s In {"Kardex Where kard_prod_id In (Select art_id From Articulos Where art_nombre Like 'Prueba9%')",
                "Inventario Where inv_art_id In (Select art_id From Articulos Where art_nombre Like 'Prueba9%')",
                "ArticuloAlmacen Where ArtAlm_Art_id In (Select art_id From Articulos Where art_nombre Like 'Prueba9%') Or ArtAlm_Alm_id>=960",
                "Articulos Where art_nombre Like 'Prueba9%'", "ClasesArt Where clas_nombre Like 'Prueba9%'", "Locales Where loc_id>=960",
                "DTPedidosTaller Where dtp_ped_id=960", "PedidosTaller Where ped_id=960", "Compras Where oc_id>=960", "ProvisionPagos Where prov_id=960",
                "TipoCambio Where tc_fecha='20261109'", "Marcas Where mar_nombre Like 'Prueba9%'", "UnidadMedida Where um_nombre Like 'Prueba9%'",
                "Presentacion Where pres_nombre Like 'Prueba9%'", "FamiliaArt Where fam_nombre Like 'Prueba9%'"}
            BdAlm.actualizaDato("Delete " & s)
        Next
    End Sub

    ''' <summary>A second warehouse, 960 "Almacen Prueba", after Almacen Central.</summary>
    Sub AlmacenPrueba()
        ' Warehouse id 960 falls inside the range LimpiarAlmacen deletes (loc_id>=960), so every
        ' test that adds it also has it removed.
        BdAlm.actualizaDato("Insert Locales Values (960,'Almacen Prueba','Almacen','Almacen','Activo','','','Logistica',1)")
    End Sub

    ''' <summary>A new article through spArticulo_insert; returns its id.</summary>
    Function NuevoArticulo(nombre As String) As Integer
        ' The "Prueba9 " prefix put before the name is what lets LimpiarAlmacen find and delete
        ' the article.
        Return BdAlm.actualizaDato2("spArticulo_insert '9','Prueba9 " & nombre & "',1,4,1,1,0,1,0,1,0,0,'Activo',1,'','',''")
    End Function

    ''' <summary>OC 960 (pedido 960) AUTORIZADO in moneda: 4 "Prueba9 Filtro" at 10 and 2 "Prueba9 Faro" at 600, and its payment provision.</summary>
    Function PrepararOc(moneda As String) As Integer()
        ' The amounts agree: 4 × 10 + 2 × 600 = 1240, the total written into the pedido, the OC
        ' and the payment provision. The tests later compare against these figures.
        Dim arts = {NuevoArticulo("Filtro"), NuevoArticulo("Faro")}
        For Each s In {"Insert PedidosTaller Values (960,0,'20261201 10:00',3,1,6,2,'Taller-Lurin','jefetaller','Compra','prueba','AUTORIZADO','20261202',1240,1,960,'')",
                "Insert Compras Values (960,960,1,3,1,1,1,0,960,1,1,1240,'20261201','20261202','20261202','19000101','2026-PO-','" & moneda & "','AUTORIZADO','Pendiente','FINALIZADO','','Administracion','Taller-Lurin','CONTADO','COT-960','','','Compra')",
                "Insert DTPedidosTaller (dtp_ped_id,dtp_oc,dtp_art_id,dtp_cantsol,dtp_cantcomp,dtp_precio,dtp_estado,dtp_kardex) Values (960,960," & arts(0) & ",4,4,10,'AUTORIZADO',0),(960,960," & arts(1) & ",2,2,600,'AUTORIZADO',0)",
                "Insert ProvisionPagos Values (960,'20261202',3,'960',1,0,'','0','20261209','" & moneda & "',1240,'AUTORIZADO',0,'','PENDIENTE',1,'Contado','Compra',0)"}
            BdAlm.actualizaDato(s)
        Next
        Return arts
    End Function

    ''' <summary>Procesos > Almacen > Registrar Guias de Compra, with the row of OC oc selected.</summary>
    Function Recepcion(oc As Integer) As FrmIngAlmacen
        Formas.MDIPrincipal.RecepcionComprasToolStripMenuItem.PerformClick()
        Dim hub = Formas.FrmIngAlmacen
        ' First throws when no grid row has that Oc_id, so a missing OC fails the test here. Cell
        ' 1 is chosen so that the row becomes current.
        hub.DgvPedidos.CurrentCell = hub.DgvPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Oc_id").Value = oc).Cells(1)
        Return hub
    End Function

    Function StockArticulo(art As Integer) As Double
        ' The stock is summed over every warehouse row of the article, so moves between warehouses
        ' leave it unchanged.
        Return BdAlm.buscarDato("Select Sum(ArtAlm_stock) From ArticuloAlmacen Where ArtAlm_Art_id=" & art)
    End Function

    ''' <summary>Each row of the query as its values joined by spaces.</summary>
    Function FilasSql(sql As String) As List(Of String)
        Return BdAlm.LlenarDT(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) CStr(x)))).ToList()
    End Function
End Module

' Articles and their per-warehouse rows, article classes.
Public Class ArticulosTests
    Implements IDisposable

    Public Sub New()
        ' Cleanup runs both before and after each test, so rows left by an earlier failed run
        ' cannot change the counts asserted here.
        Entrar()
        LimpiarAlmacen()
        AlmacenPrueba()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The main form reference is cleared so the next test opens a new one.
        Formas.MDIPrincipal = Nothing
        LimpiarAlmacen()
    End Sub

    <Fact>
    Public Sub UnArticuloNuevoTieneSuFilaEnCadaAlmacen()
        ConDialogo(Of FrmRegistraArticulos)(Sub() Formas.MDIPrincipal.ArticulosToolStripMenuItem.PerformClick(),
            Sub(f)
                f.btnnuevo.PerformClick()
                f.txtnombre.Text = "Prueba9 Faja"
                f.cbofamilia.Text = "REPUESTOS" : f.cbomarca.Text = "Bosch" : f.cboclase.Text = "Repuestos" : f.cbounidadmed.Text = "UND"
                f.cbopresentacion.Text = "Unidad" : f.cboSistema.Text = "Motor" : f.cboestado.Text = "Activo" : f.txtstockmin.Text = "3"
                f.btnguardar.PerformClick()
                ' The test expects the new article to get code 1003.
                Assert.Equal("1003", f.txtcodigo.Text)
                Dim fila As DataGridViewRow = f.DataGridView1.Rows(0)
                ' Stockmin 3 comes back as "3.00" in the grid.
                Assert.Equal({"Prueba9 Faja", "Bosch", "Repuestos", "Motor", "3.00"}, {"Articulo", "Marca", "Clase", "Sistema", "Stockmin"}.Select(Function(c) CStr(fila.Cells(c).Value)))
                f.Close()
            End Sub)
        ' Saving from the form gives the article one ArticuloAlmacen row in each of the two
        ' warehouses, 8 and 960. NuevoArticulo's stored procedure does not (see
        ' CrearInventarioCompletaLasFilasQueFaltan).
        Assert.Equal({8, 960}, BdAlm.LlenarDT("Select ArtAlm_Alm_id From ArticuloAlmacen Where ArtAlm_Art_id=(Select art_id From Articulos Where art_nombre='Prueba9 Faja') Order by 1").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    <Fact>
    Public Sub ModificarGuardaElCodigoEditadoAMano()
        NuevoArticulo("Disco")
        ConDialogo(Of FrmRegistraArticulos)(Sub() Formas.MDIPrincipal.ArticulosToolStripMenuItem.PerformClick(),
            Sub(f)
                ' Clicking Modificar before anything is chosen only produces the prompt to select
                ' an article.
                Assert.Equal({"Seleccione el Articulo a Modificar"}, ConMensajes(Sub() f.btnmodificar.PerformClick()))
                f.txtdato.Text = "Prueba9 Disco"
                Assert.Equal("Activo", f.cboestado.Text)
                f.btnmodificar.PerformClick()
                ' Only the last line of the confirmation message is compared. It is answered Yes
                ' so that the code field becomes editable.
                Assert.Equal({"¿Está Seguro de Enumerar Manualmente este Código?"}, ConMensajes(Sub() f.BtnEditaCodigo.PerformClick(), DialogResult.Yes).Select(Function(m) m.Split(vbLf).Last()))
                f.txtcodigo.Text = "9090"
                f.txtnombre.Text = "Prueba9 Disco ventilado"
                f.btnguardar.PerformClick()
                f.Close()
            End Sub)
        ' The row is read back under the new name, so both the hand-typed code and the rename must
        ' have been stored. Estado and Sistema keep their earlier values.
        Assert.Equal({"9090", "Activo", "Motor"}, BdAlm.LlenarDT("Select codigo,Estado,Sistema From V_Articulos Where Articulo='Prueba9 Disco ventilado'").Rows(0).ItemArray.Select(Function(x) CStr(x)))
    End Sub

    <Fact>
    Public Sub SusTablasSeMantienenDesdeSusBotones()
        ConDialogo(Of FrmRegistraArticulos)(Sub() Formas.MDIPrincipal.ArticulosToolStripMenuItem.PerformClick(),
            Sub(f)
                f.btnnuevo.PerformClick()
                ' Each of the four buttons opens the same FrmCatalogo. The new entry is named
                ' after the dialog's caption, which gives the four different names asserted below.
                For Each b In {f.btnunidadmed, f.btnfamilia, f.btnmarca, f.btnpresentacion}
                    ConDialogo(Of FrmCatalogo)(Sub() b.PerformClick(),
                        Sub(c)
                            c.BtnNuevo.PerformClick()
                            c.TxtNombre.Text = "Prueba9 " & c.Text
                            c.BtnGuardar.PerformClick()
                            c.Close()
                        End Sub)
                Next
                ' Single fails if a combo holds no Prueba9 entry or holds more than one. So each
                ' combo must show exactly the entry just created.
                Assert.Equal({"Prueba9 Unidades de Medida", "Prueba9 Familias de Articulos", "Prueba9 Marcas", "Prueba9 Presentaciones"},
                             {f.cbounidadmed, f.cbofamilia, f.cbomarca, f.cbopresentacion}.Select(Function(c) c.Items.Cast(Of Object).Select(Function(x) CStr(x)).Single(Function(x) x.StartsWith("Prueba9"))))
                f.Close()
            End Sub)
        ' The marca saved last has the highest mar_id, so it must be the one created through the
        ' catalogue.
        Assert.Equal({"Prueba9 Marcas"}, FilasSql("Select mar_nombre From Marcas Where mar_id=(Select Max(mar_id) From Marcas)"))
    End Sub

    <Fact>
    Public Sub CrearInventarioCompletaLasFilasQueFaltan()
        Dim id = NuevoArticulo("Perno")
        ' An article made by the stored procedure starts with no per-warehouse rows.
        Assert.Empty(BdAlm.LlenarDT("Select * From ArticuloAlmacen Where ArtAlm_Art_id=" & id).Rows)
        ConMensajes(Sub() Formas.MDIPrincipal.CrearInventarioToolStripMenuItem.PerformClick())
        ' The menu command fills the gap with two rows, one per warehouse (8 and 960).
        Assert.Equal(2, BdAlm.buscarDato("Select Count(*) From ArticuloAlmacen Where ArtAlm_Art_id=" & id))
        ' No article at all is left without a row for the new warehouse 960.
        Assert.Equal(0, BdAlm.buscarDato("Select Count(*) From Articulos a Where Not Exists (Select 1 From ArticuloAlmacen x Where x.ArtAlm_Art_id=a.art_id And x.ArtAlm_Alm_id=960)"))
    End Sub

    <Fact>
    Public Sub UnaClaseNuevaYSusCuentas()
        ConDialogo(Of FrmClaseArticulos)(Sub() Formas.MDIPrincipal.ClasesDeArticuloToolStripMenuItem.PerformClick(),
            Sub(f)
                f.BtnNuevo.PerformClick()
                f.TxtClase.Text = "Prueba9 Neumaticos" : f.TxtDebe.Text = "6033" : f.TxtHaber.Text = "2013" : f.TxtCodTrib.Text = "01" : f.ChkReport.Checked = True
                f.BtnGuardar.PerformClick()
                ' The new class is taken to be the last grid row, and it is then edited.
                f.DgvClaseArticulo.CurrentCell = f.DgvClaseArticulo.Rows.Cast(Of DataGridViewRow).Last().Cells(1)
                f.BtnModifica.PerformClick()
                f.TxtHaber.Text = "2014"
                f.BtnGuardar.PerformClick()
                f.Close()
            End Sub)
        ' The checked ChkReport is stored as "SI". The second save keeps the changed credit
        ' account 2014.
        Assert.Equal({"6033", "2014", "SI", "01"}, BdAlm.LlenarDT("Select clas_ctaDebe,clas_ctaHaber,clas_sistcont,clas_CodTributo From ClasesArt Where clas_nombre='Prueba9 Neumaticos'").Rows(0).ItemArray.Select(Function(x) CStr(x)))
    End Sub
End Class

' Receive goods with the supplier's guide, its invoice and returns, an OC substantiated by several documents.
Public Class RecepcionTests
    Implements IDisposable
    ''' <summary>
    ''' The ids of the two articles of OC 960, Filtro then Faro.
    ''' </summary>
    Private ReadOnly arts As Integer()

    Public Sub New()
        Entrar()
        LimpiarAlmacen()
        arts = PrepararOc("SOLES")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both form references are cleared so each test opens its own instances.
        Formas.FrmIngAlmacen = Nothing
        Formas.MDIPrincipal = Nothing
        LimpiarAlmacen()
    End Sub

    ''' <summary>The OC as the guide leaves it: REGISTRADO and its lines in stock (priced in dollars when dolar).</summary>
    Private Sub Registrada(Optional dolar As Boolean = False)
        ' The guide number G-960 and the currency are written straight into the OC. This lets the
        ' invoice and return tests start from a received OC without going through FrmIngGuia.
        BdAlm.actualizaDato("Update Compras Set oc_estado='REGISTRADO',oc_guia='G-960',oc_tipomoneda='" & If(dolar, "DOLAR", "SOLES") & "' Where oc_id=960")
        For Each linea In {arts(0) & ",4,10", arts(1) & ",2,600"}
            ' Warehouse 8, document 960, type 1. The last argument is 1 only in the dollar case.
            BdAlm.actualizaDato("spInventario_Insert 8,960,'20261201',1," & linea & ",0,0,1," & If(dolar, 1, 0))
            ' The new ArtAlm_id is computed inside the INSERT as the current maximum plus one.
            ' Split(",")(1) takes the quantity out of "id,4,10", so the stock equals the received
            ' quantity.
            BdAlm.actualizaDato("Insert ArticuloAlmacen Select (Select Max(ArtAlm_id)+1 From ArticuloAlmacen)," & linea.Split(","c)(0) & ",8," & linea.Split(","c)(1))
        Next
    End Sub

    <Fact>
    Public Sub LaGuiaIngresaLaMercaderiaYRegistraLaOc()
        Dim hub = Recepcion(960)
        ConDialogo(Of FrmIngGuia)(Sub() hub.BtnIngAlmacen.PerformClick(),
            Sub(f)
                Assert.Equal({"960", "960", "Repuestos Lima S.A.C."}, {f.LblCompra.Text, f.LblPedido.Text, f.LblProveedor.Text})
                ' Confirming with neither guide number nor warehouse only shows the missing-data
                ' message.
                Assert.Equal({"FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN"}, ConMensajes(Sub() f.BtnConfirma.PerformClick()))
                f.TxtGuia.Text = "G001-960"
                f.CboAlmacen.Text = "Almacen Central"
                ' Every line is checked, so the whole OC is received.
                For Each r As DataGridViewRow In f.DgvDetPedidos.Rows
                    r.Cells("check").Value = True
                Next
                f.BtnConfirma.PerformClick()
            End Sub)
        Assert.Equal({"REGISTRADO G001-960"}, FilasSql("Select oc_estado,oc_guia From Compras Where oc_id=960"))
        ' Each article gets exactly the quantity ordered: 4 and 2.
        Assert.Equal({4.0, 2.0}, arts.Select(Function(a) StockArticulo(a)))
        Assert.Equal({"REGISTRADO 960", "REGISTRADO 960"}, FilasSql("Select dtp_estado,dtp_oc From DTPedidosTaller Where dtp_ped_id=960"))
        ' The first kardex entry: 4 in at 10, which leaves a balance of 4 at an average of 10.
        Assert.Equal({"4.00 10.00 4.00 10.00"}, FilasSql("Select CantE,PrecioUe,CantTotal,PrecioProm From V_Kardex Where art_id=" & arts(0)))
        ' The hub's own grid shows the new state without being reopened.
        Assert.Equal("REGISTRADO", hub.DgvPedidos.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Oc_id").Value = 960).Cells("Estado").Value)
    End Sub

    <Fact>
    Public Sub LaFacturaEnDolaresDejaLaOcFacturada()
        Registrada(True)
        ' The exchange rate pair 3.70 / 3.75 on 9 Nov 2026 is the only TipoCambio row this test
        ' relies on. LimpiarAlmacen deletes it again.
        BdAlm.actualizaDato("Insert TipoCambio Values ('20261109',3.70,3.75)")
        Dim hub = Recepcion(960)
        ConDialogo(Of FrmIngFact)(Sub() hub.BtnIngFacturacion.PerformClick(),
            Sub(f)
                ' The dollar OC shows its total, 1240, with a $ sign.
                Assert.Equal("$ 1240.00", f.LblMonto.Text)
                f.DgvDetPedidos.CurrentCell = f.DgvDetPedidos.Rows(0).Cells("Precio")
                ' Entering a zero price is refused with a message.
                Assert.Equal({"Precio Incorrecto Verifique"}, ConMensajes(Sub() f.DgvDetPedidos.CurrentCell.Value = "0"))
                f.DgvDetPedidos.CurrentCell = f.DgvDetPedidos.Rows(0).Cells("Precio")
                f.DgvDetPedidos.BeginEdit(True)
                f.DgvDetPedidos.EditingControl.Text = "12.50"
                ' Enter commits it through the grid's own key handling, which then moves to the second line.
                Assert.Empty(ConMensajes(Sub()
                                             ' The cell is committed through the grid's own key
                                             ' processing, as a real Enter press would do it.
                                             ' DoEvents lets the queued move to the next row
                                             ' happen before the assertions.
                                             Disparar(f.DgvDetPedidos, "ProcessDataGridViewKey", New KeyEventArgs(Keys.Enter))
                                             Application.DoEvents()
                                         End Sub))
                ' The new price gives an Importe of 4 × 12.50 = 50.00. The OC total becomes 50 +
                ' 1200 = 1250.
                Assert.Equal("50.00", f.DgvDetPedidos.Rows(0).Cells("Importe").Value)
                f.CboDocumento.Text = "Factura"
                f.TxtFactura.Text = "F001-960"
                f.DtpFechaFactura.Value = Now.Date
                ' The first confirmation, dated today, shows one message answered Yes. The next
                ' assertion expects the OC to remain REGISTRADO after it.
                Assert.Single(ConMensajes(Sub() f.BtnConfirma.PerformClick(), DialogResult.Yes))
                Assert.Equal({"REGISTRADO"}, FilasSql("Select oc_estado From Compras Where oc_id=960"))
                f.DtpFechaFactura.Value = #11/9/2026#
                ' Dated 9 Nov 2026, the form shows 3.75, the second value of that day's TipoCambio
                ' row.
                Assert.Equal("S/. 3.75", f.Label10.Text)
                f.BtnConfirma.PerformClick()
            End Sub)
        ' Once confirmed, the OC is FACTURADO with invoice F001-960. It stores rate 3.7500, amount
        ' 1250.00 (see above), document type 1 and the invoice date.
        Assert.Equal({"FACTURADO F001-960 3.7500 1250.00 1 09/11/2026"}, FilasSql("Select oc_estado,oc_factura,oc_tc,oc_monto,oc_tipodocumento,Convert(varchar,oc_fechacompra,103) From Compras Where oc_id=960"))
        ' The hub stays open as a single instance.
        Assert.Equal(1, Application.OpenForms.OfType(Of FrmIngAlmacen).Count())
        Assert.Equal({"1 F001-960"}, FilasSql("Select prov_tpdoc_id,prov_nrodoc From ProvisionPagos Where prov_id=960"))
        ' Both kardex rows of document 960 take the invoice number and date.
        Assert.Equal({"F001-960 09/11/2026", "F001-960 09/11/2026"}, FilasSql("Select kard_numdoc,Convert(varchar,kard_fecha,103) From Kardex Where kard_docES_id=960"))
        ' Only the first line's price changed. The Faro line keeps 600.
        Assert.Equal({"12.50", "600.00"}, FilasSql("Select inv_precio From Inventario Where inv_doc_id=960 And inv_tipoinv_id=1 Order by inv_id"))
    End Sub

    <Fact>
    Public Sub UnaDevolucionDescuentaLoRecibido()
        Registrada()
        Formas.MDIPrincipal.DevolucionesVueltosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmDevolucion
        f.TxtPedido.Text = "960"
        f.BtnBuscar.PerformClick()
        Assert.Equal("Repuestos Lima S.A.C.", f.LblProveedor.Text)
        f.DgvDetalle.CurrentCell = f.DgvDetalle.Rows(0).Cells("Articulo")
        f.TxtCantidad.Text = "5"
        ' Returning 5 of the 4 received is refused.
        Assert.Equal({"Cantidad Incorrecta Verifique"}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        f.TxtCantidad.Text = "1"
        f.BtnGuardar.PerformClick()
        ' Returning 1 of the 4 Filtros leaves a stock of 3. The inventory line and the kardex
        ' balance both drop to 3 as well.
        Assert.Equal(3.0, StockArticulo(arts(0)))
        Assert.Equal({"3.00", "2.00"}, FilasSql("Select inv_cantidad From Inventario Where inv_doc_id=960 And inv_tipoinv_id=1 Order by inv_id"))
        Assert.Equal({"3.00 3.00"}, FilasSql("Select CantE,CantTotal From V_Kardex Where art_id=" & arts(0)))
        Formas.FrmDevolucion = Nothing
    End Sub

    <Fact>
    Public Sub DosDocumentosSustentanLaOc()
        Dim hub = Recepcion(960)
        ConDialogo(Of FrmValidacionPedido)(Sub() hub.BtnSustentar.PerformClick(),
            Sub(f)
                ' This form also refuses to confirm with its fields empty.
                Assert.Equal({"FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN"}, ConMensajes(Sub() f.BtnConfirma.PerformClick()))
                ' On a machine whose decimal separator is a comma.
                Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
                ' es-ES uses a comma as decimal separator. The test still expects "40.5" to be
                ' stored as 40.50, and the finally block restores the culture for later tests.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
                Try
                    For Each doc In {"NP-1 40.5", "NP-2 1200"}
                        f.CboProveedor.Text = "Lubricantes del Sur S.A."
                        f.CboAlmacen.Text = "Almacen Central"
                        f.CboDocumento.Text = "Nota de Pedido"
                        f.TxtNroDoc.Text = doc.Split(" "c)(0)
                        ' After the first confirmation the Filtro line is gone, so row 0 is the
                        ' Faro line the second time round. This matches the inventory rows
                        ' asserted below.
                        f.DgvDetPedidos.Rows(0).Cells("check").Value = True
                        f.TxtImporte.Text = doc.Split(" "c)(1)
                        f.BtnConfirma.PerformClick()
                    Next
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = cultura
                End Try
                ' The form closes once both lines are sustained.
                Assert.False(f.Visible)
            End Sub)
        ' The OC 960 becomes SUSTENTADO with its 1240. Each document is stored as its own Compras
        ' row (961 and 962) with its amount and number, and each refers to 960. Trim removes the
        ' trailing space left by the empty CASE branch of row 960.
        Assert.Equal({"960 SUSTENTADO 1240.00", "961 FACTURADO 40.50 NP-1 960 2", "962 FACTURADO 1200.00 NP-2 960 2"},
                     FilasSql("Select oc_id,oc_estado,oc_monto,Case When oc_id>960 Then oc_factura+' '+Cast(oc_dependecia As varchar)+' '+Cast(oc_prov_id As varchar) Else '' End From Compras Where oc_id>=960 Order by 1").Select(Function(x) x.Trim))
        ' Each new Compras id carries the stock of the line it sustained: 961 has 4 at 10, 962 has
        ' 2 at 600.
        Assert.Equal({"961 4.00 10.00", "962 2.00 600.00"}, FilasSql("Select inv_doc_id,inv_cantidad,inv_precio From Inventario Where inv_tipoinv_id=1 And inv_art_id In (" & arts(0) & "," & arts(1) & ") Order by 1"))
        Assert.Equal({4.0, 2.0}, arts.Select(Function(a) StockArticulo(a)))
        ' Each order line now points at the document that received it instead of at 960.
        Assert.Equal({"REGISTRADO 961", "REGISTRADO 962"}, FilasSql("Select dtp_estado,dtp_oc From DTPedidosTaller Where dtp_ped_id=960 Order by dtp_id"))
    End Sub
End Class

' Stock entries and exits, dispatch to an OT, transfer between warehouses.
Public Class MovimientosTests
    Implements IDisposable
    Private ReadOnly art As Integer

    Public Sub New()
        Entrar()
        LimpiarMovimientos()
        art = NuevoArticulo("Aceite")
        ' The opening stock for all movement tests: 10 units at 5 in warehouse 8, type 16.
        BdAlm.actualizaDato("spInventario_Insert 8,0,'20261101',16," & art & ",10,5,0,0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmMovInventario = Nothing
        Formas.FrmGuiaDespacho = Nothing
        Formas.FrmOTRepuestos = Nothing
        Formas.FrmGuiaTraslado = Nothing
        Formas.FrmBuscaArticulos = Nothing
        Formas.MDIPrincipal = Nothing
        LimpiarMovimientos()
    End Sub

    Private Sub LimpiarMovimientos()
        LimpiarAlmacen()
        ' Movements and transfer guides are found by the P9- document prefix and the Prueba9
        ' motive, on top of what LimpiarAlmacen removes.
        For Each s In {"MovInventario Where movinv_numdoc Like 'P9-%'", "GuiaTraslado Where guia_motivo Like 'Prueba9%'"}
            BdAlm.actualizaDato("Delete " & s)
        Next
    End Sub

    ''' <summary>Fills the header of FrmAsignacionArticulos after Nuevo.</summary>
    Private Sub Cabecera(f As FrmAsignacionArticulos, movimiento As String, doc As String)
        ' The header only fills correctly after Nuevo has reset the form. BntNuevo is the
        ' control's name as it stands.
        f.BntNuevo.PerformClick()
        f.CboMovimiento.Text = movimiento
        f.Cboalmacen.Text = "Almacen Central"
        f.CboCCostos.Text = "Taller-Lurin"
        f.CboSolicitante.Text = "Torres Vega Maria"
        f.TxtNroDoc.Text = doc
    End Sub

    Private Sub Linea(art_id As TextBox, costo As TextBox, cantidad As TextBox, agregar As Button, precio As String, cant As String)
        ' The art field of the test class, not art_id's old value, is the article typed in.
        art_id.Text = art : costo.Text = precio : cantidad.Text = cant
        agregar.PerformClick()
    End Sub

    <Fact>
    Public Sub UnIngresoSumaAlStockYQuedaEnLaLista()
        Formas.MDIPrincipal.MovimientoInventarioToolStripMenuItem.PerformClick()
        Dim mov = Formas.FrmMovInventario
        ConDialogo(Of FrmAsignacionArticulos)(Sub() mov.btnagregarinput.PerformClick(),
            Sub(f)
                Assert.Equal("INGRESO DE EXISTENCIAS", f.lbtitulo.Text)
                Cabecera(f, "Devolucion", "P9-IN1")
                ' The header is saved before any line is added.
                f.BtnGuardar.PerformClick()
                Linea(f.Txtart_id, f.txtcosto, f.TxtCantidad, f.BtnAdd, "8", "5")
                Assert.Equal({"Prueba9 Aceite 5.00"}, f.DgvArticulos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Articulo").Value & " " & r.Cells("Cantidad").Value))
                f.BtnCerrar.PerformClick()
            End Sub)
        ' The entry of 5 at 8 raises the stock from 10 to 15.
        Assert.Equal(15.0, StockArticulo(art))
        ' Cells 2, 3, 5 and 6 of the list row hold motive, document, cost centre and applicant.
        Assert.Equal({"Devolucion P9-IN1 Taller-Lurin Torres Vega Maria"}, mov.DgvGuiaSalida.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("NumDoc").Value = "P9-IN1").Select(Function(r) String.Join(" ", {2, 3, 5, 6}.Select(Function(c) r.Cells(c).Value))))
        ' Average after the entry: (10 × 5 + 5 × 8) / 15 = 90 / 15 = 6.
        Assert.Equal({"15.00 6.00"}, FilasSql("Select CantTotal,PrecioProm From V_Kardex Where art_id=" & art & " And Descripcion='Compras'"))
        ' The lines go to the warehouse chosen in the header, also when it is not the first one.
        AlmacenPrueba()
        ConDialogo(Of FrmAsignacionArticulos)(Sub() mov.btnagregarinput.PerformClick(),
            Sub(f)
                Cabecera(f, "Devolucion", "P9-IN2")
                f.Cboalmacen.Text = "Almacen Prueba"
                f.BtnGuardar.PerformClick()
                Linea(f.Txtart_id, f.txtcosto, f.TxtCantidad, f.BtnAdd, "8", "2")
                f.BtnCerrar.PerformClick()
            End Sub)
        ' The second entry adds 2 to Almacen Prueba only. Central stays at 15.
        Assert.Equal({"Almacen Central 15.00", "Almacen Prueba 2.00"}, FilasSql("Select Almacen,Stock From V_ArticuloAlmacen Where art_id=" & art & " Order by loc_id"))
    End Sub

    <Fact>
    Public Sub UnDespachoInternoDescuentaElStockSinDatosNoSeGuarda()
        ConDialogo(Of FrmAsignacionArticulos)(Sub() Formas.MDIPrincipal.DespachoInternoToolStripMenuItem.PerformClick(),
            Sub(f)
                Assert.Equal("SALIDA DE EXISTENCIAS", f.lbtitulo.Text)
                Cabecera(f, "Asignacion a Personal", "")
                ' Without a document number the exit is not saved and only the missing-data
                ' message appears.
                Assert.Equal({"Faltan Datos, Revisar y completar Datos"}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
                f.BtnCerrar.PerformClick()
            End Sub)
        ConDialogo(Of FrmAsignacionArticulos)(Sub() Formas.MDIPrincipal.DespachoInternoToolStripMenuItem.PerformClick(),
            Sub(f)
                Cabecera(f, "Asignacion a Personal", "P9-OUT1")
                f.BtnGuardar.PerformClick()
                Linea(f.Txtart_id, f.txtcosto, f.TxtCantidad, f.BtnAdd, "5", "4")
                f.BtnCerrar.PerformClick()
            End Sub)
        ' The exit of 4 takes the stock from 10 to 6.
        Assert.Equal(6.0, StockArticulo(art))
        ' The header keeps its motive, OT 0 and the applicant's name in observa.
        Assert.Equal({"Asignacion a Personal 0 Torres Vega Maria"}, FilasSql("Select Motivo,NroOt,observa From V_MovInventario Where Numdoc Like 'P9-%'"))
        ' The applicant chosen by name is stored as that employee's id.
        Assert.Equal(BdAlm.buscarDato("Select emp_id From v_empleados Where emp_datos='Torres Vega Maria'"), BdAlm.buscarDato("Select movinv_emp_id From MovInventario Where movinv_numdoc='P9-OUT1'"))
        ' The exit is valued at the current average of 5, leaving 6 units.
        Assert.Equal({"4.00 5.00 6.00"}, FilasSql("Select CantSal,PrecioSal,CantTotal From V_Kardex Where art_id=" & art & " And Descripcion='Ventas'"))
    End Sub

    <Fact>
    Public Sub UnMovimientoConArticulosNoSeBorraHastaRetirarlos()
        ' The movement and its line are made directly, so the test starts from a movement that
        ' already holds an article. Format(Now, ...) dates them today.
        Dim id = BdAlm.actualizaDato2("spMovInventario_insert '" & Format(Now, "yyyyMMdd HH:mm") & "',13,13,'P9-OUT2',0,3,8,8,0,0,'Admin','Sistemas','Activo','Torres Vega Maria',0")
        BdAlm.actualizaDato("spInventario_Insert 8," & id & ",'" & Format(Now, "yyyyMMdd") & "',13," & art & ",2,5,0,0")
        Formas.MDIPrincipal.MovimientoInventarioToolStripMenuItem.PerformClick()
        Dim mov = Formas.FrmMovInventario
        mov.DgvGuiaSalida.CurrentCell = mov.DgvGuiaSalida.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NumDoc").Value = "P9-OUT2").Cells(1)
        ' Deleting a movement that still holds articles only shows a message starting with this
        ' text.
        Assert.StartsWith("Registro Contiene Articulos", Assert.Single(ConMensajes(Sub() mov.BtnEliminar.PerformClick())))
        ConDialogo(Of FrmAsignacionArticulos)(Sub() Disparar(mov.DgvGuiaSalida, "OnDoubleClick", EventArgs.Empty),
            Sub(f)
                Assert.Equal({"P9-OUT2", "Asignacion a Personal"}, {f.TxtNroDoc.Text, f.CboMovimiento.Text})
                f.DgvArticulos.CurrentCell = f.DgvArticulos.Rows(0).Cells("Articulo")
                ' Removing the only line, answered Yes, empties the detail grid.
                ConMensajes(Sub() Disparar(f.DgvArticulos, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes)
                Assert.Equal(0, f.DgvArticulos.RowCount)
                f.BtnCerrar.PerformClick()
            End Sub)
        ' The movement row itself is expected to be gone once its last line has been removed.
        Assert.Equal(0, BdAlm.buscarDato("Select Count(*) From MovInventario Where movinv_id=" & id))
    End Sub

    <Fact>
    Public Sub ElDespachoDeUnaOtSaleDelAlmacenYSeVeEnSusRepuestos()
        ' Pedido 960 belongs to OT 2 and asks for 3 of the article at 5.
        BdAlm.actualizaDato("Insert PedidosTaller Values (960,2,'20261201 10:00',3,2,6,2,'Taller-Lurin','jefetaller','Compra','prueba','AUTORIZADO','20261202',15,1,0,'')")
        BdAlm.actualizaDato("Insert DTPedidosTaller (dtp_ped_id,dtp_oc,dtp_art_id,dtp_cantsol,dtp_cantcomp,dtp_precio,dtp_estado,dtp_kardex) Values (960,0," & art & ",3,3,5,'AUTORIZADO',0)")
        Dim mdi = Formas.MDIPrincipal
        Arrancar("Admin", "123456789", "Sistemas")
        mdi.btnots.PerformClick()
        ' The OT with id 2 is picked from the main form's grid, so its repuestos and dispatch are
        ' opened for that OT.
        mdi.DgvOts.CurrentCell = mdi.DgvOts.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = 2).Cells(1)
        mdi.BtnRepuestos.PerformClick()
        mdi.btnDespacho.PerformClick()
        Dim f = Formas.FrmGuiaDespacho
        ' The dispatch form receives the OT number and its unit.
        Assert.Equal({"2", "102"}, {CStr(f.ot), f.unidad})
        f.BntNuevo.PerformClick()
        f.CboArea.Text = "Mecanica" : f.Cboalmacen.Text = "Almacen Central" : f.TxtNroDoc.Text = "P9-GS1"
        ' Saving without a receptor is refused.
        Assert.Equal({"Faltan Datos, Revisar y completar Datos"}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        f.CboReceptor.Text = "Rojas Campos Pedro"
        f.BtnGuardar.PerformClick()
        Linea(f.Txtart_id, f.txtcosto, f.TxtCantidad, f.BtnAdd, "5", "2")
        ' Taking the pedido into the guide adds its 3 units as a second line next to the 2 typed
        ' by hand.
        ConDialogo(Of FrmSalidaxPedido)(Sub() f.BtnMostrarPedidos.PerformClick(),
            Sub(p)
                p.dgvpedidos.CurrentCell = p.dgvpedidos.Rows(0).Cells(0)
                p.dgvdetallepedido.Rows(0).Cells(0).Value = True
                p.Button1.PerformClick()
                p.Close()
            End Sub)
        Assert.Equal({"2.00", "3.00"}, f.DgvArticulos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Cantidad").Value)))
        ' Stock after both lines: 10 − 2 − 3 = 5.
        Assert.Equal(5.0, StockArticulo(art))
        ' The guide also appears in the OT's repuestos form.
        Assert.Equal({"P9-GS1 Taller-Lurin"}, Formas.FrmOTRepuestos.DgvGuias.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Numdoc").Value & " " & r.Cells("CCosto").Value))
        ' Both exits are booked in the kardex against the unit's plate.
        Assert.Equal({"D3B-742 2.00", "D3B-742 3.00"}, FilasSql("Select Placa,CantSal From V_Kardex Where art_id=" & art & " And Descripcion='Ventas' Order by kard_id"))
    End Sub

    <Fact>
    Public Sub UnaGuiaDeTrasladoGuardaSuCabecera()
        AlmacenPrueba()
        Dim arts = {art, NuevoArticulo("Faja")}
        ' The second article opens with 6 units in warehouse 8.
        BdAlm.actualizaDato("spInventario_Insert 8,0,'20261101',16," & arts(1) & ",6,12,0,0")
        ' The articles' prices, which value the transfer.
        BdAlm.actualizaDato("Update Articulos Set art_precio=Case art_id When " & art & " Then 5 Else 12 End Where art_id In (" & String.Join(",", arts) & ")")
        Formas.MDIPrincipal.TrasladoDeRepuestosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmGuiaTraslado
        f.BtnNuevo.PerformClick()
        f.CboOrigen.Text = "Almacen Central" : f.CboDestino.Text = "Almacen Prueba" : f.TxtMotivo.Text = "Prueba9 reposicion"
        f.BtnGuardar.PerformClick()
        Assert.True(f.GrpDetGuia.Enabled)
        ' The saved header records origin 8, destination 960, state ENVIADO and user 1. Its id is
        ' the one the form shows in Label10.
        Assert.Equal({"8 960 ENVIADO 1 " & f.Label10.Text}, FilasSql("Select guia_loc_origen,guia_loc_destino,guia_estado,guia_us_id,guia_id From GuiaTraslado Where guia_motivo='Prueba9 reposicion'"))
        For Each l In {"Aceite 3", "Faja 2"}.Select(Function(x) x.Split(" "c))
            ' Each article is picked through FrmBuscaArticulos: double-click the id box to open
            ' it, filter by name, then double-click the grid. DoEvents lets the choice reach the
            ' guide form before the quantity is typed.
            Disparar(f.TxtArtId, "OnDoubleClick", EventArgs.Empty)
            Formas.FrmBuscaArticulos.TxtBuscar.Text = "Prueba9 " & l(0)
            Disparar(Formas.FrmBuscaArticulos.DgvArticulos, "OnDoubleClick", EventArgs.Empty)
            Application.DoEvents()
            f.TxtCantidad.Text = l(1)
            f.BtnAgregar.PerformClick()
        Next
        Assert.Equal({"Prueba9 Aceite - Bosch 3", "Prueba9 Faja - Bosch 2"}, f.DgvTraslado.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Articulo").Value & " " & r.Cells("Cantidad").Value))
        ' Each line moves stock: Aceite 10 → 7 and 3, Faja 6 → 4 and 2.
        Assert.Equal({"Almacen Central 7.00", "Almacen Prueba 3.00", "Almacen Central 4.00", "Almacen Prueba 2.00"}, FilasSql("Select Almacen,Stock From V_ArticuloAlmacen Where art_id In (" & String.Join(",", arts) & ") Order by art_id,loc_id"))
        ' The out and in kardex rows of a transfer carry the article's art_price set above (5 and
        ' 12) as their average.
        Assert.Equal({"Almacen Central 0.00 3.00 7.00 5.00", "Almacen Prueba 3.00 0.00 3.00 5.00", "Almacen Central 0.00 2.00 4.00 12.00", "Almacen Prueba 2.00 0.00 2.00 12.00"},
                     FilasSql("Select Almacen,CantE,CantSal,CantTotal,PrecioProm From V_Kardex Where tpOperacion In ('11','21') And art_id In (" & String.Join(",", arts) & ") Order by art_id,kard_id"))
    End Sub
End Class

' The valued kardex, its corrections, balances, cost of sales, parts per plate, accounting outputs and historic purchases.
Public Class KardexTests
    Implements IDisposable
    Private ReadOnly art As Integer

    ''' <summary>"Prueba9 Kardex" in Almacen Central in November 2026: 10 at 5 opening, +5 at 8, -6 to bus 1, +3 at 10, -12 to bus 1, +4 at 9.</summary>
    Public Sub New()
        Entrar()
        LimpiarAlmacen()
        art = NuevoArticulo("Kardex")
        ' The date's closing quote sits in the first piece: "1',16,10,5" splits into "1'", "16",
        ' "10" and "5", which the insert puts together as '20261101', 16, 10, 5. Type "2" rows are
        ' the exits and get 1 as their last argument.
        For Each m In {"1',16,10,5", "2',1,5,8", "3',2,6,0", "4',1,3,10", "5',2,12,0", "6',1,4,9"}
            Dim v = m.Split(","c)
            BdAlm.actualizaDato("spInventario_Insert 8,0,'2026110" & v(0) & "," & v(1) & "," & art & "," & v(2) & "," & v(3) & ",0," & If(v(1) = "2", 1, 0))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form list is copied with ToList first, because disposing forms changes
        ' Application.OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.StartsWith("FrmKardex") Or TypeOf f Is FrmReportCC Or TypeOf f Is frmCargaSistcont Or TypeOf f Is FrmHistorico Then f.Dispose()
        Next
        Formas.MDIPrincipal = Nothing
        LimpiarAlmacen()
    End Sub

    ''' <summary>
    ''' The period always ends on 30 Nov 2026. Only its start changes between tests.
    ''' </summary>
    Private Function Kardex(desde As Date) As FrmKardex
        Formas.MDIPrincipal.KardexPromedioToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmKardex
        f.CboExistencia.Text = "Prueba9 Kardex"
        f.CboAlmacen.Text = "Almacen Central"
        f.dtfecha1.Value = desde
        f.dtfecha2.Value = #11/30/2026#
        f.btnObtenr.PerformClick()
        Return f
    End Function

    Private Function Saldos(f As FrmKardex) As List(Of String)
        ' One string per kardex row: description, balance quantity, average price and balance
        ' value.
        Return f.dgvKardex.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", {"Descripcion", "CantTotal", "PrecioProm", "TotalProm"}.Select(Function(c) CStr(r.Cells(c).Value)))).ToList()
    End Function

    ''' <summary>Edits a cell of the kardex grid as a user does: begin the edit, type, end it.</summary>
    Private Sub Editar(f As FrmKardex, fila As Integer, columna As String, valor As String)
        f.dgvKardex.CurrentCell = f.dgvKardex.Rows(fila).Cells(columna)
        f.dgvKardex.BeginEdit(True)
        f.dgvKardex.EditingControl.Text = valor
        ' The edit is ended in code, so the form's end-of-edit handling runs as it would after
        ' typing.
        f.dgvKardex.EndEdit()
    End Sub

    <Fact>
    Public Sub ElKardexValorizaConCostoPromedioYSeExporta()
        Dim f = Kardex(#11/3/2026#)
        ' Starting on 3 Nov, the balance carried in is 10 at 5 plus 5 at 8, giving 15 units worth
        ' 90 (average 6). From there: exit 6 leaves 9 worth 54; entry 3 at 10 gives 12 worth 84
        ' (average 7); exit 12 leaves 0; entry 4 at 9 gives 36.
        Assert.Equal({"Saldo al: 02/11/2026 15.00 6.00 90.00", "Ventas 9.00 6.00 54.00", "Compras 12.00 7.00 84.00", "Ventas 0.00 7.00 0.00", "Compras 4.00 9.00 36.00"}, Saldos(f))
        ' Each exit is valued at the average just before it: 6 × 6 = 36 and 12 × 7 = 84.
        Assert.Equal({"6.00 6.00 36.00", "12.00 7.00 84.00"}, f.dgvKardex.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("Descripcion").Value = "Ventas").Select(Function(r) String.Join(" ", {"CantSal", "PrecioSal", "TotalSal"}.Select(Function(c) CStr(r.Cells(c).Value)))))
        Assert.Contains(f.ListHistorico.Items.Cast(Of String), Function(l) l.StartsWith("DESCRIPCION") And l.EndsWith(": Prueba9 Kardex"))
        f.BtnExportaXls.PerformClick()
        Assert.Contains(Exportado(), Function(l) l.StartsWith("0,02/11/2026,,,,Saldo al: 02/11/2026,") And l.Contains(",15.00,6.00,90.00,"))
        f.CboCategoria.Text = "Repuestos"
        f.BtnExportaTodo.PerformClick()
        Dim todo = Exportado("Hoja1")
        Assert.Equal("FORMATO 13.1: REGISTRO DE INVENTARIO PERMANENTE VALORIZADO - DETALLE DEL INVENTARIO VALORIZADO", todo(1).Split(","c)(0))
        Assert.Contains(todo, Function(l) l.StartsWith("Descripcion,") And l.Contains("Prueba9 Kardex"))
        Assert.Contains(todo, Function(l) l.Contains(",Saldo Inical,") And l.EndsWith(",15.00,6.00,90.00,"))
        ' Ending the period on 5 Nov drops the 6 Nov entry, so the last row is the exit that
        ' empties the stock.
        f.dtfecha2.Value = #11/5/2026#
        f.btnObtenr.PerformClick()
        Assert.Equal("Ventas 0.00 7.00 0.00", Saldos(f).Last())
    End Sub

    <Fact>
    Public Sub CorregirUnPrecioRecalculaElPromedio()
        Dim f = Kardex(#11/1/2026#)
        ' Row 3 is an exit, and its price cannot be edited.
        Assert.Equal({"No puede Editar Este Dato"}, ConMensajes(Sub() Editar(f, 3, "PrecioSal", "1")))
        ' Row 2 is the 2 Nov entry, and row 1 is the opening stock.
        Editar(f, 2, "PrecioUe", "11")
        Editar(f, 1, "PrecioProm", "8")
        Editar(f, 1, "TotalProm", "80")
        f.dgvKardex.CurrentCell = f.dgvKardex.Rows(4).Cells("PrecioUe")
        ' Clicking row 4's price cell is passed through OnCellContentClick as the grid would pass
        ' it.
        Disparar(f.dgvKardex, "OnCellContentClick", New DataGridViewCellEventArgs(f.dgvKardex.CurrentCell.ColumnIndex, 4))
        f.btnObtenr.PerformClick()
        ' With an opening of 10 at 8 (80) and an entry of 5 at 11: 135 / 15 = 9. Exit 6 at 9
        ' leaves 81. Entry 3 at 10 gives 111 / 12 = 9.25. The last entry of 4 at 9 starts again
        ' from zero.
        Assert.Equal({"Saldo al: 31/10/2026 0.00 0.00 0.00", "Inventario Inicial 10.00 8.00 80.00", "Compras 15.00 9.00 135.00", "Ventas 9.00 9.00 81.00",
                      "Compras 12.00 9.25 111.00", "Ventas 0.00 9.25 0.00", "Compras 4.00 9.00 36.00"}, Saldos(f))
    End Sub

    <Fact>
    Public Sub DebajoDelNivel9NoSeCorrigeElKardex()
        Entrar("logistica", "4444", "Logistica")
        Dim f = Kardex(#11/1/2026#)
        ' With this login, editing shows no message. The next line expects the stored price to
        ' stay 8.
        Assert.Empty(ConMensajes(Sub() Editar(f, 2, "PrecioUe", "11")))
        Assert.Equal({"8.00"}, FilasSql("Select inv_precio From Inventario Where inv_art_id=" & art & " And inv_fecha='20261102'"))
    End Sub

    <Fact>
    Public Sub SaldosAUnaFecha()
        Formas.MDIPrincipal.KardexSaldosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmKardexSaldos
        f.CboAlmacen.Text = "Almacen Central"
        f.DtpHasta.Value = #11/4/2026#
        f.BtnConsulta.PerformClick()
        Dim fila = f.DgvSaldos.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("descripccion").Value = "Prueba9 Kardex")
        ' Balance on 4 Nov: 12 units at average 7, worth 84.
        Assert.Equal({"12.00", "7.00", "84.00"}, {"cantidad", "cantunit", "costototal"}.Select(Function(c) CStr(fila.Cells(c).Value)))
        f.Button1.PerformClick()
        Assert.Contains(Exportado(), Function(l) l.EndsWith(",Prueba9 Kardex,UND,12.00,7.00,84.00"))
    End Sub

    <Fact>
    Public Sub CostoDeVentaDeUnPeriodo()
        Formas.MDIPrincipal.KardexCostoDeVentaToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmKardexCostoVenta
        f.CboAlmacen.Text = "Almacen Central"
        f.dtfecha1.Value = #11/2/2026#
        f.dtfecha2.Value = #11/5/2026#
        f.BtnConsulta.PerformClick()
        Dim fila = f.DgvSaldos.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("descripccion").Value = "Prueba9 Kardex")
        ' For 2 to 5 Nov: opening 10 worth 50; entries 5 at 8 and 3 at 10 give 8 worth 70; exits 6
        ' and 12 give 18 worth 36 + 84 = 120; the closing balance is 0.
        Assert.Equal({"10.00", "50.00", "8.00", "70.00", "18.00", "120.00", "0.00", "0.00", "120.00"},
                     {"CantInv", "TotalInv", "CantEnt", "TotalEnt", "CantSal", "TotalSal", "CantSaldo", "TotSaldo", "TotVenta"}.Select(Function(c) CStr(fila.Cells(c).Value)))
        f.Button1.PerformClick()
        Assert.Contains(Exportado(), Function(l) l.EndsWith(",6032,Prueba9 Kardex,10.00,50.00,8.00,70.00,18.00,120.00,0.00,0.00,0.00,120.00"))
    End Sub

    <Fact>
    Public Sub RepuestosDeUnaPlacaEnUnMes()
        Formas.MDIPrincipal.CostosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmReportCC
        f.TxtPlaca.Text = "C5A-951"
        f.DtpPeriodo.Value = #11/20/2026#
        f.BtnProcesar.PerformClick()
        ' The two exits of the kardex article appear with their values 36 and 84, which sum to the
        ' total of 120.
        Assert.Equal({"Prueba9 Kardex 6.00 36.00", "Prueba9 Kardex 12.00 84.00"}, f.DvgReportCCostos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Articulo").Value & " " & CStr(r.Cells("CANT").Value) & " " & CStr(r.Cells("TOTAL").Value)))
        Assert.Equal("120", f.TxtTotConsulta.Text)
        f.BtnExportar.PerformClick()
        Assert.Contains(Exportado(), Function(l) l.EndsWith(",Prueba9 Kardex,05/11/2026,,12.00,84.00"))
    End Sub

    <Fact>
    Public Sub SalidasPorCuentaContable()
        ' An exit from another warehouse in the period stays out of Almacen Central's entry.
        AlmacenPrueba()
        ' An entry of 5 and an exit of 2 in warehouse 960 in the same month. The totals below stay
        ' at 120, Central's own exits only.
        BdAlm.actualizaDato("spInventario_Insert 960,0,'20261110',1," & art & ",5,8,0,0")
        BdAlm.actualizaDato("spInventario_Insert 960,0,'20261111',2," & art & ",2,0,0,1")
        Formas.MDIPrincipal.CuentasSistContableToolStripMenuItem.PerformClick()
        Dim f = Formas.frmCargaSistcont
        f.CboAlmacen.Text = "Almacen Central"
        f.dtfecha1.Value = #11/1/2026#
        f.dtfecha2.Value = #11/30/2026#
        f.btnprocesar.PerformClick()
        ' The grid has one credit row (2011, CC-101) and one debit row (6032), each of 120.
        Assert.Equal({"2011 CC-101 120.00  ", "6032   120 Repuestos"}, f.DgvDatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))))
        f.BtnExport.PerformClick()
        ' Skip(1) drops the exported header line.
        Assert.Equal({"2011,CC-101,120.00,,", "6032,,,120,Repuestos"}, Exportado().Skip(1))
    End Sub

    <Fact>
    Public Sub ComprasHistoricasPorRepuestoYSede()
        PrepararOc("SOLES")
        Formas.MDIPrincipal.HistoricoToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmHistorico
        f.TxtRepuesto.Text = "Prueba9 F"
        ' Searching "Prueba9 F" finds both lines of the OC made by PrepararOc, with their ordered
        ' quantities.
        Assert.Equal({"4.00 Prueba9 Filtro C5A-951 Taller-Lurin Repuestos Lima S.A.C.", "2.00 Prueba9 Faro C5A-951 Taller-Lurin Repuestos Lima S.A.C."},
                     f.DgvHistorico.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", {"cant", "descripcion", "placa", "sede", "proveedor"}.Select(Function(c) CStr(r.Cells(c).Value)))))
        f.CboSede.Text = "Taller-Lurin"
        ' Choosing the sede still lists the Faro purchase.
        Assert.Contains("Prueba9 Faro", f.DgvHistorico.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("descripcion").Value)))
    End Sub
End Class
