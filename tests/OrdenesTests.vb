' Work orders, their activities, report and parts, alerts, statistics and history.
Friend Module DatosOt
    ''' <summary>
    ''' A new clsBd is returned on every read, so each cls call in these tests works through its own
    ''' instance and none is kept between calls.
    ''' </summary>
    Friend ReadOnly Property cls As clsBd
        Get
            Return New clsBd
        End Get
    End Property

    ''' <summary>Bus 901 (model 900) with its driver 901 and mechanics 902/903, OT 900 open on it with one activity done and one programmed.</summary>
    Sub Preparar()
        ' Limpiar runs first, so rows left by an earlier run cannot clash with the fixed ids
        ' inserted here. The statements then run one at a time in the listed order.
        Limpiar()
        ' Every row uses an id of 900 or above, the same limit Limpiar deletes by. OT 900 gets one
        ' FINALIZADO activity and one PROGRAMADO activity, and the concluding test depends on that
        ' pending one to be refused first.
        For Each s In {"Insert ModeloBus Values (900,'ModPrueba','Activo')",
                "Insert T_Buses (bus_id,bus_nro,bus_placa,bus_mod_id,bus_estado) Values (901,'901','ZZ9-901',900,'OPERATIVO')",
                "Insert T_Empleados (emp_id,emp_apellidos,emp_nombres,emp_carg_id,emp_estado) Values (901,'Conductor','Prueba',1,'Activo'),(902,'Mecanico','Prueba',2,'Activo'),(903,'Ayudante','Prueba',2,'Activo')",
                "Insert OrdenTrabajo Values (900,'20260105 08:00',1,901,901,902,'19000101','Revision 5000','','Admin','OT Aperturada',150000,6,0,0,'')",
                "Insert Alertas Values (900,900,901,1,'20260105')",
                "Insert Conceptos Values (900,'Engrase prueba',1,1,'','Activo',60,'PM'),(901,'Frenos prueba',1,2,'','Activo',90,'MC'),(902,'Alineado prueba',1,3,'','Activo',30,'MCP')",
                "Insert PlanManteModelo Values (900,900,1,900,5000),(901,900,2,1,10000),(902,900,9,902,20000)",
                "Insert OTActividades (Act_Ot_Id,Act_pm_id,Act_Concepto_id,Act_Cantidad,Act_FecInicio,Act_FecTermino,Act_Observacion,Act_Estado,Act_Comodin1,Act_KmMax,Act_TiempoEjec) Values (900,1,900,1,'20260105','20260105','','FINALIZADO',1,0,1.5),(900,10,901,1,'20260105','19000101','','PROGRAMADO',1,0,0)"}
            cls.actualizaDato(s)
        Next
    End Sub

    ''' <summary>Dispatch note 900 (2 oil filters) and service order 900 (disc grinding), both for OT 900.</summary>
    Sub PrepararRepuestos()
        ' Needs Preparar to have run, since every row refers to OT 900 or bus 901. The inventory
        ' line of 2 units at 45 reappears in the report as 90.00, and the order detail of 1 unit
        ' at 350 reappears as 350.00.
        For Each s In {"Insert MovInventario (movinv_id,movinv_fecha,movinv_motivo_id,movinv_operacion,movinv_numdoc,movinv_ot_id,movinv_cc_id,movinv_loc_origen,movinv_estado,movinv_observa) Values (900,'20260106',2,2,'GS-900',900,3,8,'Activo','para OT 900')",
                "Insert Inventario (inv_id,inv_alm_id,inv_doc_id,inv_fecha,inv_tipoinv_id,inv_art_id,inv_cantidad,inv_precio,inv_tpmoneda,inv_bus_id) Values (900,8,900,'20260106',2,1,2,45,0,901)",
                "Insert PedidosTaller (ped_id,ped_ot_id,ped_fechasol,ped_cc_id,ped_bus_id,ped_loc_id,ped_tipopedido,ped_estado) Values (900,900,'20260107',3,901,6,'Servicio','AUTORIZADO')",
                "Insert DTPedidosTaller (dtp_ped_id,dtp_oc,dtp_art_id,dtp_cantsol,dtp_cantcomp,dtp_precio,dtp_estado) Values (900,0,4,1,1,350,'AUTORIZADO')"}
            cls.actualizaDato(s)
        Next
    End Sub

    ''' <summary>
    ''' Rows that refer to others are deleted before the rows they refer to: details before orders,
    ''' inventory before movements, activities and alerts before the OT, and model data last.
    ''' Activities are also matched by concept id, so rows that any OT attached to a test concept
    ''' are removed too.
    ''' </summary>
    Sub Limpiar()
        For Each s In {"DTPedidosTaller Where dtp_ped_id>=900", "PedidosTaller Where ped_id>=900", "Inventario Where inv_id>=900", "MovInventario Where movinv_id>=900",
                "OTActividades Where Act_Ot_Id>=900 Or Act_Concepto_id>=900", "DetAlerta Where detalert_alert_id>=900", "Alertas Where alert_otid>=900",
                "MasResponsables Where resp_ot_id>=900", "historicoMant Where hm_bus_id>=900", "MonitorMante Where mmant_bus_id>=900", "ControlKM Where ckm_bus_id>=900",
                "OrdenTrabajo Where ot_id>=900", "T_Buses Where bus_id>=900", "T_Empleados Where emp_id>=900", "PlanManteModelo Where pmm_id>=900",
                "Conceptos Where concepto_id>=900", "ModeloBus Where mod_id>=900"}
            cls.actualizaDato("Delete " & s)
        Next
    End Sub

    ''' <summary>Starts the main window as Admin, opens the OT board and selects the row of OT ot.</summary>
    Function Tablero(Optional ot As Integer = 0) As MDIPrincipal
        ' The workshop passed here is the one later read back as Taller on OTs saved through the
        ' forms.
        Arrancar("Admin", "123456789", "Sistemas")
        Dim mdi = Formas.MDIPrincipal
        mdi.btnots.PerformClick()
        ' First throws if OT ot is not on the board. Column 1 becomes the current cell, and that
        ' selected row is what the board buttons used by the tests then act on.
        If ot > 0 Then mdi.DgvOts.CurrentCell = mdi.DgvOts.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = ot).Cells(1)
        Return mdi
    End Function

    ''' <summary>
    ''' Only ids of 900 and above are kept, so OTs already in the database do not affect the
    ''' assertions. The order is the grid's: for example {901, 900} after a new OT is opened, and
    ''' empty once OT 900 is concluded.
    ''' </summary>
    Function OtsDelTablero() As List(Of Integer)
        Return Formas.MDIPrincipal.DgvOts.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).Where(Function(n) n >= 900).ToList()
    End Function
