Partial Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Despite its name, this handler opens the login form for the LoginEntrada item. Show is
    ''' modeless, so the main window stays usable while FrmLogin is open.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles LoginEntrada.Click
        FrmLogin.Show()
    End Sub 'ShowNewForm

    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click
        Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog
        ' The dialog starts in the user's Documents folder. Because *.txt is the first filter
        ' pair, it is the one selected when the dialog opens.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Filter = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"

        ' ShowDialog(Me) makes this window the dialog's owner and blocks input here until the user
        ' picks a file or cancels. The path is read only on OK.
        If (OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = OpenFileDialog1.FileName
        End If
    End Sub 'OpenFile
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog1 As SaveFileDialog = New SaveFileDialog
        ' Same starting folder and filter pair as the open dialog above.
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"

        If (SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String
            FileName = SaveFileDialog1.FileName
        End If
    End Sub
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the MDI parent also closes every child form hosted in it.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills DgvOts with the open work orders and refreshes the mileage alert button. An empty cad
    ''' builds the default query; any other cad is run exactly as passed.
    ''' </summary>
    Public Sub VEROTS(ByVal cad As String)
        ' One clsBd instance serves both the grid fill and the alert count of this call.
        Dim Bd As New clsBd()
        ' Only an empty cad takes the default path below. A caller passing its own query also
        ' skips the location check, so the grid loads even when xloc_id is 0.
        If cad = "" Then
            ' With no location set, the method returns before either the grid or the alert count
            ' is loaded.
            If xloc_id = 0 Then Exit Sub
            ' Users at these three locations see open orders from every workshop, while everyone
            ' else sees only their own. ToUpper makes the match case-insensitive.
            If xlocal.ToUpper = "OPERACIONES" Or xlocal.ToUpper = "SISTEMAS" Or xlocal.ToUpper = "LOGISTICA" Then
                cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where Estado<>'OT Concluida' ORDER BY NroOt DESC"
            Else
                ' Each single quote in the workshop name is doubled so the name stays one SQL
                ' string literal, e.g. D'Or becomes D''Or.
                cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where Estado<>'OT Concluida' and taller='" & xlocal.Replace("'", "''") & "' ORDER BY NroOt DESC"
            End If

        End If
        ' A failure in either query ends the method here with an error message, leaving the
        ' alert button text as it was.
        Try
            If DgvOts.Rows.Count > 0 Then
                ' LLenarGridview receives the grid itself, so how the rows are bound is up to
                ' clsBd. Both branches pass the same arguments.
                Bd.LLenarGridview(DgvOts, cad)
            Else
                Bd.LLenarGridview(DgvOts, cad)
            End If
            Dim cantalertas As Integer
            ' cad is overwritten with the alert query once the grid has been loaded. Only
            ' V_AlertasKM rows with valorsemaforo above 1 are counted, one per non-null bus_id.
            cad = "SELECT  count(bus_id) FROM V_AlertasKM  where valorsemaforo > 1"
            ' Val turns an empty or non-numeric result into 0, so the count is 0 rather than an
            ' exception. A result of "12" gives 12.
            cantalertas = CInt(Val(Bd.buscarDato(cad)))

            ' The count appears in the caption. For example, 3 gives Control Mantenimiento
            ' Alertas:(3) and, being above 1, a red button.
            BtnAlertas.Text = "Control Mantenimiento Alertas:(" & CStr(cantalertas) & ")"
            ' Only counts above 1 turn the button red. Otherwise it is set back to its designer
            ' colour, SteelBlue, on each refresh.
            If cantalertas > 1 Then
                BtnAlertas.BackColor = Color.Red
            Else
                BtnAlertas.BackColor = Color.SteelBlue
            End If
        Catch ex As Exception
            ' The message box shows only the exception text. If the first fill failed, the grid
            ' keeps whatever it held before.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the main action buttons; nothing in this class shows them again.
    ''' </summary>
    Private Sub apargarbotones()
        btnots.Visible = False
        BtnPedidos.Visible = False
        BtnOrdDirecta.Visible = False
        BtnProyecciones.Visible = False
        BtnAlertas.Visible = False
        BtnVerAdicionales.Visible = False
    End Sub
    ''' <summary>
    ''' The buttons are hidden before the modal splash, so they stay hidden while it runs.
    ''' ActualizarTC runs only after the splash closes.
    ''' </summary>
    Private Sub MDIPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        apargarbotones()

        ' Splash1 opens FrmLogin modally from its Shown event, so by the time this modal call
        ' returns, the login dialog has closed as well.
        Splash1.ShowDialog()

        ActualizarTC()

    End Sub


    Private Sub ComponentesDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComponentesDeUnidadToolStripMenuItem.Click
        FrmRegUnidades.Show()
    End Sub

    Private Sub RegistroDeComprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarComprasToolStripMenuItem.Click
        FrmRegOC.Show()
    End Sub

    Private Sub RegistroDePedidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BtnPedidos.Click
        ' Both BtnPedidos and the RegistroPedidos menu item further down open the same
        ' FrmRegPedidos default instance.
        FrmRegPedidos.Show()
    End Sub

    Private Sub ControlD2Menu_Click(sender As Object, e As EventArgs) Handles ControlD2Menu.Click
        frmControlD2.Show()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the form closes. Disposing the default instance afterwards means the
    ''' next click gets a freshly created form rather than the old state.
    ''' </summary>
    Private Sub ArticulosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArticulosToolStripMenuItem.Click
        FrmRegistraArticulos.ShowDialog()
        FrmRegistraArticulos.Dispose()
    End Sub

    Private Sub ProveedoresMenuItem_Click(sender As Object, e As EventArgs) Handles ProveedoresMenuItem.Click
        ' This follows the same show, wait and dispose pattern as the articles form, so each
        ' opening starts from a new supplier form.
        FrmProveedor.ShowDialog()
        FrmProveedor.Dispose()
    End Sub

    Private Sub ConsultaDeOCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultasToolStripMenuItem.Click
        FrmConsultaOC.ShowDialog()
        FrmConsultaOC.Dispose()
    End Sub

    Private Sub DestinosMenuItem_Click(sender As Object, e As EventArgs) Handles DestinosMenuItem.Click
        ' A new instance opens on each click, so several windows can be open at once, all hosted
        ' inside this MDI window.
        Dim frmd As New frmdestinos
        ' Setting MdiParent before Show keeps the window inside this form's client area from its
        ' first display.
        frmd.MdiParent = Me
        frmd.Show()
    End Sub

    Private Sub TramosRutaMenuItem_Click(sender As Object, e As EventArgs) Handles TramosRutaMenuItem.Click
        ' Same per-click pattern as destinos: each click adds another route sections window as a
        ' child of this form.
        Dim FrmR As New frmRutatramos()
        FrmR.MdiParent = Me
        FrmR.Show()
    End Sub

    Private Sub IngresoProductosToolStripMenuItem_Click(sender As Object, e As EventArgs)
        FrmIngAlmacen.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause ties both the departures menu item and the route sheet item to this one
    ''' handler.
    ''' </summary>
    Private Sub PrgSalidasMenuItem_Click(sender As Object, e As EventArgs) Handles PrgSalidasMenuItem.Click, HojaDeRutaToolStripMenuItem.Click
        frmHojaruta.Show()
    End Sub

    Private Sub RegistroPedidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroPedidosToolStripMenuItem.Click
        FrmRegPedidos.Show()
    End Sub

    Private Sub RecepcionComprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecepcionComprasToolStripMenuItem.Click
        FrmIngAlmacen.Show()
    End Sub

    Private Sub GenerarOCToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GenerarOCToolStripMenuItem1.Click
        ' Only users at level 5 or 10 get the form. For any other level the click does nothing.
        If xnivel = 5 Or xnivel = 10 Then FrmRegOC2.Show()
    End Sub

    Private Sub RegFacturasToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' These flags are set on the shared default instance, so they persist when FrmIngAlmacen
        ' is later shown from the other menu items until that instance is disposed.
        FrmIngAlmacen.BtnIngAlmacen.Visible = False
        FrmIngAlmacen.BtnIngFacturacion.Visible = True
        FrmIngAlmacen.Show()
    End Sub

    Private Sub CentrosDeCostosMenuItem_Click(sender As Object, e As EventArgs) Handles CentrosDeCostosMenuItem.Click
        FrmCCosto.Show()
    End Sub

    Private Sub EstadosDeOrdenesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstadosDeOrdenesToolStripMenuItem.Click
        FrmEstadoOrden.Show()
    End Sub

    Private Sub EmpleadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroDePersonalToolStripMenuItem.Click
        frmEmpleados.Show()
    End Sub

    Private Sub RegistrarOTsMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarOTsMenuItem.Click
        FrmGeneraOT.Show()
    End Sub

    Private Sub btnAperturarOT_Click(sender As Object, e As EventArgs)
        FrmGeneraOT.Show()
    End Sub

    Private Sub btnAperturarOT_Click_1(sender As Object, e As EventArgs) Handles btnAperturarOT.Click
        ' This handler and the RegistrarOTs menu item both show the FrmGeneraOT default instance,
        ' so neither creates a second copy.
        FrmGeneraOT.Show()
    End Sub

    Private Sub btnots_Click(sender As Object, e As EventArgs) Handles btnots.Click
        Grouptaller1.Visible = True
        GroupTaller2.Visible = True
        ' The workshop group boxes become visible before loading. When xloc_id is 0, VEROTS("")
        ' returns early and they appear over a grid this click did not fill.
        VEROTS("")
    End Sub

    ''' <summary>
    ''' Refreshes the OT grid by plate (unless Ver Todos) and by concluded state, with VEROTS' workshop rule.
    ''' </summary>
    Private Sub FiltrarOts(sender As Object, e As EventArgs) Handles BtnVer.Click, TxtPlaca.TextChanged, ChkConcluida.CheckedChanged
        ' When ChkVer is checked, the typed plate is ignored and treated as empty, so only the
        ' concluded filter remains.
        Dim placa As String = IIf(ChkVer.Checked, "", TxtPlaca.Text)
        ' And binds tighter than Or, so this reads (not concluded and no plate) or no location.
        ' The default list is used when neither filter is set, and any filter is dropped when
        ' xloc_id is 0, in which case VEROTS itself loads nothing.
        If Not ChkConcluida.Checked And placa = "" Or xloc_id = 0 Then
            VEROTS("")
            Exit Sub
        End If
        Dim todos As Boolean = xlocal.ToUpper = "OPERACIONES" Or xlocal.ToUpper = "SISTEMAS" Or xlocal.ToUpper = "LOGISTICA"
        ' Only the = or <> sign is spliced into the text; plate, flag and workshop go as
        ' parameters. An empty plate gives %%, and isnull turns a null Placa into '' so such rows
        ' still match. For example, concluded checked and plate ABC selects Estado='OT Concluida'
        ' with Placa like %ABC%.
        DgvOts.DataSource = LlenarTabla("Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where Estado" &
            IIf(ChkConcluida.Checked, "=", "<>") & "'OT Concluida' and isnull(Placa,'') like @placa and (@todos=1 or taller=@taller) ORDER BY NroOt DESC",
            "@placa", "%" & placa & "%", "@todos", todos, "@taller", xlocal)
    End Sub

    Private Sub DgvOts_DoubleClick(sender As Object, e As EventArgs) Handles DgvOts.DoubleClick
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        TxtDiagnostico.Text = DgvOts.CurrentRow.Cells("Diagnostico").Value.ToString
        ' The OT number from the first column is kept in the Tag so BtnActualizar knows which row
        ' to write back.
        TxtDiagnostico.Tag = DgvOts.CurrentRow.Cells(0).Value
        ' Math.Min only ever moves the panel left, and only when its right edge would pass the
        ' client width. For example, Left 900, width 400 and a client width of 1200 give Left 800.
        GrpDiagnostico.Left = Math.Min(GrpDiagnostico.Left, ClientSize.Width - GrpDiagnostico.Width)
        GrpDiagnostico.Visible = True
        GrpDiagnostico.BringToFront()
    End Sub

    Private Sub BtnActualizar_Click(sender As Object, e As EventArgs) Handles BtnActualizar.Click
        ' The diagnosis text and the Tag's OT number go to the update as parameters. Afterwards
        ' the panel hides and VEROTS("") reloads with the default query, which drops any plate or
        ' concluded filter set through FiltrarOts.
        EjecutarSql("Update OrdenTrabajo Set ot_Diagnostico=@diag Where ot_id=@id", "@diag", TxtDiagnostico.Text, "@id", TxtDiagnostico.Tag)
        GrpDiagnostico.Visible = False
        VEROTS("")
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' The Tag keeps the old OT number, but the next double-click sets text and Tag together
        ' before the panel shows again.
        TxtDiagnostico.Text = ""
        GrpDiagnostico.Visible = False
    End Sub

    Private Sub DgvOts_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvOts.CellContentClick
    End Sub

    Private Sub mnuconsultaope_Click(sender As Object, e As EventArgs) Handles mnuconsultaope.Click
    End Sub

    Private Sub BtnAlertas_Click(sender As Object, e As EventArgs) Handles BtnAlertas.Click, ControlMMToolStripMenuItem.Click
        ' The alert button and the ControlMM menu item open the same form.
        FrmControlMante.Show()
    End Sub

    Private Sub BtnAlertaPrev_Click(sender As Object, e As EventArgs) Handles BtnAlertaPrev.Click
        FrmAlertaProgramada.Show()
    End Sub

    Private Sub BtnOrdDirecta_Click(sender As Object, e As EventArgs) Handles BtnOrdDirecta.Click
        FrmRegOC3.Show()
    End Sub

    Private Sub ConceptosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConceptosToolStripMenuItem.Click, ListadoActividadesSRLToolStripMenuItem.Click
        frmConceptos.Show()
    End Sub

    Private Sub MarcasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcasToolStripMenuItem.Click
        FrmMarca.Show()
    End Sub

    Private Sub TipoDeCambioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipoDeCambioToolStripMenuItem.Click
        FrmTipoCambio.Show()
    End Sub

    Private Sub ModelosDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModelosDeUnidadToolStripMenuItem.Click
        FrmModelo.Show()
    End Sub

    Private Sub ClientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientesToolStripMenuItem.Click
        FrmClienteNew.Show()
    End Sub

    Private Sub RegistrosDeGastosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrosDeGastosToolStripMenuItem.Click
        FrmEgresos.Show()
    End Sub

    Private Sub ToleranciaCeroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToleranciaCeroToolStripMenuItem.Click, BtnVerAdicionales.Click
        ' Two event sources share this handler: the Tolerancia Cero menu item and the
        ' BtnVerAdicionales button that is hidden at load.
        FrmVencimientosUnidades.Show()
    End Sub

    Private Sub RegLiquidacionesAgenciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegLiquidacionesAgenciaToolStripMenuItem.Click
        FrmLiquidaciones.Show()
    End Sub

    Private Sub AsistenciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsistenciaToolStripMenuItem.Click
        FrmAsistencia.Show()
    End Sub

    Private Sub ProgramacionPlanMantenimientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramacionPlanMantenimientoToolStripMenuItem.Click, BtnProyecciones.Click
        ' BtnProyecciones, also hidden at load, shares this handler with the maintenance plan menu
        ' item.
        FrmConsultaVencimientosvb.Show()
    End Sub

    Private Sub MovimientoInventarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientoInventarioToolStripMenuItem.Click
        FrmMovInventario.Show()
    End Sub

    Private Sub TrasladoDeRepuestosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrasladoDeRepuestosToolStripMenuItem.Click
        FrmGuiaTraslado.Show()
    End Sub

    Private Sub RegistroCombustibleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroCombustibleToolStripMenuItem.Click
        FrmRptCombustible.Show()
    End Sub

    Private Sub ProgramarMantenimientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramarMantenimientoToolStripMenuItem.Click
        FrmProgMant.Show()
    End Sub

    Private Sub ImportarKMsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarKMsToolStripMenuItem.Click
        FrmRegistroKM.Show()
    End Sub

    Private Sub Tolerancia0ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tolerancia0ToolStripMenuItem.Click
        FrmConsultaMTC.Show()
    End Sub

    Private Sub KardexPromedioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KardexPromedioToolStripMenuItem.Click
        FrmKardex.Show()
    End Sub

    Private Sub CostosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CostosToolStripMenuItem.Click
        FrmReportCC.Show()
    End Sub

    Private Sub KardexSaldosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KardexSaldosToolStripMenuItem.Click
        FrmKardexSaldos.Show()
    End Sub

    Private Sub KardexCostoDeVentaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KardexCostoDeVentaToolStripMenuItem.Click
        FrmKardexCostoVenta.Show()
    End Sub

    Private Sub CuentasSistContableToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CuentasSistContableToolStripMenuItem.Click
        frmCargaSistcont.Show()
    End Sub

    Private Sub UnidadesMenuItem_Click(sender As Object, e As EventArgs) Handles UnidadesMenuItem.Click
        frmconsultaUnidad.Show()
    End Sub

    Private Sub HistoricoDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoricoDeUnidadToolStripMenuItem.Click
        frmHistoricoBus.Show()
    End Sub

    Private Sub ActividadesPendientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActividadesPendientesToolStripMenuItem.Click
        FrmActividadPendiente.Show()
    End Sub

    Private Sub HistoricoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoricoToolStripMenuItem.Click
        FrmHistorico.Show()
    End Sub

    Private Sub ReporteDeGatosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReporteDeGatosToolStripMenuItem.Click
        FrmConsultaGastos.Show()
    End Sub

    Private Sub ReporteDeComprasTallerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReporteDeComprasTallerToolStripMenuItem.Click
        frmCCompras.Show()
    End Sub

    Private Sub SalidaDeRepuestoEnGeneralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalidaDeRepuestoEnGeneralToolStripMenuItem.Click, GastosMensualesXUnidadToolStripMenuItem.Click
        ' Two different menu items, general parts issue and monthly expenses per unit, both open
        ' FrmConsultaDespacho.
        FrmConsultaDespacho.Show()
    End Sub

    Private Sub SalidaDeRepuestosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalidaDeRepuestosToolStripMenuItem.Click
        FrmSalidarepuestos.Show()
    End Sub

    Private Sub ComprasPorUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprasPorUnidadToolStripMenuItem.Click
        FrmComprasUnidad.Show()
    End Sub

    Private Sub CostoDeMantenimientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CostoDeMantenimientoToolStripMenuItem.Click
        frmReporteSalidaAlmacen.Show()
    End Sub

    Private Sub LocalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocalesToolStripMenuItem.Click
        FrmConsultaLocales.Show()
    End Sub

    Private Sub DevolucionesVueltosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DevolucionesVueltosToolStripMenuItem.Click
        FrmDevolucion.Show()
    End Sub

    Private Sub ClasesDeArticuloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClasesDeArticuloToolStripMenuItem.Click
        FrmClaseArticulos.ShowDialog()
        FrmClaseArticulos.Dispose()
    End Sub

    Private Sub DespachoInternoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DespachoInternoToolStripMenuItem.Click
        Dim cls As New clsBd
        ' Title and movement list are set on the default instance before ShowDialog, so the dialog
        ' opens with them. The Dispose after it means the next opening loads them again on a new
        ' form.
        FrmAsignacionArticulos.lbtitulo.Text = "SALIDA DE EXISTENCIAS"
        ' The combo gets the inventory movement types whose TIPOINV_MOV is 2, leaving out any
        ' whose tipoinv_codSunat is 10.
        cls.LlenarCBO(FrmAsignacionArticulos.CboMovimiento, "SELECT TipoInv_Nombre From TipoInventario WHERE TIPOINV_MOV=2 and tipoinv_codSunat <>10")
        FrmAsignacionArticulos.ShowDialog()
        FrmAsignacionArticulos.Dispose()
    End Sub

    Private Sub UsuariosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsuariosToolStripMenuItem.Click
        FrmUsuarios.Show()
    End Sub

    Private Sub ConsultaComprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaComprasToolStripMenuItem.Click
        frmConsultaCompras.Show()
    End Sub

    ''' <summary>
    ''' The item is created in code with its caption and Name. WithEvents lets the Handles clause
    ''' below attach to this field's Click.
    ''' </summary>
    Friend WithEvents ComprasToolStripMenuItem As New ToolStripMenuItem("Compras") With {.Name = "ComprasToolStripMenuItem"}

    Private Sub ComprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprasToolStripMenuItem.Click
        FrmCompras.Show()
    End Sub

    Private Sub btnEditarOT_Click(sender As Object, e As EventArgs) Handles btnEditarOT.Click
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        FrmGeneraOT.Show()
        ' Show runs first, so the form's Load has already run when the OT number is written. The
        ' search is then called directly, with this button's sender and arguments.
        FrmGeneraOT.TxtIDOT.Text = DgvOts.CurrentRow.Cells(0).Value
        FrmGeneraOT.BtnBusca_Click(sender, e)
    End Sub

    ''' <summary>Opens the activities of the OT row; a form left open for another OT is replaced.</summary>
    Private Sub btnactividad_Click(sender As Object, e As EventArgs) Handles btnactividad.Click
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        ' Disposing the default instance makes the next reference to FrmOTActividad build a new
        ' form, which the lines below then fill before showing.
        FrmOTActividad.Dispose()
        FrmOTActividad.lblot.Text = DgvOts.CurrentRow.Cells(0).Value
        ' Prefixing "" turns a null cell into an empty label instead of failing on DBNull.
        FrmOTActividad.lblunidad.Text = "" & DgvOts.CurrentRow.Cells("Unidad").Value
        FrmOTActividad.Lblplaca.Text = "" & DgvOts.CurrentRow.Cells("Placa").Value
        FrmOTActividad.lblmodelo.Text = "" & DgvOts.CurrentRow.Cells("Modelo").Value
        ' Column 3 is bus_id in the column order the OT queries select: NroOt, FechaIng, TipoMan,
        ' bus_id.
        FrmOTActividad.lblbusid.Text = DgvOts.CurrentRow.Cells(3).Value
        FrmOTActividad.Show()
    End Sub

    Private Sub btnImprimirOT_Click(sender As Object, e As EventArgs) Handles btnImprimirOT.Click
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        Dim rep As New RepOTPreliminar
        ' The report gets the OT number of the selected row, taken from the first grid column,
        ' before it is shown.
        rep.nroOT = DgvOts.CurrentRow.Cells(0).Value
        rep.Show()
    End Sub

    Private Sub BtnRepuestos_Click(sender As Object, e As EventArgs) Handles BtnRepuestos.Click
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        ' Same dispose-then-fill pattern as the activities form, so the parts form opens for the
        ' current row's OT and unit.
        FrmOTRepuestos.Dispose()
        FrmOTRepuestos.ot = DgvOts.CurrentRow.Cells(0).Value
        FrmOTRepuestos.unidad = "" & DgvOts.CurrentRow.Cells("Unidad").Value
        FrmOTRepuestos.Show()
    End Sub

    Friend WithEvents EstadisticasMantToolStripMenuItem As New ToolStripMenuItem("Estadistica de Mantenimientos") With {.Name = "EstadisticasMantToolStripMenuItem"}

    Private Sub EstadisticasMantToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstadisticasMantToolStripMenuItem.Click
        FrmDashboard.Show()
    End Sub

    ''' <summary>
    ''' These three menu items are also created in code, like the ones above, each with a Name
    ''' matching its field.
    ''' </summary>
    Friend WithEvents ConsultaKmsToolStripMenuItem As New ToolStripMenuItem("Consulta de Kilometrajes") With {.Name = "ConsultaKmsToolStripMenuItem"}
    Friend WithEvents ConsultaCombustibleToolStripMenuItem As New ToolStripMenuItem("Consulta de Combustible") With {.Name = "ConsultaCombustibleToolStripMenuItem"}
    Friend WithEvents IdentificadoresToolStripMenuItem As New ToolStripMenuItem("Identificadores") With {.Name = "IdentificadoresToolStripMenuItem"}

    Private Sub ConsultaKmsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaKmsToolStripMenuItem.Click
        FrmConsultaKms.Show()
    End Sub

    Private Sub ConsultaCombustibleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaCombustibleToolStripMenuItem.Click
        frmconsultad2.Show()
    End Sub

    Private Sub IdentificadoresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IdentificadoresToolStripMenuItem.Click
        frmIdentificador.Show()
    End Sub

    ''' <summary>Gives every article its stock row in each active warehouse where it has none (spArtAlm_insert, as FrmRegistraArticulos does for a new one).</summary>
    Private Sub CrearInventarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrearInventarioToolStripMenuItem.Click
        ' Every active warehouse is paired with every article, keeping only pairs with no
        ' ArticuloAlmacen row. For example, 2 articles and 3 warehouses, with one article already
        ' stocked in all three, give 3 pairs.
        Dim faltan As DataTable = LlenarTabla("Select a.art_id,l.loc_id From Articulos a, Locales l Where l.loc_TipoArea='Almacen' And l.loc_estado='Activo'" &
            " And Not Exists (Select 1 From ArticuloAlmacen x Where x.ArtAlm_Art_id=a.art_id And x.ArtAlm_Alm_id=l.loc_id)")
        For Each r As DataRow In faltan.Rows
            ' There is one stored procedure call per missing pair, passing the article as r(0) and
            ' the warehouse as r(1).
            EjecutarSql("Exec spArtAlm_insert @art,@alm", "@art", r(0), "@alm", r(1))
        Next
        ' The count shown is the number of pairs found, which is the number of calls made above.
        MsgBox("Filas de inventario creadas: " & faltan.Rows.Count, MsgBoxStyle.Information, "Crear Inventario")
    End Sub

    Friend WithEvents FacturaALetrasToolStripMenuItem As New ToolStripMenuItem("Factura a Letras") With {.Name = "FacturaALetrasToolStripMenuItem"}

    Private Sub FacturaALetrasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacturaALetrasToolStripMenuItem.Click
        FrmFacLetras.Show()
    End Sub

    Private Sub btnDespacho_Click(sender As Object, e As EventArgs) Handles btnDespacho.Click
        If DgvOts.CurrentRow Is Nothing Then Exit Sub
        ' Same dispose-then-fill pattern as the parts form, here for the dispatch guide of the
        ' selected OT.
        FrmGuiaDespacho.Dispose()
        FrmGuiaDespacho.ot = DgvOts.CurrentRow.Cells(0).Value
        FrmGuiaDespacho.unidad = "" & DgvOts.CurrentRow.Cells("Unidad").Value
        FrmGuiaDespacho.Show()
    End Sub

    Friend WithEvents ResumenDeAdicionalesToolStripMenuItem As New ToolStripMenuItem("Resumen de Adicionales") With {.Name = "ResumenDeAdicionalesToolStripMenuItem"}

    Private Sub ResumenDeAdicionalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResumenDeAdicionalesToolStripMenuItem.Click
        FrmResAdicionales.Show()
    End Sub

End Class
