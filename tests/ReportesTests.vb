Imports System.IO

' Reports of purchases and spare-part issues per unit, daily issues per warehouse, dispatches and monthly spend.
Public Class ReportesTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        ' Limpiar runs before the inserts so rows left by an interrupted run don't clash with the
        ' fixed ids 900 and up used below.
        Limpiar()
        cls.actualizaDato("Insert Into Locales (loc_id,loc_nombre,loc_tipoArea,loc_estado) Values (900,'Almacen Prueba','Almacen','Activo')")
        cls.actualizaDato("Insert Into T_Buses (bus_id,bus_nro,bus_placa,bus_estado) Values (901,'U901','ZZ1-901','OPERATIVO'),(902,'U902','ZZ2-902','OPERATIVO')")
        ' Work request 901 ties both purchases below to bus 901 (U901). Bus 902 gets no request,
        ' so no purchase can reach it.
        cls.actualizaDato("Insert Into PedidosTaller (ped_id,ped_bus_id,ped_fechasol,ped_local) Values (901,901,'20250301','Taller-Lurin')")
        ' Purchases of U901: 500 in March, 300 in April.
        cls.actualizaDato("Insert Into Compras (oc_id,oc_ped_id,oc_prov_id,oc_monto,oc_tipomoneda,oc_tc,oc_fechacompra,oc_estado) Values " &
                          "(901,901,1,500,'SOLES',1,'20250310','FACTURADO'),(902,901,1,300,'SOLES',1,'20250405','FACTURADO')")
        ' Receipts (type 1) of those purchases and issues (type 2) to both units, in warehouse 900 and 8.
        For Each f In {"901,900,901,'20250310 09:00',1,1,2,250,NULL", "902,900,902,'20250405 09:00',1,3,1,300,NULL",
                       "903,900,0,'20250312 10:00',2,1,2,45,901", "904,900,0,'20250312 15:00',2,3,1,180,902",
                       "905,8,0,'20250312 11:00',2,2,1,120,901", "906,900,0,'20250402 08:00',2,2,3,120,901"}
            ' Each tuple fills the first nine columns, and the trailing 0 fills inv_tpmoneda.
            ' Issue amounts are quantity × price: 903 gives 2×45=90 and 905 gives 1×120=120 for
            ' U901 in March (warehouses 900 and 8), 904 gives 180 for U902, and 906 gives
            ' 3×120=360 for U901 in April.
            cls.actualizaDato("Insert Into Inventario (inv_id,inv_alm_id,inv_doc_id,inv_fecha,inv_tipoinv_id,inv_art_id,inv_cantidad,inv_precio,inv_bus_id,inv_tpmoneda) Values (" & f & ",0)")
        Next
    End Sub

    ''' <summary>
    ''' Rows that point at others are deleted before the rows they point at: inventory and
    ''' purchases, then requests, then buses, then the warehouse. Every test row has an id of 900 or
    ''' more.
    ''' </summary>
    Private Sub Limpiar()
        cls.actualizaDato("Delete Inventario Where inv_id>=900")
        cls.actualizaDato("Delete Compras Where oc_id>=900")
        cls.actualizaDato("Delete PedidosTaller Where ped_id>=900")
        cls.actualizaDato("Delete T_Buses Where bus_id>=900")
        cls.actualizaDato("Delete Locales Where loc_id>=900")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpiar()
    End Sub

    ''' <summary>Clicks the export button and reads the sheet of the new workbook it showed.</summary>
    Friend Shared Function Exportado(boton As Button) As String()
        Dim carpeta = Environment.GetEnvironmentVariable("EXCEL_EXPORT_DIR")
        ' Comparing the file count before and after the click shows that this click wrote a new
        ' workbook before its sheet is read.
        Dim antes = Directory.GetFiles(carpeta).Length
        boton.PerformClick()
        Assert.NotEqual(antes, Directory.GetFiles(carpeta).Length)
        Return Ayuda.Exportado()
    End Function

    <Fact>
    Public Sub ComprasPorUnidadMuestraSusComprasDelPeriodoYElTotal()
        ' In the March range only purchase 901 (500) falls; 902 is in April. The row's quantity
        ' 2.00 and price 250.00 come from receipt 901 of that purchase.
        Formas.MDIPrincipal.ComprasPorUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmComprasUnidad
        Assert.Contains("U901", f.CboUnidad.Items.Cast(Of Object).Select(Function(x) x.ToString))
        f.dtfecha1.Value = #3/1/2025#
        f.dtfecha2.Value = #3/31/2025#
        f.CboUnidad.Text = "U901"
        f.btnMostrarinf.PerformClick()
        Dim rep = f.ReportViewer1.Text
        Assert.Contains("parPlaca = U901", rep)
        Assert.Contains("parBus = ZZ1-901", rep)
        Assert.Contains("parMonto = 500", rep)
        Assert.Contains("DataSet1 (1 filas)", rep)
        Assert.Contains("| U901 | ZZ1-901 | 2.00 | Filtro de aceite | 500.00 | SOLES | 250.00 | Almacen Prueba", rep)
        f.Close()
    End Sub

    <Fact>
    Public Sub UnaUnidadSinComprasDaUnInformeVacio()
        Formas.MDIPrincipal.ComprasPorUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmComprasUnidad
        f.dtfecha1.Value = #3/1/2025#
        f.dtfecha2.Value = #4/30/2025#
        f.CboUnidad.Text = "U902"
        f.btnMostrarinf.PerformClick()
        ' U902 has no work request, so even over two months no purchase links to it. The total is
        ' 0 and the dataset is empty.
        Assert.Contains("parMonto = 0", f.ReportViewer1.Text)
        Assert.Contains("DataSet1 (0 filas)", f.ReportViewer1.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalidasPorUnidadDejaFueraOtrasUnidadesYFechas()
        Formas.MDIPrincipal.CostoDeMantenimientoToolStripMenuItem.PerformClick()
        Dim f = Formas.frmReporteSalidaAlmacen
        f.dtfecha1.Value = #3/1/2025#
        f.dtfecha2.Value = #3/31/2025#
        f.CboUnidad.Text = "U901"
        f.btnMostrarinf.PerformClick()
        Dim rep = f.ReportViewer1.Text
        ' 210 = 90 (issue 903, warehouse 900) + 120 (issue 905, warehouse 8). The unit report
        ' spans warehouses but leaves out April's 906 and U902's 904.
        Assert.Contains("parMonto = 210", rep)
        Assert.Contains("DataSet1 (2 filas)", rep)
        ' Searching only after "DataSet1" skips the parameter header, so the check covers the data
        ' rows alone.
        Assert.DoesNotContain("U902", rep.Substring(rep.IndexOf("DataSet1")))
        f.Close()
    End Sub

    <Fact>
    Public Sub SalidasDelDiaPorAlmacen()
        Formas.MDIPrincipal.SalidaDeRepuestosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmSalidarepuestos
        f.dtfecha.Value = #3/12/2025#
        ' Raising OnDropDown mimics a user opening the warehouse list before its text is set.
        Disparar(f.cboAlmacen, "OnDropDown", EventArgs.Empty)
        f.cboAlmacen.Text = "Almacen Prueba"
        f.btnprocesar.PerformClick()
        Dim rep = f.ReportViewer1.Text
        ' The date parameter is written day/month/year. On that day only 903 and 904 are in
        ' warehouse 900; 905 belongs to warehouse 8.
        Assert.Contains("parFecha = 12/03/2025", rep)
        Assert.Contains("parAlmacen = Almacen Prueba", rep)
        Assert.Contains("DataSet1 (2 filas)", rep)
        f.Close()
    End Sub

    <Fact>
    Public Sub DespachosPorFechasSeExportan()
        Formas.MDIPrincipal.SalidaDeRepuestoEnGeneralToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmConsultaDespacho
        f.dtfecha1.Value = #3/12/2025#
        f.dtfecha2.Value = #3/12/2025#
        f.btnConsultar.PerformClick()
        ' Other data in the database is filtered out. 903 and 904 match by warehouse and 905 by
        ' bus U901, which gives 3.
        Dim filas = f.dgvdatos.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("Almacen").Value = "Almacen Prueba" Or r.Cells("Bus").Value.ToString.StartsWith("U9")).ToList()
        Assert.Equal(3, filas.Count)
        Dim csv = Exportado(f.btnCerrar)
        Assert.StartsWith("doc_id,Almacen,Fecha,Bus,Placa", csv(0))
        ' The export has one header line plus one line per grid row.
        Assert.Equal(f.dgvdatos.RowCount + 1, csv.Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub GastoMensualPorUnidad()
        Formas.MDIPrincipal.GastosMensualesXUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmConsultaDespacho
        f.spinaño.Value = 2025
        f.spinmes1.Value = 3
        f.spinmes2.Value = 4
        f.btnconsultaresumen.PerformClick()
        ' Expected monthly totals come from the issues: U901 March 90+120=210, U901 April 360,
        ' U902 March 180. The receipts carry no bus, so they form no unit row.
        Dim filas = f.dgvdatos.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("Unidad").Value.ToString.StartsWith("U9")).
            Select(Function(r) r.Cells("Unidad").Value & " " & r.Cells("Mes").Value & " " & CDec(r.Cells("Importe").Value)).ToList()
        Assert.Equal({"U901 Marzo 210.00", "U901 Abril 360.00", "U902 Marzo 180.00"}, filas)
        Assert.StartsWith("Unidad,Placa,NroMes,Mes,Importe", Exportado(f.btnCerrar)(0))
        f.Close()
    End Sub
End Class