End Module

' Open an OT, edit and conclude it.
Public Class OrdenTrabajoTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so login and the fixture rows are set up again
    ''' before every test.
    ''' </summary>
    Public Sub New()
        Entrar()
        Preparar()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test whether it passed or failed. The form references are
    ''' dropped before Limpiar removes the rows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmGeneraOT = Nothing
        Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' A new OT gets id 901, the next one after the fixture. The second mechanic added with
    ''' BtnAgregar is stored in MasResponsables, not on the OT row, and saving also creates an alert
    ''' for the bus.
    ''' </summary>
    <Fact>
    Public Sub AperturarOtGuardaSusTecnicosYSuAlerta()
        Dim mdi = Tablero()
        mdi.btnAperturarOT.PerformClick()
        Dim f = Formas.FrmGeneraOT
        f.BtnNuevo.PerformClick()
        Assert.Equal("OT Aperturada", f.CboEstado.Text)
        f.CboUnidad.Text = "901"
        f.CboMantenimiento.Text = "Correctivo"
        f.CboConductor.Text = "Conductor Prueba"
        f.CboMecanico.Text = "Mecanico Prueba"
        f.TxtKm.Text = "150250"
        f.TxtObserv.Text = "Ruido en caja"
        f.CboMecanico2.Text = "Ayudante Prueba"
        f.BtnAgregar.PerformClick()
        f.BtnGuardar.PerformClick()
        Assert.Equal("901", f.TxtIDOT.Text)
        Dim ot = cls.LlenarDT("Select NroBus,TManten,Conductor,Mecanico,Taller,Km,Comenta,Estado From V_OrdenTrabajo Where ID=901").Rows(0)
        ' Km comes back with two decimals, so the typed 150250 reads 150250.00. Taller is the
        ' login workshop, not a field filled on the form.
        Assert.Equal({"901", "Correctivo", "Conductor Prueba", "Mecanico Prueba", "Sistemas", "150250.00", "Ruido en caja", "OT Aperturada"}, ot.ItemArray.Select(Function(x) CStr(x)))
        Assert.Equal(903, cls.buscarDato("Select resp_emp_id From MasResponsables Where resp_ot_id=901"))
        Assert.Equal(901, cls.buscarDato("Select alert_bus_id From Alertas Where alert_otid=901"))
        ' The new OT appears on the board ahead of OT 900.
        Assert.Equal({901, 900}, OtsDelTablero())
    End Sub

    ''' <summary>
    ''' Two separate refusals: an unknown unit number, and then a known unit with an empty km.
    ''' Neither attempt may write an OT.
    ''' </summary>
    <Fact>
    Public Sub UnaUnidadNoRegistradaNoSeGuarda()
        Tablero().btnAperturarOT.PerformClick()
        Dim f = Formas.FrmGeneraOT
        f.BtnNuevo.PerformClick()
        f.CboUnidad.Text = "999"
        f.CboMantenimiento.Text = "Correctivo"
        f.TxtKm.Text = "1000"
        ' Only the unit check is expected to fire, so the list holds that one text and no other.
        Assert.Equal({"Unidad no Registrada Verifique"}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        f.CboUnidad.Text = "901"
        f.CboConductor.Text = "Conductor Prueba"
        f.CboMecanico.Text = "Mecanico Prueba"
        f.TxtKm.Text = ""
        ' Exactly one message is expected for the missing km; its text is not compared.
        Assert.Single(ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        Assert.Equal(0, cls.buscarDato("Select count(*) From OrdenTrabajo Where ot_id>900"))
    End Sub

    <Fact>
    Public Sub ConcluirEsperaQueTodasLasActividadesEstenFinalizadas()
        ' These columns are set before the form opens, so that the final check shows a save
        ' through the form keeps their values.
        cls.actualizaDato("Update OrdenTrabajo Set ot_horomet=1200, ot_cliente='Minera Norte' Where ot_id=900")
        Dim mdi = Tablero(900)
        mdi.btnEditarOT.PerformClick()
        Dim f = Formas.FrmGeneraOT
        Assert.Equal("901", f.CboUnidad.Text)
        Assert.Equal("Revision 5000", f.TxtObserv.Text)
        f.BtnModificar.PerformClick()
        ' The refusal happens as soon as the state changes, not at save, because activity 10 is
        ' still PROGRAMADO; the combo then returns to OT Aperturada.
        Assert.Equal({"Aun no puede Finalizar la OT tiene pendiente Actividades"}, ConMensajes(Sub() f.CboEstado.Text = "OT Concluida"))
        Assert.Equal("OT Aperturada", f.CboEstado.Text)
        ' The activities are finished directly in the database while the form is still open. The
        ' next state change passes, so the pending check reads the current rows each time.
        cls.actualizaDato("Update OTActividades Set Act_Estado='FINALIZADO' Where Act_Ot_Id=900")
        Assert.Empty(ConMensajes(Sub() f.CboEstado.Text = "OT Concluida"))
        f.TxtKm.Text = "150300"
        f.BtnGuardar.PerformClick()
        Assert.Equal("OT Concluida", cls.buscarDatostr("Select ot_estado From OrdenTrabajo Where ot_id=900"))
        Assert.Equal({"1200.00", "Minera Norte"}, cls.LlenarDT("Select ot_horomet,ot_cliente From OrdenTrabajo Where ot_id=900").Rows(0).ItemArray.Select(Function(x) CStr(x)))
        ' The history row for plan item 1 takes the km typed before saving, 150300, not the
        ' opening km of 150000.
        Assert.Equal(150300, cls.buscarDato("Select hm_km From historicoMant Where hm_ot_id=900 And hm_pm_id=1"))
        ' A concluded OT leaves the board, so no OT numbered 900 or above remains listed.
        Assert.Empty(OtsDelTablero())
    End Sub
End Class

' Plan an OT's activities (FrmOTActividad, FrmBuscarActividad, FrmOTdetalleAct, FrmCronometroActividad).
Public Class ActividadesOtTests
    Implements IDisposable

    Public Sub New()
        Entrar()
        Preparar()
    End Sub

    ''' <summary>
    ''' Drops the references to the four forms this class opens, then removes the rows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmBuscarActividad = Nothing
        Formas.FrmOTActividad = Nothing
        Formas.FrmOTdetalleAct = Nothing
        Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' Returns one named column as text for every grid row, in display order, so the asserts also
    ''' check row order.
    ''' </summary>
    Private Function Columna(dgv As DataGridView, col As String) As List(Of String)
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>
    ''' MonitorMante for plan 2 starts at 1 and 140000. Adding the MP-B plan sets it to 4 and to the
    ''' OT's km of 150000, and gives alert 900 a detail row for plan 2.
    ''' </summary>
    <Fact>
    Public Sub ElPlanDelModeloAgregaSusActividadesYCierraLaAlerta()
        cls.actualizaDato("Insert MonitorMante (mmant_bus_id,mmant_pm_id,mmant_sem_id,mmant_km,mmant_fecha) Values (901,2,1,140000,'20250101')")
        Tablero(900).btnactividad.PerformClick()
        Dim f = Formas.FrmOTActividad
        Assert.Equal({"Engrase prueba", "Frenos prueba"}, Columna(f.DgvDatos, "Actividad"))
        f.btnagregar.PerformClick()
        Dim b = Formas.FrmBuscarActividad
        ' The items are sorted before comparing, so only the set of plans offered is checked, not
        ' the combo's order.
        Assert.Equal({"MC", "MCP", "MP-A", "MP-B"}, b.CboPlan.Items.Cast(Of String).OrderBy(Function(x) x))
        b.CboPlan.Text = "MP-B"
        b.BtnLlenarActividad.PerformClick()
        ' MP-B lists the activities of the model plan for it, including concept 1 from plan row
        ' 901, a concept that exists outside these test rows.
        Assert.Equal({"Engrase prueba", "Cambio de aceite de motor"}, Columna(b.DgvActividades, "Actividad"))
        b.BtnAgregar.PerformClick()
        ' Added activities go after the existing two, so Engrase prueba appears twice, and each
        ' new row starts as PROGRAMADO.
        Assert.Equal({"Engrase prueba", "Frenos prueba", "Engrase prueba", "Cambio de aceite de motor"}, Columna(f.DgvDatos, "Actividad"))
        Assert.Equal({"FINALIZADO", "PROGRAMADO", "PROGRAMADO", "PROGRAMADO"}, Columna(f.DgvDatos, "Estado"))
        Assert.Equal({4, 150000}, cls.LlenarDT("Select mmant_sem_id,mmant_km From MonitorMante Where mmant_bus_id=901 And mmant_pm_id=2").Rows(0).ItemArray.Select(Function(x) CInt(x)))
        Assert.Equal(2, cls.buscarDato("Select detalert_pm_id From DetAlerta Where detalert_alert_id=900"))
    End Sub

    ''' <summary>
    ''' For MC the list is filled through a search box that matches part of the name regardless of
    ''' case, so "frenos pr" finds Frenos prueba.
    ''' </summary>
    <Fact>
    Public Sub UnCorrectivoSeBuscaPorNombreYSeElimina()
        Tablero(900).btnactividad.PerformClick()
        Dim f = Formas.FrmOTActividad
        f.btnagregar.PerformClick()
        Dim b = Formas.FrmBuscarActividad
        b.CboPlan.Text = "MC"
        ' Adding before the list is filled is refused with a request to choose an activity.
        Assert.Equal({"Seleccione una Actividad"}, ConMensajes(Sub() b.BtnAgregar.PerformClick()))
        b.BtnLlenarActividad.PerformClick()
        Assert.True(b.TxtBusca.Visible)
        b.TxtBusca.Text = "frenos pr"
        Assert.Equal({"Frenos prueba"}, Columna(b.DgvActividades, "Actividad"))
        b.BtnAgregar.PerformClick()
        ' The Pendiente filter hides the finished Engrase prueba and leaves the two MC rows: the
        ' original Frenos prueba and the copy just added.
        f.RdbPendiente.Checked = True
        Assert.Equal({"MC", "MC"}, Columna(f.DgvDatos, "TipoPlan"))
        f.DgvDatos.CurrentCell = f.DgvDatos.Rows(1).Cells(1)
        ' Deleting asks for confirmation; the Yes answer leads to a second message that reports
        ' the deletion.
        Assert.Equal({"Desea Elminar Actividad Seleccionada?", "Actividad Eliminada"}, ConMensajes(Sub() f.BtnEliminar.PerformClick(), DialogResult.Yes))
        Assert.Equal({"Frenos prueba"}, Columna(f.DgvDatos, "Actividad"))
        ' With no activity listed, Eliminar deletes none that is hidden.
        f.RdbProceso.Checked = True
        Assert.Empty(ConMensajes(Sub() f.BtnEliminar.PerformClick(), DialogResult.Yes))
        f.RdbPendiente.Checked = True
        Assert.Equal({"Frenos prueba"}, Columna(f.DgvDatos, "Actividad"))
    End Sub

    ''' <summary>
    ''' Saving the detail form writes the observation and hours without changing the state. The
    ''' stopwatch then moves the activity to Proceso and then to FINALIZADO.
    ''' </summary>
    <Fact>
    Public Sub ElDetalleYElCronometroRegistranLaActividad()
        Tablero(900).btnactividad.PerformClick()
        Dim f = Formas.FrmOTActividad
        f.DgvDatos.CurrentCell = f.DgvDatos.Rows(1).Cells(1)
        ' Raises the grid's double click through OnDoubleClick, as a user double click on row 1
        ' would.
        Disparar(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
        Dim d = Formas.FrmOTdetalleAct
        Assert.Equal("Frenos prueba", d.txtactividad.Text)
        d.TxtObserva.Text = "Pastillas gastadas"
        d.TxtHoras.Text = "2.5"
        d.BtnGuardar.PerformClick()
        Assert.Equal({"Pastillas gastadas", "2.50"}, cls.LlenarDT("Select Observacion,Tiempo_Ejec From V_OTActividades Where OT=900 And Estado='PROGRAMADO'").Rows(0).ItemArray.Select(Function(x) CStr(x)))
        ' EstadoT shows Pendiente while the activity is PROGRAMADO; after the stopwatch run it
        ' shows Terminado.
        Assert.Equal("Pendiente", f.DgvDatos.Rows(1).Cells("EstadoT").Value)
        f.DgvDatos.CurrentCell = f.DgvDatos.Rows(1).Cells("EstadoT")
        ' Clicking the EstadoT cell of row 1 opens FrmCronometroActividad, and the second lambda
        ' works on that open dialog.
        ConDialogo(Of FrmCronometroActividad)(Sub() Disparar(f.DgvDatos, "OnCellContentClick", New DataGridViewCellEventArgs(f.EstadoT.Index, 1)),
            Sub(c)
                c.btnIniciar.PerformClick()
                ' Starting the stopwatch shows the 2.50 hours already saved from the detail form
                ' and puts the activity in Proceso in the database at once.
                Assert.Equal("2.50", c.LblTiempo.Text)
                Assert.Equal("Proceso", cls.buscarDatostr("Select Estado From V_OTActividades Where OT=900 And Actividad='Frenos prueba'"))
                ConMensajes(Sub() c.BtnStop.PerformClick(), DialogResult.Yes)
                c.BtnCerrar.PerformClick()
            End Sub)
        ' Skip(1) leaves out the first activity, which was already finished, so both columns are
        ' checked only for the timed one.
        Assert.Equal({"FINALIZADO", "Terminado"}, Columna(f.DgvDatos, "Estado").Skip(1).Concat(Columna(f.DgvDatos, "EstadoT").Skip(1)))
    End Sub
End Class

' Activity concepts, program a corrective maintenance.
Public Class ConceptosYProgramacionTests
    Implements IDisposable

    Public Sub New()
        Entrar()
        Preparar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.frmConceptos = Nothing
        Formas.FrmProgMant = Nothing
        Formas.FrmGeneraOT = Nothing
        Formas.MDIPrincipal = Nothing
        ' Activities with OT id 0 are removed here, because Limpiar only reaches them when their
        ' concept id is 900 or above.
        cls.actualizaDato("Delete OTActividades Where Act_Ot_Id=0")
        Limpiar()
    End Sub

    ''' <summary>
    ''' Typing 90 minutes shows as 01:30:00 before saving. The saved concept is then found by name
    ''' and edited again through the form's search.
    ''' </summary>
    <Fact>
    Public Sub UnConceptoNuevoSeGuardaYSeModifica()
        Tablero().ConceptosToolStripMenuItem.PerformClick()
        Dim f = Formas.frmConceptos
        f.cmdNuevo.PerformClick()
        f.txtnombre.Text = "Cambio de faros prueba"
        f.cboArea.Text = "Electricidad"
        f.cboSistema.Text = "Electrico"
        f.CboTMante.Text = "Correctivo"
        f.cboEstado.Text = "Activo"
        f.TxtTmpEjec.Text = "90"
        Assert.Equal("01:30:00", f.LblHoras.Text)
        f.btnGuardar.PerformClick()
        Dim id = cls.buscarDato("Select concepto_id From V_Conceptos Where Nombre='Cambio de faros prueba'")
        Assert.Equal({"Electricidad", "Electrico", "Correctivo", "90"}, cls.LlenarDT("Select AreaTaller,Sistema,Mantenimiento,Tiempo From V_Conceptos Where concepto_id=" & id).Rows(0).ItemArray.Select(Function(x) CStr(x)))
        ' Typing part of the name loads the saved concept, so lblId must match the id the query
        ' found.
        f.txtdato.Text = "faros prueba"
        Assert.Equal(CStr(id), f.lblId.Text)
        f.btnModificar.PerformClick()
        f.txtnombre.Text = "Cambio de faros delanteros prueba"
        f.CboTMante.Text = "Correctivo Prg"
        f.btnGuardar.PerformClick()
        ' Tiempo stays at 90 because only the name and the maintenance type were changed.
        Assert.Equal({"Cambio de faros delanteros prueba", "Correctivo Prg", "90"}, cls.LlenarDT("Select Nombre,Mantenimiento,Tiempo From V_Conceptos Where concepto_id=" & id).Rows(0).ItemArray.Select(Function(x) CStr(x)))
    End Sub

    ''' <summary>
    ''' After choosing plate and area, a double click schedules Alineado prueba for the unit, and a
    ''' second double click on the same row is refused as already scheduled.
    ''' </summary>
    <Fact>
    Public Sub ProgramarMantenimientoCreaLaOtConSusActividades()
        Dim mdi = Tablero()
        mdi.ProgramarMantenimientoToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmProgMant
        f.CboPlaca.Text = "ZZ9-901"
        f.CboArea.Text = "Mecanica"
        f.DgvActividades.CurrentCell = f.DgvActividades.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Actividad").Value = "Alineado prueba").Cells(0)
        Disparar(f.DgvActividades, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Actividad ya esta Programada para esta Unidad"}, ConMensajes(Sub() Disparar(f.DgvActividades, "OnDoubleClick", EventArgs.Empty)))
        ' Saving creates OT 901 as Correctivo Prg with state OT _Programada, in the login
        ' workshop.
        f.BtnGuardar.PerformClick()
        Assert.Equal("901", f.TxtIDOT.Text)
        Assert.Equal({"Correctivo Prg", "901", "OT _Programada", "Sistemas"}, cls.LlenarDT("Select TManten,NroBus,Estado,Taller From V_OrdenTrabajo Where ID=901").Rows(0).ItemArray.Select(Function(x) CStr(x)))
        Assert.Equal({901, 900}, OtsDelTablero())
        ' The pending grid lists the unit's unfinished activities across OTs: Frenos prueba from
        ' OT 900 and the Alineado prueba just scheduled on OT 901.
        f.BtnLlenarActividad.PerformClick()
        Assert.Equal({"900|Frenos prueba", "901|Alineado prueba"}, f.DgvActPendientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("OT").Value & "|" & r.Cells("Actividad").Value))
        f.DgvActPendientes.CurrentCell = f.DgvActPendientes.Rows(0).Cells(0)
        ' Double-clicking the OT 900 row brings Frenos prueba into OT 901. After that, both
        ' activities show plan MCP in the view, ordered by Act_id.
        Disparar(f.DgvActPendientes, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Alineado prueba|MCP", "Frenos prueba|MCP"}, cls.LlenarDT("Select Actividad+'|'+TipoPlan From V_OTActividades Where OT=901 Order by Act_id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        ' Row 0 of the board is the new OT 901, as the board order asserted above shows, so
        ' editing it shows its maintenance type.
        mdi.DgvOts.CurrentCell = mdi.DgvOts.Rows(0).Cells(1)
        mdi.btnEditarOT.PerformClick()
        Assert.Equal("Correctivo Prg", Formas.FrmGeneraOT.CboMantenimiento.Text)
    End Sub
End Class

' Print the preliminary OT, and the parts issued to it (BtnRepuestos).
Public Class ReporteYRepuestosTests
    Implements IDisposable

    Public Sub New()
        Entrar()
        Preparar()
        PrepararRepuestos()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The report windows are copied to a list first, because closing a form changes
        ' Application.OpenForms while it is being enumerated.
        For Each r In Application.OpenForms.OfType(Of RepOTPreliminar).ToList()
            r.Close()
        Next
        Formas.FrmOTRepuestos = Nothing
        Formas.FrmGuiaDespacho = Nothing
        Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' Going by the asserts, the viewer's Text is a plain dump of the report: a Parámetros: header
    ''' with indented name = value lines, then each dataset with its row count, column header and
    ''' rows.
    ''' </summary>
    <Fact>
    Public Sub ImprimirLlenaElInformeConSusTresTablasYTodosSusParametros()
        Tablero(900).btnImprimirOT.PerformClick()
        Dim texto = Application.OpenForms.OfType(Of RepOTPreliminar).Single().ReportViewer1.Text
        ' Jumps to the header, steps past it, and stops at the first line that lacks the two-space
        ' indent.
        Dim parametros = texto.Split({vbCrLf}, StringSplitOptions.None).SkipWhile(Function(l) l <> "Parámetros:").Skip(1).TakeWhile(Function(l) l.StartsWith("  ")).ToList()
        ' fapertura is left out of the exact list. Cliente is empty because OT 900 has no client.
        Assert.Equal({"nroOT = 900", "Unidad = 901|ZZ9-901", "tpmante = Preventivo", "conductor = Conductor Prueba", "kms = 150000.00", "mecanico = Mecanico Prueba",
                      "taller = Taller-Lurin", "Observacion = Revision 5000", "Cliente ="}, parametros.Where(Function(l) Not l.Contains("fapertura")).Select(Function(l) l.Trim()))
        ' Checked with Contains, so anything that follows the minutes on that line is not
        ' compared.
        Assert.Contains("  fapertura = 5/01/2026 8:00", texto)
        ' DifTiempo is the estimate minus the stored execution time. For Engrase, 60 minutes gives
        ' 1.00 and 1.00 minus 1.5 is -0.50; the stored 1.5 shows as 2 under Tiempo_Ejec. For
        ' Frenos, 90 minutes gives 1.50 and 1.50 minus 0 is 1.50.
        Assert.Contains("DataSet1 (2 filas)" & vbCrLf & "  TipoPlan | Area | Actividad | Sistema | DifTiempo | Tiempo_Ejec | TiempoEstimado" & vbCrLf &
                        "  MP-A | Mecanica | Engrase prueba | Motor | -0.50 | 2 | 1.00" & vbCrLf & "  MC | Mecanica | Frenos prueba | Frenos | 1.50 | 0 | 1.50", texto)
        Assert.Contains("DataSet2 (1 filas)", texto)
        ' The dispatch note line from PrepararRepuestos: 2.00 filters at 45.00 make 90.00.
        Assert.Contains("| ZZ9-901 | Filtro de aceite | 2.00 | 45.00 | 90.00", texto)
        Assert.Contains("DataSet3 (1 filas)", texto)
        Assert.Contains("| ZZ9-901 | 900 | Taller-Lurin | Servicio de rectificado de discos | 350.00 | 350.00 | 1.00", texto)
    End Sub

    ''' <summary>
    ''' The parts form shows the OT and unit, the single dispatch note GS-900 and its article.
    ''' BtnEditar opens that note with ot set to 900.
    ''' </summary>
    <Fact>
    Public Sub RepuestosMuestraLasGuiasDeLaOtYSusArticulos()
        Tablero(900).BtnRepuestos.PerformClick()
        Dim f = Formas.FrmOTRepuestos
        Assert.Equal({"900", "901"}, {f.LblOT.Text, f.LblUnidad.Text})
        Assert.Equal("GS-900", Assert.Single(f.DgvGuias.Rows.Cast(Of DataGridViewRow)).Cells("Numdoc").Value)
        Assert.Equal({"Filtro de aceite", "2.00"}, {CStr(f.DgvArticulos.Rows(0).Cells("Articulo").Value), CStr(f.DgvArticulos.Rows(0).Cells("Cantidad").Value)})
        ConDialogo(Of FrmGuiaDespacho)(Sub() f.BtnEditar.PerformClick(),
            Sub(g)
                Assert.Equal({"900", "GS-900"}, {CStr(g.ot), g.TxtNroDoc.Text})
                g.Close()
            End Sub)
    End Sub
End Class

' Activities in process, km alerts, predictive alerts, plan due dates by km.
Public Class AlertasTests
    Implements IDisposable

    Public Sub New()
        Entrar()
        Preparar()
        ' The ControlKM rows give bus 901 a latest reading of 150000 and bus 902 a latest reading
        ' of 64900. Against the history km of 145400 and 60000, that makes the 4600 and 4900
        ' travelled that the projection test expects.
        For Each s In {"Insert T_Buses (bus_id,bus_nro,bus_placa,bus_mod_id,bus_estado) Values (902,'902','ZZ9-902',900,'OPERATIVO')",
                "Insert OrdenTrabajo Values (901,'20260201 08:00',2,901,901,902,'20260201 18:00','','','Admin','OT Concluida',149500,7,0,0,''),(902,'20260115 08:00',2,901,901,902,'20260115 18:00','','','Admin','OT Concluida',149000,7,0,0,'')",
                "Insert ControlKM (ckm_bus_id,ckm_fecha,ckm_km,ckm_us_id) Values (901,'20260101',145400,1),(901,'20260301',150000,1),(902,'20260101',60000,1),(902,'20260301',64900,1)",
                "Insert MonitorMante (mmant_bus_id,mmant_pm_id,mmant_sem_id,mmant_km,mmant_fecha) Values (901,1,1,145000,'20260105'),(901,2,1,141000,'20251001'),(901,3,1,140000,'20250901')",
                "Insert historicoMant Values (901,1,'20260105',900,145400),(902,1,'20260110',0,60000)",
                "Update OTActividades Set Act_Estado='Proceso' Where Act_Ot_Id=900 And Act_Estado='PROGRAMADO'",
                "Insert OTActividades (Act_Ot_Id,Act_pm_id,Act_Concepto_id,Act_Cantidad,Act_FecInicio,Act_FecTermino,Act_Observacion,Act_Estado,Act_Comodin1,Act_KmMax,Act_TiempoEjec) Values (900,9,902,1,'20260305','20260305','','FINALIZADO',1,800,1),(901,9,901,1,'20260201','20260201','','FINALIZADO',1,200,1),(902,9,900,1,'20260310','20260310','','FINALIZADO',1,400,1)"}
            cls.actualizaDato(s)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmActividadPendiente = Nothing
        Formas.FrmControlMante = Nothing
        Formas.FrmAlertaProgramada = Nothing
        Formas.FrmConsultaVencimientosvb = Nothing
        Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' One pipe-joined string per row from the given columns. Only rows whose first column starts
    ''' with ZZ9, the test plates, are kept, so other data is ignored.
    ''' </summary>
    Private Function Filas(dgv As DataGridView, ParamArray cols() As String) As List(Of String)
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(cols(0)).Value).StartsWith("ZZ9")).
            Select(Function(r) String.Join("|", cols.Select(Function(c) CStr(r.Cells(c).Value)))).ToList()
    End Function

    ''' <summary>
    ''' The drop-down and selection events fill and filter the grid. Opening the sede list clears
    ''' the plate filter, and Taller-PtePiedra is not offered as a sede.
    ''' </summary>
    <Fact>
    Public Sub ActividadesEnProcesoPorPlacaYSede()
        Tablero().ActividadesPendientesToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmActividadPendiente
        Assert.Equal({"ZZ9-901|900|Frenos prueba"}, Filas(f.DgvPendientes, "Placa", "ot", "Actividad"))
        Disparar(f.CboPlaca, "OnDropDown", EventArgs.Empty)
        f.CboPlaca.SelectedItem = "ZZ9-901"
        Assert.Equal({"ZZ9-901"}, f.DgvPendientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Placa").Value)))
        Disparar(f.CboSede, "OnDropDown", EventArgs.Empty)
        Assert.Equal("", f.CboPlaca.Text)
        Assert.DoesNotContain("Taller-PtePiedra", f.CboSede.Items.Cast(Of String))
        f.CboSede.SelectedItem = "Taller-Lurin"
        Assert.Equal({"ZZ9-901|900|Frenos prueba"}, Filas(f.DgvPendientes, "Placa", "ot", "Actividad"))
    End Sub

    ''' <summary>
    ''' With the latest reading of 150000, MP-A last done at 145000 every 5000 km has 0.00 left,
    ''' giving value 3 and red. MP-B done at 141000 every 10000 has 1000 left, giving value 2 and
    ''' yellow.
    ''' </summary>
    <Fact>
    Public Sub ElSemaforoDeKmMarcaVencidoPorVencerYVigente()
        Dim mdi = Tablero()
        Assert.Equal(Color.Red, mdi.BtnAlertas.BackColor)
        mdi.BtnAlertas.PerformClick()
        Dim f = Formas.FrmControlMante
        Assert.Equal({"ZZ9-901|MP-A|0.00|3", "ZZ9-901|MP-B|1000.00|2"}, Filas(f.DgvAlertas, "Placa", "PlanMante", "KMFaltante", "ValorSemaforo"))
        f.TxtPlaca.Text = "ZZ9-901"
        f.BtnVerPLaca.PerformClick()
        ' Searching by plate also lists the rows with value 1 (MP-C, green), which the initial
        ' list leaves out.
        Assert.Equal({"ZZ9-901|MP-A|0.00|3", "ZZ9-901|MP-B|1000.00|2", "ZZ9-901|MP-C|10000.00|1"}, Filas(f.DgvAlertas, "Placa", "PlanMante", "KMFaltante", "ValorSemaforo"))
        Assert.Equal({Color.Red, Color.Yellow, Color.Green}, f.DgvAlertas.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.BackColor))
    End Sub

    ''' <summary>
    ''' In the km grid, OT 901 opened at 149500, 500 km before the latest reading, so its 200 km
    ''' limit is passed by 300 and the row is red. OT 900 opened at 150000, so all 800 km remain and
    ''' the row is yellow.
    ''' </summary>
    <Fact>
    Public Sub LasAlertasPredictivasPorFechaKmYSede()
        Tablero().BtnAlertaPrev.PerformClick()
        Dim f = Formas.FrmAlertaProgramada
        f.DtpFecha.Value = New Date(2026, 3, 1)
        Assert.Equal({"ZZ9-901|Alineado prueba", "ZZ9-901|Engrase prueba"}, Filas(f.DgvAlertaxFecha, "Placa1", "Actividad1"))
        Assert.Equal({"ZZ9-901|-300.00|3", "ZZ9-901|800.00|2"}, Filas(f.DgvAlertaxKm, "Placa2", "DataGridViewTextBoxColumn2", "ValorSemaforo"))
        Assert.Equal({Color.Red, Color.Yellow}, f.DgvAlertaxKm.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("Placa2").Value).StartsWith("ZZ9")).Select(Function(r) r.DefaultCellStyle.BackColor))
        Disparar(f.CboSedes, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        f.CboSedes.SelectedItem = "Taller-PtePiedra"
        Assert.Equal({"ZZ9-901|MP-A", "ZZ9-901|MP-B"}, Filas(f.DgvAlertaxFecha, "Placa1", "PlanMante"))
    End Sub

    <Fact>
    Public Sub LaProyeccionPorKmSeConsultaYSeExporta()
        Dim mdi = Tablero()
        mdi.BtnProyecciones.PerformClick()
        Dim f = Formas.FrmConsultaVencimientosvb
        f.cbotipoManprev.Text = "MP-A"
        f.btnConsultar.PerformClick()
        ' Comparing the unit as text against "9" keeps units that sort after it, which includes
        ' 901 and 902. Against the 5000 km of MP-A, 4600 travelled leaves 400 (Por Vencer) and
        ' 4900 leaves 100 (Vencido).
        Assert.Equal({"901|4600.00|400|Por Vencer", "902|4900.00|100|Vencido"}, f.dgvDatos.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(2).Value) > "9").
                     Select(Function(r) String.Join("|", {5, 6, 7}.Select(Function(i) CStr(r.Cells(i).Value)).Prepend(CStr(r.Cells(2).Value)))))
        f.btnExportar.PerformClick()
        Dim csv = Exportado()
        ' Going by the asserts, Exportado returns the lines of the exported file, with the column
        ' header first.
        Assert.Equal("Modelo,TipoPlan,Unidad,UltimoCambio,Km_Maximo,Recorrido,Diferencia,Semaforo", csv(0))
        Assert.Contains(csv, Function(l) l.StartsWith("ModPrueba,MP-A,902,") And l.EndsWith(",4900.00,100,Vencido"))
    End Sub
