Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel

' Units, their catalogues, documents, mileage, fuel and routes. Test data: buses 900+ (U9xx, ZZ9-9xx), names "Prueba ...".
Public MustInherit Class PruebaDeUnidades
    Implements IDisposable

    Protected Sub New()
        Entrar()
        ' Limpiar first removes leftovers of an interrupted run. Unidad(0) then gives every test
        ' bus 900 (U900, ZZ9-900) linked to cost centre 2.
        Limpiar()
        Unidad(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because closing one removes it from
        ' Application.OpenForms during the loop. The main window is handled apart below.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is MDIPrincipal).ToList()
            f.Close()
        Next
        ' Only a main window that is showing is closed and cleared. Tests that never started it
        ' leave it alone.
        If Formas.MDIPrincipal.Visible Then Formas.MDIPrincipal.Close() : Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    Protected Shared Sub Limpiar()
        ' Tables that refer to a bus are emptied before T_Buses. Catalogue rows go by the "Prueba"
        ' name prefix and identifiers by "ID-9", so only test data is removed.
        For Each t In {"HojaRuta Where hr_bus_id>=900", "Docs_Buses Where Docs_bus_id>=900", "ControlKM Where ckm_bus_id>=900", "CCBUS Where ccbus_bus_id>=900",
                       "Combustible Where comb_id>=900", "OrdenTrabajo Where ot_id>=900", "T_Buses Where bus_id>=900", "Marcas Where mar_nombre like 'Prueba%'",
                       "ModeloBus Where mod_nombre like 'Prueba%'", "T_Destinos Where dest_nombre like 'Prueba%'", "CCostos Where cc_nombre like 'Prueba%'",
                       "Tramos Where tram_nombre like 'Prueba%'", "Identificador Where ident_nro like 'ID-9%'"}
            EjecutarSql("Delete " & t)
        Next
    End Sub

    ''' <summary>Bus 900+n (U90n, ZZ9-90n), OPERATIVO, with its cost centre link.</summary>
    Protected Shared Sub Unidad(n As Integer, Optional cc As Integer = 2, Optional estado As String = "OPERATIVO")
        ' n sets id 900+n, code U90n and plate ZZ9-90n, so n=1 gives 901, U901 and ZZ9-901; the
        ' pattern holds only for n from 0 to 9. The Values list is positional and must follow
        ' T_Buses' column order.
        EjecutarSql("Insert Into T_Buses Values (@id,'20250101',@nro,@placa,1,1,'CH','MT','2020','Blanco',40,40,'Personal','',80,8,'GPS','TUC','2',@est,'Propio',1,'40','CC')",
                    "@id", 900 + n, "@nro", "U90" & n, "@placa", "ZZ9-90" & n, "@est", estado)
        ' Links the bus to cost centre cc as active. The default 2 is the centre that later tests
        ' see become inactive after a change.
        EjecutarSql("Insert Into CCBUS Values (@cc,@id,'20220101','19000101','Activo')", "@cc", cc, "@id", 900 + n)
    End Sub

    Protected Shared Function Columna(dgv As DataGridView, nombre As String) As List(Of String)
        ' Skips the entry row and turns empty cells into "", so an empty grid gives an empty list
        ' instead of failing.
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr("" & r.Cells(nombre).Value)).ToList()
    End Function

    Protected Shared Sub Elegir(dgv As DataGridView, columna As String, valor As String)
        ' Selects the first row whose cell text equals valor, as a user click would. First throws
        ' when no row matches. Tests rely on this selection to load the row into the form.
        dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) "" & r.Cells(columna).Value = valor).Cells(columna)
    End Sub
End Class

Public Class UnidadesTests
    Inherits PruebaDeUnidades

    <Fact>
    Public Sub UnaUnidadNuevaSeGuardaConSuCentroDeCostoYSeEdita()
        Formas.MDIPrincipal.ComponentesDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegUnidades
        ' With no unit selected, Modificar only warns.
        Assert.Equal({"Seleccione la Unidad a Modificar"}, ConMensajes(Sub() f.BtnModificar.PerformClick()))
        f.BtnNuevo.PerformClick()
        f.TxtCodigo.Text = "U951" : f.TxtPlaca.Text = "ZZ9-951" : f.cbomarca.Text = "Volvo" : f.CboModelo.Text = "B420R"
        f.CboServicio.Text = "Turismo" : f.CboEstado.Text = "OPERATIVO" : f.CboCarroceria.Text = "Irizar i6" : f.TxtTUC.Text = "TUC-951"
        f.TxtGalonaje.Text = "75.5" : f.CboPropietario.Text = "Tercero" : f.DtReg.Value = #1/15/2026#
        ' A save with no messages means every required field passed the form's checks.
        Assert.Empty(ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        Assert.Contains("U951", Columna(f.DataGridView1, "Unidad"))
        ' The new unit is linked to the GENERAL cost centre even though the form named none.
        Assert.Equal("GENERAL", EjecutarSql("Select CCosto From V_BusCCostos Where Unidad='U951' And Estado='Activo'"))

        f.RdBCodigo.Checked = True
        ' Setting the search text runs the code search. It must show no message and fill the form
        ' from the single match.
        Assert.Empty(ConMensajes(Sub() f.TxtBusca.Text = "U951"))
        Assert.Equal({"ZZ9-951"}, Columna(f.DataGridView1, "Placa"))
        ' Galonaje returns with two decimals: 75.5 → 75.50.
        Assert.Equal({"Volvo", "B420R", "OPERATIVO", "TUC-951", "75.50", "Tercero", "Irizar i6", "GENERAL"},
                     {f.cbomarca.Text, f.CboModelo.Text, f.CboEstado.Text, f.TxtTUC.Text, f.TxtGalonaje.Text, f.CboPropietario.Text, f.CboCarroceria.Text, f.TxtCCBus.Text})
        f.BtnModificar.PerformClick()
        f.TxtColor.Text = "Rojo"
        ' After Modificar, Guardar updates the record. The colour changes, the registration date
        ' stays, and U951 still has one row.
        f.BtnGuardar.PerformClick()
        Assert.Equal("Rojo|2026-01-15", EjecutarSql("Select bus_color + '|' + FORMAT(bus_fechareg,'yyyy-MM-dd') From T_Buses Where bus_nro='U951'"))
        Assert.Equal(1, EjecutarSql("Select count(*) From T_Buses Where bus_nro='U951'"))
    End Sub

    <Fact>
    Public Sub UnaUnidadSinMarcaNiModeloNoSeGuarda()
        Formas.MDIPrincipal.ComponentesDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegUnidades
        f.BtnNuevo.PerformClick()
        f.TxtCodigo.Text = "U952" : f.TxtPlaca.Text = "ZZ9-952" : f.CboModelo.Text = "B420R"
        ' Without a brand the save stops at the form's check, and nothing is inserted.
        Assert.Equal({"Campos incompletos "}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        Assert.Equal(0, EjecutarSql("Select count(*) From T_Buses Where bus_nro='U952'"))
    End Sub

    <Fact>
    Public Sub LaBusquedaPorPlacaYLaExportacionDeTodasLasUnidades()
        Formas.MDIPrincipal.ComponentesDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegUnidades
        f.RdBPlaca.Checked = True
        ' The plate prefix ZZ9-9 matches only the test bus U900.
        Assert.Empty(ConMensajes(Sub() f.TxtBusca.Text = "ZZ9-9"))
        Assert.Equal({"U900"}, Columna(f.DataGridView1, "Unidad"))
        f.BtnExportar.PerformClick()
        Dim csv = Exportado()
        Assert.StartsWith("bus_placa,Unidad,Marca,Modelo", csv(0))
        ' The export holds every bus, not just the search result: one line per T_Buses row plus
        ' the header.
        Assert.Equal(CInt(EjecutarSql("Select count(*) From T_Buses")) + 1, csv.Length)
        Assert.Contains(csv, Function(l) l.StartsWith("ZZ9-900,U900,Mercedes Benz,O500 RSD"))
    End Sub

    <Fact>
    Public Sub CadaBotonYMenuDeCatalogoAbreSuTabla()
        ' Starting as a user shows the main window, which the menu cases below need.
        Arrancar("Admin", "123456789", "Sistemas")
        Dim f = Formas.FrmRegUnidades
        f.Show()
        f.BtnNuevo.PerformClick()
        Dim mdi = Formas.MDIPrincipal
        Dim casos As New List(Of (Action, String, String)) From {
            (Sub() f.Button1.PerformClick(), "Marcas", "Scania"), (Sub() f.BtnModelo.PerformClick(), "Modelos de Unidad", "K410"),
            (Sub() f.BtnServicios.PerformClick(), "Clases de Servicio", "Turismo"), (Sub() f.Button4.PerformClick(), "Estados de Unidad", "INOPERATIVO"),
            (Sub() f.BtnCarroc.PerformClick(), "Tipos de Carroceria", "Irizar i6"), (Sub() mdi.MarcasToolStripMenuItem.PerformClick(), "Marcas", "Volvo"),
            (Sub() mdi.ModelosDeUnidadToolStripMenuItem.PerformClick(), "Modelos de Unidad", "B420R"),
            (Sub() mdi.CentrosDeCostosMenuItem.PerformClick(), "Centros de Costos", "Taller-Lurin"), (Sub() mdi.DestinosMenuItem.PerformClick(), "Destinos", "Huacho")}
        ' Each case gives the action, the title the catalogue must show and a name its list must
        ' contain.
        For Each c In casos
            c.Item1()
            ' A catalogue opened as an MDI child also appears in OpenForms, so Distinct removes
            ' the duplicate. Single then requires exactly one open catalogue, which is why each
            ' case closes its own.
            Dim cat = Application.OpenForms.OfType(Of FrmCatalogo).Concat(mdi.MdiChildren.OfType(Of FrmCatalogo)).Distinct().Single()
            Assert.Equal(c.Item2, cat.Text)
            Assert.Contains(c.Item3, Columna(cat.DgvDatos, "Nombre"))
            cat.Close()
        Next
    End Sub

    <Fact>
    Public Sub UnaMarcaNuevaSeOfreceAlRegistrarYSeRenombra()
        Dim f = Formas.FrmRegUnidades
        f.Show()
        f.BtnNuevo.PerformClick()
        f.Button1.PerformClick()
        Dim m = Formas.FrmMarca
        m.BtnNuevo.PerformClick()
        ' An empty name is refused before anything is stored.
        Assert.Equal({"Faltan Datos"}, ConMensajes(Sub() m.BtnGuardar.PerformClick()))
        m.TxtNombre.Text = "Prueba Marca"
        m.BtnGuardar.PerformClick()
        ' BtnNuevo on the unit form reloads its brand list, which now offers the new brand.
        f.BtnNuevo.PerformClick()
        Assert.Contains("Prueba Marca", f.cbomarca.Items.Cast(Of Object).Select(Function(x) CStr("" & x)))
        ' Selecting the saved row before Guardar makes the save rename it instead of adding a
        ' second brand, so one "Prueba" row remains.
        Elegir(m.DgvDatos, "Nombre", "Prueba Marca")
        m.TxtNombre.Text = "Prueba Marca 2"
        m.BtnGuardar.PerformClick()
        Assert.Equal({"Prueba Marca 2"}, LlenarTabla("Select mar_nombre From Marcas Where mar_nombre like 'Prueba%'").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub OtroCentroDeCostoParaLaUnidad()
        Formas.MDIPrincipal.ComponentesDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegUnidades
        f.RdBCodigo.Checked = True
        f.TxtBusca.Text = "U900"
        Disparar(f.BtnCC, "OnClick", EventArgs.Empty)
        Dim c = Formas.FrmCCBus
        ' The dialog opens on the unit found by the code search.
        Assert.Equal("ZZ9-900", c.LblPlaca.Text)
        c.CboCCosto.Text = "Ruta Lima-Huacho"
        c.DtFecha.Value = #3/1/2026#
        c.BtnGuardar.PerformClick()
        ' History lists the newest link first. The centre chosen here is active, and the link made
        ' by Unidad (centre 2) is now inactive.
        Assert.Equal({"Ruta Lima-Huacho|Activo", "Minera Norte|Inactivo"}, c.DgvHistorial.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & "|" & r.Cells(3).Value)))
        c.Close()
        ' Regaining focus makes the unit form reread the unit's current cost centre.
        Disparar(f, "OnGotFocus", EventArgs.Empty)
        Assert.Equal("Ruta Lima-Huacho", f.TxtCCBus.Text)
    End Sub

    <Fact>
    Public Sub LaConsultaDeUnidadesTodasYPorCodigo()
        Formas.MDIPrincipal.UnidadesMenuItem.PerformClick()
        Dim f = Formas.frmconsultaUnidad
        f.btntodos.PerformClick()
        CType(f.grupoFiltro.Controls(0), Button).PerformClick()
        Assert.Equal(CInt(EjecutarSql("Select count(*) From T_Buses")), f.dgvUnidad.Rows.Count)
        ' btnMenu returns to the filter choice before the search by code is picked.
        f.btnMenu.PerformClick()
        f.btnCodigo.PerformClick()
        f.grupoFiltro.Controls(1).Text = "U900"
        CType(f.grupoFiltro.Controls(0), Button).PerformClick()
        Assert.Equal({"ZZ9-900"}, Columna(f.dgvUnidad, "Placa"))
        f.btntodos.PerformClick()
        f.btnCodigo.PerformClick()
        ' Looking up the text box and button by type and caption must give the same result as by
        ' index.
        f.grupoFiltro.Controls.OfType(Of TextBox).Single().Text = "U900"
        f.grupoFiltro.Controls.OfType(Of Button).Single(Function(b) b.Text = "Mostrar").PerformClick()
        Assert.Equal({"ZZ9-900"}, Columna(f.dgvUnidad, "Placa"))
    End Sub

    <Fact>
    Public Sub UnIdentificadorNuevo()
        Formas.MDIPrincipal.IdentificadoresToolStripMenuItem.PerformClick()
        Dim f = Formas.frmIdentificador
        f.txtnro.Text = "ID-901" : f.txtcapacidad.Text = "45" : f.cboestado.Text = "Terminado"
        f.btnaceptar.PerformClick()
        ' Accepting hides the form once the identifier is stored.
        Assert.False(f.Visible)
        Assert.Equal("45|Terminado", EjecutarSql("Select cast(ident_capacidad as varchar) + '|' + ident_estado From Identificador Where ident_nro='ID-901'"))
    End Sub
End Class

Public Class DocumentosUnidadTests
    Inherits PruebaDeUnidades

    Private Shared Sub Documento(bus As Integer, tipo As Integer, vence As Date)
        ' The id is max(Docs_Id)+1. Issue and start dates are fixed, so only the due date vence
        ' varies, and the status is read from it.
        EjecutarSql("Insert Into Docs_Buses Values ((Select max(Docs_Id)+1 From Docs_Buses),@bus,@tipo,'20250101','20250101',@fin,100,'',N'Activo')", "@bus", bus, "@tipo", tipo, "@fin", vence)
    End Sub

    <Fact>
    Public Sub LaToleranciaCeroDeUnaUnidadRegistraYRenuevaSusDocumentos()
        Formas.MDIPrincipal.ComponentesDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegUnidades
        f.RdBCodigo.Checked = True
        f.TxtBusca.Text = "U900"
        ' The second action works on the modal dialog the first one opens.
        ConDialogo(Of Frmtoleranciacero)(Sub() f.btntolerancia0.PerformClick(),
            Sub(d)
                Assert.Equal("ZZ9-900", d.lblplaca.Text)
                d.lstCtrlMtc.SelectedItem = "Extintor"
                d.btnagregar.PerformClick()
                ' A due date 90 days ahead shows as Vigente.
                d.dtFechafin.Value = Today.AddDays(90) : d.txtcosto.Text = "120"
                d.btnguardar.PerformClick()
                Assert.Equal({"Extintor|Vigente"}, d.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("TipoCtrl").Value & "|" & r.Cells("Estado").Value)))
                ' Double-clicking loads the document for renewal. Saving it with yesterday's due
                ' date turns the same row Caducado instead of adding another.
                Disparar(d.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                d.dtFechafin.Value = Today.AddDays(-1)
                d.btnguardar.PerformClick()
                Assert.Equal({"Extintor|Caducado"}, d.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("TipoCtrl").Value & "|" & r.Cells("Estado").Value)))
                d.Close()
            End Sub)
        ' The cost typed as 120 is stored with two decimals.
        Assert.Equal("120.00", "" & EjecutarSql("Select Docs_costo From Docs_Buses Where Docs_bus_id=900"))
    End Sub

    <Fact>
    Public Sub LosVencimientosMuestranElEstadoDeCadaDocumentoYSeRenuevan()
        Unidad(1) : Unidad(2) : Unidad(3)
        ' Type 1 documents fall due 200 days ahead, 5 days ahead and 3 days past. Bus 903 has only
        ' a type 2 document, so it has no type 1 record.
        Documento(900, 1, Today.AddDays(200)) : Documento(901, 1, Today.AddDays(5)) : Documento(902, 1, Today.AddDays(-3)) : Documento(903, 2, Today.AddDays(30))
        Arrancar("Admin", "123456789", "Sistemas")
        Formas.MDIPrincipal.BtnVerAdicionales.PerformClick()
        Dim f = Formas.FrmVencimientosUnidades
        Assert.True(f.Visible)
        ' Switching from Extintor to SOAT reloads the grid for type 1, which the edit panel below
        ' names SOAT.
        f.optExtintor.Checked = True
        f.optSoat.Checked = True
        ' The dictionary keeps grid order, so statuses compare as 900, 901, 902, 903: 200 days →
        ' Vigente, 5 → Por Vencer, −3 → Caducado, none → Sin Registro.
        Dim estados = f.DataBuses.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("Placa").Value).StartsWith("ZZ9")).ToDictionary(Function(r) CStr(r.Cells("Placa").Value), Function(r) r)
        Assert.Equal({"Vigente", "Por Vencer", "Caducado", "Sin Registro"}, estados.Values.Select(Function(r) CStr(r.Cells("Estado").Value)))
        ' Vigente rows get blue text and Caducado rows a red background.
        Assert.Equal({Color.Blue, Color.Red}, {estados("ZZ9-900").DefaultCellStyle.ForeColor, estados("ZZ9-902").DefaultCellStyle.BackColor})

        f.DataBuses.CurrentCell = estados("ZZ9-902").Cells(0)
        ' Double-clicking the current row loads its plate and document type into the edit panel.
        Disparar(f.DataBuses, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("ZZ9-902|SOAT", f.lblPlaca.Text & "|" & f.lbltipoDoc.Text)
        f.dtfechaini.Value = Today : f.dtFechafin.Value = Today.AddYears(1) : f.txtobservacion.Text = "renovado"
        f.btnguardar.PerformClick()
        ' Renewing for one year turns the row Vigente and stores the observation on a Docs_Buses
        ' row.
        Assert.Equal("Vigente", f.DataBuses.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Placa").Value = "ZZ9-902").Cells("Estado").Value)
        Assert.Equal(1, EjecutarSql("Select count(*) From Docs_Buses Where Docs_bus_id=902 And Docs_Observacion='renovado'"))
        Formas.MDIPrincipal.ToleranciaCeroToolStripMenuItem.PerformClick()
        ' The second menu item returns the instance already open instead of a new form.
        Assert.Same(f, Formas.FrmVencimientosUnidades)
    End Sub

    <Fact>
    Public Sub LaConsultaDeToleranciaCeroListaLosDocumentos()
        ' A type 3 document, 10 days past due.
        Documento(900, 3, Today.AddDays(-10))
        Formas.MDIPrincipal.Tolerancia0ToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmConsultaMTC
        f.cmdconsultar.PerformClick()
        Dim r = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells("placa").Value = "ZZ9-900")
        ' Type 3 is listed as CITV, and the past due date as Caducado.
        Assert.Equal("CITV|Caducado", r.Cells("tipoCtrl").Value & "|" & r.Cells("estado").Value)
    End Sub
End Class

Public Class KilometrajeTests
    Inherits PruebaDeUnidades

    Public Sub New()
        ' Every test in this class starts with a 1000 km reading for bus 900.
        EjecutarSql("Insert Into ControlKM (ckm_bus_id,ckm_fecha,ckm_km,ckm_us_id) Values (900,'20260110 08:00',1000,1)")
    End Sub

    Private Shared Sub Editar(dgv As DataGridView, col As Integer, valor As String, Optional fila As Integer = 0)
        ' BeginEdit, typing into the editing control and EndEdit commit the value as a user would,
        ' so the grid's end-of-edit handlers run.
        dgv.CurrentCell = dgv(col, fila)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = valor
        dgv.EndEdit()
    End Sub

    <Fact>
    Public Sub UnaLecturaMayorSeGuardaYUnaMenorSeRechaza()
        Formas.MDIPrincipal.ImportarKMsToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegistroKM
        Editar(f.DgvRegKM, 0, "ZZ9-900")
        ' Entering the plate fills columns 2 to 4 with the bus's location, cost centre and last
        ' reading, 1000.
        Assert.Equal({"Lima", "Minera Norte", "1000"}, {"" & f.DgvRegKM(2, 0).Value, "" & f.DgvRegKM(3, 0).Value, "" & f.DgvRegKM(4, 0).Value})
        ' A plate in the next row does not change the bus of the first row's reading.
        Editar(f.DgvRegKM, 0, "C5A-951", 1)
        ' 900 is below the last reading of 1000, so it is refused. 1500 is above it and is stored
        ' with today's date.
        Assert.Equal({"Revisar KM es menor que el anteior registrado"}, ConMensajes(Sub() Editar(f.DgvRegKM, 1, "900")))
        Assert.Empty(ConMensajes(Sub() Editar(f.DgvRegKM, 1, "1500")))
        ' Only two readings exist: 1000 from setup and 1500. The refused 900 was never stored.
        Assert.Equal({"1000.00", "1500.00"}, LlenarTabla("Select ckm_km From ControlKM Where ckm_bus_id=900 Order by ckm_km").Rows.Cast(Of DataRow).Select(Function(r) CStr("" & r(0))))
        Assert.Equal(Today, CDate(EjecutarSql("Select ckm_fecha From ControlKM Where ckm_km=1500 And ckm_bus_id=900")).Date)
        Assert.Contains("ZZ9-900", Columna(f.DgvRegistados, "Placa2"))
    End Sub

    <Fact>
    Public Sub ElegirElClienteCambiaElCentroDeCostoDeLaUnidad()
        Formas.MDIPrincipal.ImportarKMsToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegistroKM
        Editar(f.DgvRegKM, 0, "ZZ9-900")
        f.DgvRegKM.CurrentCell = f.DgvRegKM(3, 0)
        ' A content click on the cost-centre column opens the list of centres.
        Disparar(f.DgvRegKM, "OnCellContentClick", New DataGridViewCellEventArgs(3, 0))
        Assert.Equal({"GENERAL", "Minera Norte", "Ruta Lima-Huacho"}, f.LstCcosto.Items.Cast(Of Object).Select(Function(x) CStr("" & x)).OrderBy(Function(x) x))
        f.LstCcosto.SelectedItem = "Ruta Lima-Huacho"
        Disparar(f.LstCcosto, "OnClick", EventArgs.Empty)
        ' Picking a centre adds it as the bus's active link and marks the earlier one inactive;
        ' the list is newest first.
        Assert.Equal({"Ruta Lima-Huacho|Activo", "Minera Norte|Inactivo"}, LlenarTabla("Select CCosto + '|' + Estado From V_BusCCostos Where busid=900 Order by id desc").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ''' <summary>Writes a km sheet (row 1 headers; plate in B, km in C) through the Excel stand-in, then imports it with the file dialog answered.</summary>
    Private Shared Function Importar(f As FrmRegistroKM, filas As String()()) As List(Of String)
        ' Every call writes the same file path inside a temp folder.
        Dim ruta = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hojas-km")).FullName, "kms.csv")
        Dim xl As New Excel.Application
        Dim libro = xl.Workbooks.Add()
        Dim hoja As Excel.Worksheet = libro.Worksheets(1)
        ' Row 1 holds headers, and data starts at row 2 with a running number in column A.
        hoja.Cells(1, 1) = "Nro" : hoja.Cells(1, 2) = "Placa" : hoja.Cells(1, 3) = "Km"
        For i = 0 To filas.Length - 1
            ' km is written as a number, not as text.
            hoja.Cells(i + 2, 1) = i + 1 : hoja.Cells(i + 2, 2) = filas(i)(0) : hoja.Cells(i + 2, 3) = CDbl(filas(i)(1))
        Next
        libro.SaveAs(ruta)
        Dim mensajes As List(Of String)
        ' The file dialog is modal, so btnImportar's click returns only after it closes. A Timer
        ' ticking every 50 ms inside the dialog's message loop finds it by type name, types the
        ' path into its editable combo and presses its accept button.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible And x.GetType().Name = "DialogForm")
                                   If d Is Nothing Then Exit Sub
                                   d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
                                   CType(d.AcceptButton, Button).PerformClick()
                               End Sub
            t.Start()
            mensajes = ConMensajes(Sub() f.btnImportar.PerformClick())
        End Using
        ' Leaving Using disposed the timer, so no tick reaches a later import.
        Return mensajes
    End Function

    <Fact>
    Public Sub LaHojaDeKmsSeValidaPlacaPorPlaca()
        ' Bus 901 exists but is INACTIVO, so its plate is refused like an unknown one.
        Unidad(1, estado:="INACTIVO")
        Formas.MDIPrincipal.ImportarKMsToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRegistroKM
        ' Both rows pass with no message.
        Assert.Empty(Importar(f, {({"ZZ9-900", "1200"}), ({"C5A-951", "0"})}))
        ' A bad plate is reported by plate even when it follows a valid row.
        Assert.Equal({"La Placa :ZZ9-999 No existe o esta inactivo"}, Importar(f, {({"ZZ9-900", "1200"}), ({"ZZ9-999", "10"})}))
        Assert.Equal({"La Placa :ZZ9-901 No existe o esta inactivo"}, Importar(f, {({"ZZ9-901", "10"})}))
        ' 1000 equals the last reading and is still reported as lower, so only strictly higher
        ' readings pass.
        Assert.Equal({"El Kilometraje ingresado a la Placa :ZZ9-900 es inferior a la anterior medida"}, Importar(f, {({"ZZ9-900", "1000"})}))
        ' After all four imports, the test buses still have only the setup reading.
        Assert.Equal(1, EjecutarSql("Select count(*) From ControlKM Where ckm_bus_id>=900"))
    End Sub

    <Fact>
    Public Sub LaConsultaDeKilometrajesPorUnidadYPorTaller()
        ' The test expects this work order to place bus 900's readings under Taller-Lurin.
        EjecutarSql("Insert OrdenTrabajo Values (900,'20260105 08:00',1,900,0,0,'20260105 18:00','','','test','OT Concluida',990,6,0,0,'')")
        EjecutarSql("Insert Into ControlKM (ckm_bus_id,ckm_fecha,ckm_km,ckm_us_id) Values (900,'20260120 08:00',1400,1)")
        Formas.MDIPrincipal.ConsultaKmsToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmConsultaKms
        f.DtFechaInicio.Value = #1/1/2026# : f.DTFechaFinal.Value = #1/31/2026#
        ' With chktodos on, every workshop is included and the readings are filtered by unit code.
        f.chktodos.Checked = True : f.txtunidad.Text = "U900"
        f.btnConsultar.PerformClick()
        Assert.Equal({"1000.00", "1400.00"}, Columna(f.DataGridView1, "Km"))
        ' With chktodos off, the chosen workshop filters the readings: none for Taller-PtePiedra,
        ' both for Taller-Lurin.
        f.chktodos.Checked = False : f.cboLocal.Text = "Taller-PtePiedra"
        f.btnConsultar.PerformClick()
        Assert.Empty(Columna(f.DataGridView1, "Km"))
        f.cboLocal.Text = "Taller-Lurin"
        f.btnConsultar.PerformClick()
        Assert.Equal({"1000.00", "1400.00"}, Columna(f.DataGridView1, "Km"))
    End Sub

    <Fact>
    Public Sub LaConsultaDeCombustibleListaYExportaLosKilometrajes()
        Formas.MDIPrincipal.ConsultaCombustibleToolStripMenuItem.PerformClick()
        Dim f = Formas.frmconsultad2
        f.DtFechaInicio.Value = #1/1/2026# : f.DTFechaFinal.Value = #1/31/2026#
        f.chktodos.Checked = True : f.chkunidades.Checked = True
        f.btnConsultar.PerformClick()
        Assert.Equal({"U900"}, Columna(f.DataGridView1, "Unidad"))
        f.btnexportar.PerformClick()
        ' The setup reading is the only one in January. The export writes the date day/month/year
        ' and ends with an empty NomLocal.
        Assert.Equal({"Fecha,Unidad,Placa,Km,NomLocal", "10/01/2026 08:00:00,U900,ZZ9-900,1000.00,"}, Exportado())
    End Sub
End Class

Public Class CombustibleTests
    Inherits PruebaDeUnidades

    Public Sub New()
        ' Two fuel purchases for bus 900 at price 16: 50 gallons → 800.00 and 40 gallons → 640.00.
        EjecutarSql("Insert Into Combustible Values (900,'20260110 07:30',900,'Ticket','T-900',50,16,3,'Admin',2,1000), (901,'20260115 07:30',900,'Ticket','T-901',40,16,1,'Admin',2,1300)")
    End Sub

    <Fact>
    Public Sub LosConsumosDeUnaPlacaEnElPeriodoSeListanYExportan()
        Formas.MDIPrincipal.RegistroCombustibleToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRptCombustible
        f.DtpDesde.Value = #1/1/2026# : f.DtpHasta.Value = #1/15/2026# : f.CboPlaca.Text = "ZZ9-900"
        f.BtnConsulta.PerformClick()
        ' Both purchases fall in the range, including the one at 07:30 on the range's last day.
        Assert.Equal({"T-900", "T-901"}, Columna(f.DgvConsumos, "NDoc"))
        Assert.Equal("800.00", "" & f.DgvConsumos.Rows(0).Cells("Importe").Value)
        f.CboBuscaProvedor.Text = "Grifo Central E.I.R.L."
        ' Filtering by provider leaves only T-900.
        f.BtnConsulta.PerformClick()
        Assert.Equal({"T-900"}, Columna(f.DgvConsumos, "NDoc"))
        f.BtnExporta.PerformClick()
        Dim csv = Exportado()
        Assert.Equal("Id,Fecha,Hora,Unidad,Placa,TDoc,NDoc,Cantidad,Precio,Importe,Proveedor,Usuario,CCostos,Km", csv(0))
        Assert.Equal("900,10/01/2026 07:30:00,07:30:00,U900,ZZ9-900,Ticket,T-900,50.00,16.00,800.00,Grifo Central E.I.R.L.,Admin,Operaciones Lima,1000.00", csv(1))
    End Sub

    <Fact>
    Public Sub UnPeriodoInvertidoSePideCorregir()
        Formas.MDIPrincipal.RegistroCombustibleToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmRptCombustible
        f.DtpDesde.Value = #1/15/2026# : f.DtpHasta.Value = #1/1/2026#
        ' A start later than the end is refused before any query, so the grid stays empty.
        Assert.Equal({"Corregir Fecha"}, ConMensajes(Sub() f.BtnConsulta.PerformClick()))
        Assert.Equal(0, f.DgvConsumos.Rows.Count)
    End Sub
End Class

Public Class RutasTests
    Inherits PruebaDeUnidades

    Public Sub New()
        ' Bus 900's link moves to cost centre 1, which the trip test chooses as GENERAL.
        EjecutarSql("Update CCBUS Set ccbus_cc_id=1 Where ccbus_bus_id=900")
    End Sub

    <Fact>
    Public Sub UnViajeSeProgramaSaleYLlega()
        Formas.MDIPrincipal.PrgSalidasMenuItem.PerformClick()
        Dim f = Formas.frmHojaruta
        f.btnnuevo.PerformClick()
        f.txtnrohr.Text = "HR-0900" : f.dtfecha.Value = #2/1/2026#
        f.dthrasalida.Value = #2/1/2026 6:00:00 AM# : f.dthrallegada.Value = #2/1/2026 2:00:00 PM#
        f.cbolocopera.Text = "Terminal Lima" : f.cboruta1.Text = "Lima - Huacho"
        f.cboccostos.Text = "GENERAL" : f.cbounidad.Text = "ZZ9-900| (U900)" : f.cboconductor.Text = "Quispe Huaman Juan"
        ' A saved trip starts as Ida and Iniciado.
        Assert.Empty(ConMensajes(Sub() f.btnguardar.PerformClick()))
        Assert.Equal("ZZ9-900|Lima - Huacho|Quispe Huaman Juan|Ida|Iniciado", EjecutarSql("Select Placa + '|' + RutaTramo + '|' + Conductor + '|' + Recorrido + '|' + Estado From V_HojaRuta Where NroDoc='HR-0900'"))

        ' Selecting the trip in the grid loads it back into the form with no messages.
        Assert.Empty(ConMensajes(Sub() Elegir(f.dgvdatos, "NroDoc", "HR-0900")))
        Assert.Equal("Terminal Lima|ZZ9-900| (U900)|06:00", f.cbolocopera.Text & "|" & f.cbounidad.Text & "|" & f.dthrasalida.Value.ToString("HH:mm"))
        f.dthrasalida.Value = #2/1/2026 6:20:00 AM#
        ' Confirming departure stores the adjusted time, 06:20, in hr_HoraViaje.
        f.btnoksalida.PerformClick()
        Assert.Equal("06:20", EjecutarSql("Select FORMAT(hr_HoraViaje,'HH:mm') From HojaRuta Where hr_nrodoc='HR-0900'"))
        Elegir(f.dgvdatos, "NroDoc", "HR-0900")
        f.dthrallegada.Value = #2/1/2026 2:40:00 PM# : f.txtobserva.Text = "llego con retraso"
        ' Finishing writes the arrival time into the same column, replacing 06:20 with 14:40, and
        ' sets Finalizado with the remark.
        f.btnfinalizar.PerformClick()
        Assert.Equal("14:40|Finalizado|llego con retraso", EjecutarSql("Select FORMAT(hr_HoraViaje,'HH:mm') + '|' + hr_estado + '|' + hr_observacion From HojaRuta Where hr_nrodoc='HR-0900'"))
    End Sub

    <Fact>
    Public Sub SalidaOLlegadaDeUnViajeSinGuardarNoSeRegistran()
        Formas.MDIPrincipal.HojaDeRutaToolStripMenuItem.PerformClick()
        Dim f = Formas.frmHojaruta
        f.btnnuevo.PerformClick()
        ' A new trip that was never saved can't be departed or finished; both buttons give the
        ' same warning.
        Assert.Equal({"No Existe aun el viaje seleccionado"}, ConMensajes(Sub() f.btnoksalida.PerformClick()))
        Assert.Equal({"No Existe aun el viaje seleccionado"}, ConMensajes(Sub() f.btnfinalizar.PerformClick()))
        ' Afterwards no trip exists except finished ones.
        Assert.Equal(0, EjecutarSql("Select count(*) From HojaRuta Where hr_estado<>'Finalizado'"))
    End Sub

    <Fact>
    Public Sub UnTramoSeCreaYSeModifica()
        Arrancar("Admin", "123456789", "Sistemas")
        Formas.MDIPrincipal.TramosRutaMenuItem.PerformClick()
        ' Opened from the menu, the route form is an MDI child of the main window.
        Dim f = Formas.MDIPrincipal.MdiChildren.OfType(Of frmRutatramos).Single()
        Assert.Same(Formas.MDIPrincipal, f.MdiParent)
        f.btnnuevo.PerformClick()
        f.txtcodigo.Text = "ICA-LIM" : f.txtnombre.Text = "Prueba Ica - Lima" : f.cboorigen.Text = "Ica" : f.cbodestino.Text = "Lima"
        f.txtkms.Text = "300" : f.cbolocorigen.Text = "Terminal Lima" : f.cboEstado.Text = "Activo"
        f.btnguardar.PerformClick()
        Assert.Equal("ICA-LIM|Ica|Lima|300.00", EjecutarSql("Select codigo + '|' + Origen + '|' + destino + '|' + cast(distanciakms as varchar) From V_Tramos Where Nombre='Prueba Ica - Lima'"))
        ' Saving again updates the record shown instead of inserting another.
        Dim tramos = EjecutarSql("Select count(*) From Tramos")
        f.btnguardar.PerformClick()
        Assert.Equal(tramos, EjecutarSql("Select count(*) From Tramos"))
        ' Cancel clears the form. Choosing the row and saving edits it, so one test route remains,
        ' now 305 km and Inactivo.
        f.btncancelar.PerformClick()
        Elegir(f.dgvDatos, "tramo", "Prueba Ica - Lima")
        f.txtkms.Text = "305" : f.cboEstado.Text = "Inactivo"
        f.btnguardar.PerformClick()
        Assert.Equal("305.00|Inactivo|1", EjecutarSql("Select cast(max(tram_kms) as varchar) + '|' + max(tram_estado) + '|' + cast(count(*) as varchar) From Tramos Where tram_nombre like 'Prueba%'"))
    End Sub

    <Fact>
    Public Sub UnDestinoNuevoSeOfreceEnLosTramos()
        Arrancar("Admin", "123456789", "Sistemas")
        Formas.MDIPrincipal.TramosRutaMenuItem.PerformClick()
        Dim f = Formas.MDIPrincipal.MdiChildren.OfType(Of frmRutatramos).Single()
        ' The origin button opens the destinations dialog. The destination saved there is stored
        ' as Activo and appears in the origin list once the dialog closes.
        ConDialogo(Of frmdestinos)(Sub() f.btnorigen.PerformClick(),
            Sub(d)
                d.BtnNuevo.PerformClick()
                d.TxtNombre.Text = "Prueba Huaraz"
                d.BtnGuardar.PerformClick()
                d.Close()
            End Sub)
        Assert.Equal("Activo", EjecutarSql("Select dest_estado From T_Destinos Where dest_nombre='Prueba Huaraz'"))
        Assert.Contains("Prueba Huaraz", f.cboorigen.Items.Cast(Of Object).Select(Function(x) CStr("" & x)))
    End Sub

    <Fact>
    Public Sub UnCentroDeCostoNuevoSeOfreceEnLaHojaDeRuta()
        Formas.MDIPrincipal.CentrosDeCostosMenuItem.PerformClick()
        Dim c = Formas.FrmCCosto
        c.BtnNuevo.PerformClick()
        c.TxtNombre.Text = "Prueba CC Sur"
        c.BtnGuardar.PerformClick()
        ' A new centre shows in the catalogue and in the route sheet's list once that form opens.
        Assert.Contains("Prueba CC Sur", Columna(c.DgvDatos, "Nombre"))
        Formas.MDIPrincipal.PrgSalidasMenuItem.PerformClick()
        Assert.Contains("Prueba CC Sur", Formas.frmHojaruta.cboccostos.Items.Cast(Of Object).Select(Function(x) CStr("" & x)))
    End Sub
End Class
