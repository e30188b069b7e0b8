Imports System.Configuration
Imports System.Reflection

' Exchange rates (FrmTipoCambio, ActualizarTC at the start) against the exchange-rate stand-in.
Public Class TipoCambioTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        Limpiar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the form reference held in Formas, then removes the rates the tests stored.
        Formas.FrmTipoCambio = Nothing
        Limpiar()
    End Sub

    Private Sub Limpiar()
        ' Removes the two dates the tests download and today's date, which ActualizarTC stores.
        ' The constructor calls it too, so each test starts without those rows.
        cls.actualizaDato("Delete TipoCambio Where tc_fecha In ('20261209','20261212','" & Format(Today, "yyyyMMdd") & "')")
    End Sub

    Private Function Guardados(fecha As String) As Integer
        ' Counts rows stored for a yyyyMMdd date. It shows whether a date was stored once or not
        ' at all.
        Return cls.buscarCodigo("Select count(tc_id) From TipoCambio Where tc_fecha='" & fecha & "'")
    End Function

    Private Function Descargar(f As FrmTipoCambio, fecha As Date) As List(Of String)
        f.DtpFechaGetTc.Value = fecha
        ' Returns the messages shown during the click. An empty list means the download was stored
        ' with no warning.
        Return ConMensajes(Sub() f.BtnGetTc.PerformClick())
    End Function

    <Fact>
    Public Sub DescargaElTipoDeCambioYLoConsultaEntreFechas()
        Formas.MDIPrincipal.TipoDeCambioToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmTipoCambio
        Assert.Empty(Descargar(f, #12/9/2026#))
        Assert.Empty(Descargar(f, #12/12/2026#))   ' a Saturday: the service gives Friday's rate
        ' The Saturday's row keeps a buy rate of 3.38, which differs from the weekday values
        ' checked below.
        Assert.Equal(3.38D, CDec(cls.buscarDato("Select tc_compra From TipoCambio Where tc_fecha='20261212'")))
        f.DtpDesde.Value = #12/8/2026# : f.DtpHasta.Value = #12/12/2026#
        f.BtnConsultar.PerformClick()
        ' IsNewRow drops the grid's blank entry row.
        Dim filas = f.DgvTc.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        ' Rows come newest first. The range's first day was never downloaded, so it yields no row.
        Assert.Equal({#12/12/2026#, #12/9/2026#}, filas.Select(Function(r) CDate(r.Cells(0).Value)))
        ' The older row's second and third columns hold the two rates of the weekday download.
        Assert.Equal({3.371D, 3.379D}, {CDec(filas(1).Cells(1).Value), CDec(filas(1).Cells(2).Value)})
    End Sub

    <Fact>
    Public Sub UnaFechaYaGuardadaNoSeGuardaDosVeces()
        Formas.MDIPrincipal.TipoDeCambioToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmTipoCambio
        Assert.Empty(Descargar(f, #12/9/2026#))
        ' A second download of the same date is refused with this message, and the stored count
        ' stays at 1.
        Assert.Equal({"Tipo de Cambio para:2026-12-09" & vbNewLine & "Ya esta Registrado"}, Descargar(f, #12/9/2026#))
        Assert.Equal(1, Guardados("20261209"))
    End Sub

    ' Mono keeps the configuration it read (RefreshSection re-reads nothing): the setting is changed there, in memory.
    Private Sub CambiarUrl(url As String)
        ' Both properties are non-public and are reached by reflection. If the runtime lacks
        ' either one, GetProperty returns Nothing and the following call throws.
        Dim sistema = GetType(ConfigurationManager).GetProperty("ConfigurationSystem", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim cfg As Configuration = sistema.GetType().GetProperty("Configuration", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(sistema)
        cfg.AppSettings.Settings("UrlTipoCambio").Value = url
    End Sub

    <Fact>
    Public Sub AlIniciarGuardaElDeHoyYSinServicioIniciaIgual()
        ' The URL is kept so Finally can put it back for the calls after the block and for later
        ' tests.
        Dim url = ConfigurationManager.AppSettings("UrlTipoCambio")
        ' Points the setting at a local port nothing listens on, so the download at start-up
        ' fails.
        CambiarUrl("http://127.0.0.1:1/v1/tipo-cambio-sunat")
        Try
            ' With the service unreachable, start-up shows no message, still opens the main window
            ' and stores nothing for today.
            Assert.Empty(Arrancar("Admin", "123456789", "Sistemas"))
            Assert.True(Formas.MDIPrincipal.Visible)
            Assert.Equal(0, Guardados(Format(Today, "yyyyMMdd")))
        Finally
            CambiarUrl(url)
            ' The main window is closed and its reference cleared before the direct calls below.
            Formas.MDIPrincipal.Close()
            Formas.MDIPrincipal = Nothing
        End Try
        ' With the URL restored and today's row removed by Limpiar, two calls in a row still leave
        ' one row: the second finds today already stored.
        ActualizarTC() : ActualizarTC()
        Assert.Equal(1, Guardados(Format(Today, "yyyyMMdd")))
        Assert.Equal(3.391D, CDec(cls.buscarDato("Select tc_compra From TipoCambio Where tc_fecha='" & Format(Today, "yyyyMMdd") & "'")))
    End Sub
End Class

' Diesel control: spCtrlD2, route sheets and fuel, GPS kilometres from the tracking stand-in, Excel export.
Public Class ControlD2Tests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        Limpiar()
        ' a bus the tracking service does not know, with two refuellings
        cls.actualizaDato("Insert Into T_Buses (bus_id,bus_nro,bus_placa,bus_estado) Values (900,'900','ZZ9-900','OPERATIVO')")
        ' The bus has two refuellings, 40 and 90 gallons, both before the query date. It must
        ' still come out with 0 trips and 0 GPS km.
        cls.actualizaDato("Insert Into Combustible (comb_id,comb_fecha,comb_bus_id,comb_cantidad) Values (900,'20261202 06:00',900,40),(901,'20261206 06:00',900,90)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes and clears the form so the next Consultar builds a new one.
        Formas.frmControlD2.Close()
        Formas.frmControlD2 = Nothing
        Limpiar()
    End Sub

    Private Sub Limpiar()
        cls.actualizaDato("Delete Combustible Where comb_id>=900")
        cls.actualizaDato("Delete T_Buses Where bus_id>=900")
    End Sub

    Private Function Consultar() As frmControlD2
        ' Every test queries the same day, so the expected trips, gallons and GPS km stay fixed.
        Formas.MDIPrincipal.ControlD2Menu.PerformClick()
        Dim f = Formas.frmControlD2
        f.dtFecha.Value = #12/13/2026#
        f.btnConsultar.PerformClick()
        Return f
    End Function

    Private Function Fila(f As frmControlD2, placa As String) As DataGridViewRow
        ' Single throws unless exactly one row has the plate, so a missing or duplicated row fails
        ' the test.
        Return f.Dgvdatos.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Placa").Value) = placa)
    End Function

    <Fact>
    Public Sub ConsultaD2ConViajesKmsYExportaAExcel()
        Dim f = Consultar()
        Dim r = Fila(f, "C5A-951")
        Assert.Equal({#12/1/2026 5:00:00 AM#, #12/7/2026 11:00:00 PM#}, {CDate(r.Cells("FechaInicial").Value), CDate(r.Cells("FechaFinal").Value)})
        ' Diferencia = GlsAbastecidos − GlsProgramados: 175.5 − 245.5 = −70.
        Assert.Equal({3.0, 175.5, 245.5, -70.0}, {"Viajes", "GlsAbastecidos", "GlsProgramados", "Diferencia"}.Select(Function(c) CDbl(r.Cells(c).Value)))
        ' GPS km are loaded before exporting, so the exported row carries 1671.4 km for this
        ' plate.
        f.cmdkms.PerformClick()
        Assert.Empty(ConMensajes(Sub() f.btnexportar.PerformClick()))
        Dim lineas = Exportado()
        Assert.StartsWith("Placa,Bus,Viajes,Kms/gps,GlsAbastecido,GlsProgramado,Diferencia,FechaInicio,FechaFinal", lineas(0))
        ' The export writes dates day/month/year with seconds and supplied gallons with two
        ' decimals, while programmed gallons and the difference keep their short form.
        Assert.Contains(lineas, Function(l) l.StartsWith("C5A-951,101,3,1671.4,175.50,245.5,-70,01/12/2026 05:00:00,07/12/2026 23:00:00"))
    End Sub

    <Fact>
    Public Sub LosKmsDelGpsQuedanEnLaFilaDeSuPlaca()
        Dim f = Consultar()
        f.cmdkms.PerformClick()
        Dim placas = {"C5A-951", "D3B-742", "F2C-318", "ZZ9-900"}
        ' Each plate's GPS km must land in its own row. The bus the tracking service doesn't know
        ' gets 0 km and 0 trips.
        Assert.Equal({1671.4D, 2368.6D, 1842.6D, 0D}, placas.Select(Function(p) CDec(Fila(f, p).Cells("Kms").Value)))
        Assert.Equal({3.0, 2.0, 1.0, 0.0}, placas.Select(Function(p) CDbl(Fila(f, p).Cells("Viajes").Value)))
    End Sub
End Class