End Class

' Maintenance statistics, a unit's history.
Public Class EstadisticasEHistoricoTests
    Implements IDisposable

    Public Sub New()
        Entrar()
        Preparar()
        PrepararRepuestos()
        ' Adds three concluded OTs in one year: 905 and 906 in March, 907 in April. They are split
        ' between buses 901 and 902 and between workshop ids 6 and 7, which the statistics below
        ' count.
        For Each s In {"Insert T_Buses (bus_id,bus_nro,bus_placa,bus_mod_id,bus_estado) Values (902,'902','ZZ9-902',900,'OPERATIVO')",
                "Insert OrdenTrabajo Values (905,'20250310 09:00',1,901,901,902,'20250310 18:00','MP-A','','Admin','OT Concluida',120000,6,0,0,''),(906,'20250312 09:00',2,902,901,902,'20250312 18:00','Frenos','','Admin','OT Concluida',50000,7,0,0,''),(907,'20250405 09:00',2,901,901,902,'20250405 18:00','Luces','','Admin','OT Concluida',125000,6,0,0,'')"}
            cls.actualizaDato(s)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmDashboard = Nothing
        Formas.frmHistoricoBus = Nothing
        Formas.MDIPrincipal = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' Every cell of each row is joined, so the asserts also fix the number of columns.
    ''' </summary>
    Private Function Filas(dgv As DataGridView) As List(Of String)
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToList()
    End Function

    Private Function Puntos(f As FrmDashboard) As List(Of DataVisualization.Charting.DataPoint)
        Return f.CharDatos.Series("Mant_Time").Points.ToList()
    End Function

    ''' <summary>
    ''' Only the three concluded OTs are counted, never the open OT 900. By month they give March 2
    ''' and April 1, by week weeks 11 and 14, and within March one OT on each of two weekdays.
    ''' </summary>
    <Fact>
    Public Sub LasOtsConcluidasPorMesSemanaYDia()
        Tablero().EstadisticasMantToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmDashboard
        Assert.Contains("2025", f.CboAnio1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        Assert.Contains("Marzo", f.CboMes1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        f.CboAnio1.Text = "2025"
        f.BtnManxMes.PerformClick()
        Assert.Equal({"Marzo|2", "Abril|1"}, Filas(f.DgvDatos1))
        Assert.Equal({"Marzo", "Abril"}, Puntos(f).Select(Function(p) p.AxisLabel))
        f.BtnManxSem.PerformClick()
        Assert.Equal({"11|2", "14|1"}, Filas(f.DgvDatos1))
        f.CboMes1.Text = "Marzo"
        f.BtnManxDiaSem.PerformClick()
        Assert.Equal({"Lunes|1", "Miércoles|1"}, Filas(f.DgvDatos1))
        Assert.Equal({1.0, 1.0}, Puntos(f).Select(Function(p) p.YValues(0)))
    End Sub

    ''' <summary>
    ''' By model all three OTs count for ModPrueba. By sede and by unit they split into 2 and 1, and
    ''' the last button leaves a bar chart with one point per unit.
    ''' </summary>
    <Fact>
    Public Sub LasOtsConcluidasPorModeloSedeYUnidad()
        Tablero().EstadisticasMantToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmDashboard
        f.CboAnio3.Text = "2025"
        f.BtnMantxModelo.PerformClick()
        Assert.Equal({"ModPrueba|3"}, Filas(f.DgvDatos3))
        f.BtnMantxSede.PerformClick()
        Assert.Equal({"Taller-Lurin|2", "Taller-PtePiedra|1"}, Filas(f.DgvDatos3))
        f.BtnMantxUnidad.PerformClick()
        Assert.Equal({"ZZ9-901|2", "ZZ9-902|1"}, Filas(f.DgvDatos3))
        Assert.Equal(DataVisualization.Charting.SeriesChartType.Bar, f.CharDatos.Series("Mant_Time").ChartType)
        Assert.Equal(2, Puntos(f).Count)
    End Sub

    ''' <summary>
    ''' Without the date filter the unit's OTs include the open OT 900; with ChkFecha and the range
    ''' set, only 907 remains. The history list then mixes the OT, its activities, the service order
    ''' and the parts issued.
    ''' </summary>
    <Fact>
    Public Sub ElHistoricoDeUnaUnidadSeVeYSeExporta()
        Tablero().HistoricoDeUnidadToolStripMenuItem.PerformClick()
        Dim f = Formas.frmHistoricoBus
        f.txtplaca.Text = "ZZ9-901"
        f.btnOts.PerformClick()
        Assert.Equal({"900", "905", "907"}, f.DataOts.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NroOt").Value)))
        f.ChkFecha.Checked = True
        f.DtFInicio.Value = New Date(2025, 4, 1)
        f.DtFFin.Value = New Date(2025, 12, 31)
        f.btnOts.PerformClick()
        Assert.Equal({"907"}, f.DataOts.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NroOt").Value)))
        f.BtnExport.PerformClick()
        Assert.StartsWith("907,ZZ9-901,", Exportado()(1))
        f.btnMp.PerformClick()
        Assert.Equal({"Engrase prueba", "Frenos prueba"}, f.DgvActividad.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Actividad").Value)))
        ' The start date is moved before btnHistorico so that the entries made by the test rows
        ' fall inside the range.
        f.DtFInicio.Value = New Date(2026, 1, 1)
        f.btnHistorico.PerformClick()
        Dim lineas = f.ListHistorico.Items.Cast(Of String).ToList()
        ' Each entry kind has its own tab-separated layout: the OT line carries model, workshop
        ' and observation, and the activity line carries OT and plan.
        Assert.Contains("05/01/2026" & vbTab & "ZZ9-901" & vbTab & vbTab & "ModPrueba" & vbTab & vbTab & "Taller-Lurin" & vbTab & "Revision 5000", lineas)
        Assert.Contains("05/01/2026" & vbTab & "ZZ9-901" & vbTab & vbTab & "900" & vbTab & vbTab & "MC" & vbTab & vbTab & "Frenos prueba", lineas)
        Assert.Contains("07/01/2026" & vbTab & "ZZ9-901" & vbTab & vbTab & "900" & vbTab & vbTab & "Taller-Lurin" & vbTab & vbTab & "Servicio de rectificado de discos", lineas)
        Assert.Contains("06/01/2026" & vbTab & "ZZ9-901" & vbTab & vbTab & "2.00" & vbTab & vbTab & "Filtro de aceite", lineas)
        f.btnexportarH.PerformClick()
        Assert.Contains("06/01/2026,ZZ9-901,2.00,Filtro de aceite,", Exportado("Historico Unidad"))
    End Sub
End Class
