''' <summary>
''' Windows form for opening, looking up and editing work orders (OT) for buses, backed by SQL run
''' through the shared clsBd instance in cls. Load fills every combo, and the unit and plate combos
''' keep each other paired. New sets xnew to True so that Save inserts; Search (BtnBuscar, then
''' BtnBusca) loads an existing order and Modify sets xnew to False so that Save updates it. Save
''' turns each combo text into an id, stops on the first id that comes back 0, and then writes the
''' order, its extra mechanics from the DgvMecanicos grid, and maintenance history when an order is
''' concluded. The cad field is reused as scratch SQL text by almost every handler.
''' </summary>
Public Class FrmGeneraOT
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Private Sub FrmGeneraOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        renewin()
        ' The operational buses are listed twice, once by unit number and once by plate, so either
        ' one can be picked.
        cad = "select Unidad From v_buses Where  Estado='OPERATIVO' Order  by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        cad = "select Placa From v_buses Where Estado='OPERATIVO' order by placa"
        cls.LlenarCBO(CboPlaca, cad)
        cad = "select Emp_Datos From v_empleados  WHERE emp_estado='Activo'  and CargoRRHH='Taller' order by 1"
        cls.LlenarCBO(CboMecanico, cad)
        cls.LlenarCBO(CboMecanico2, cad)
        ' Only these values of xlocal enable the workshop combo; otherwise it keeps its designer
        ' state, and its text is still set to xlocal below.
        If xlocal.ToUpper = "OPERACIONES" Or xlocal.ToUpper = "SISTEMAS" Or xlocal.ToUpper = "LOGISTICA" Then
            CboTaller.Enabled = True
        End If
        cad = "select Loc_Nombre From Locales  WHERE loc_estado='Activo' and Loc_TipoArea='Taller' order by Loc_Nombre"
        cls.LlenarCBO(CboTaller, cad)
        CboTaller.Text = xlocal
        cad = "Select tipoman_nombre From TipoMantenimiento"
        cls.LlenarCBO(CboMantenimiento, cad)
        cad = "Select cli_Apellidos From CLIENTES2 "
        cls.LlenarCBO(CboCliente, cad)
        cad = "Select proc_Nombre from ProcesosOT "
        cls.LlenarCBO(CboEstado, cad)
        ' renewin set the closing date to Now, and this replaces it. The save formats this fixed
        ' value as the exit date unless the user picks another.
        DtPCierre.Value = "1900/01/01 00:00:00"

    End Sub

    Private Sub CboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUnidad.SelectedIndexChanged
        Dim xuni As String
        xuni = CboUnidad.Text
        ' Doubling single quotes keeps a quote typed in the combo from ending the SQL literal. The
        ' plate found for the chosen unit is copied into the plate combo.
        cad = "select bus_placa from t_buses where bus_nro='" & Replace(xuni, "'", "''") & "'"
        CboPlaca.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        Dim xpla As String
        xpla = CboPlaca.Text
        ' This mirrors the unit handler, so choosing a plate fills in its unit number.
        cad = "select bus_nro  from t_buses where bus_placa='" & Replace(xpla, "'", "''") & "'"
        CboUnidad.Text = cls.buscarDatostr(cad)
    End Sub

    ''' <summary>
    ''' Resets the order fields for a blank entry. It leaves CboMecanico2 and the extra-mechanics
    ''' grid as they are, and the save clears those itself.
    ''' </summary>
    Private Sub renewin()
        TxtIDOT.Text = "(Automatico)"
        CboUnidad.Text = ""
        CboPlaca.Text = ""
        DtAperturaOt.Value = Now
        CboMantenimiento.Text = ""
        CboConductor.Text = ""
        CboMecanico.Text = ""
        CboTaller.Text = ""
        TxtKm.Text = ""
        TxtObserv.Text = ""
        DtPCierre.Value = Now
        CboEstado.Text = ""
        TxtHoro.Text = ""
        CboCliente.Text = ""
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        renewin()
        CboTaller.Text = xlocal
        ' The status list is reloaded with only the proc_id=1 entry, and that entry is selected,
        ' so a new order starts in that single state.
        cad = "Select proc_Nombre from ProcesosOT where proc_id=1"
        cls.LlenarCBO(CboEstado, cad)
        CboEstado.Text = cls.buscarDatostr(cad)
        GrpDatOT.Enabled = True
        BtnGuardar.Enabled = True
        ' xnew decides the branch in BtnGuardar_Click: True inserts a new row, False updates the
        ' order whose id is in TxtIDOT.
        xnew = True
        DtPCierre.Value = "1900/01/01 00:00:00"
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Try
            Dim Idot As Long
            Dim fingre As String
            Dim xtMant, xidBus, xemp1, xemp2, xidTaller As Integer
            Dim fsale, Coment, Observa, Nombre, xuser, xestado As String
            Dim xkmserv, xhoro As Double, cant As Double
            ' Dates are sent as text in the form yyyyMMdd HH:mm, with no separators in the date
            ' part and a 24-hour time, for both opening and closing.
            fingre = Format(DtAperturaOt.Value, "yyyyMMdd HH:mm")
            ' Each name in a combo is turned into its id by a lookup. The checks below treat a
            ' result of 0 as not found, but the workshop id is never checked.
            xtMant = cls.buscarCodigo("Select tipoman_id from tipomantenimiento where tipoman_nombre='" & Replace(CboMantenimiento.Text.Trim, "'", "''") & "'")
            xidBus = cls.buscarCodigo("Select bus_id from t_buses where bus_nro='" & Replace(CboUnidad.Text.Trim, "'", "''") & "'")
            xemp1 = cls.buscarCodigo("select emp_id From v_empleados  WHERE Emp_Datos='" & Replace(CboConductor.Text.Trim, "'", "''") & "'")
            xemp2 = cls.buscarCodigo("Select emp_id From v_empleados WHERE Emp_Datos='" & Replace(CboMecanico.Text.Trim, "'", "''") & "'")
            fsale = Format(DtPCierre.Value, "yyyyMMdd HH:mm")
            Coment = TxtObserv.Text
            Nombre = CboCliente.Text
            Observa = ""
            xuser = xus
            ' Blank or non-numeric km text fails the conversion to Double. The handler then leaves
            ' through the Catch, which shows the error, and nothing is saved.
            xkmserv = TxtKm.Text
            ' Val reads the leading number and gives 0 for blank text, so the horometer never
            ' stops the save. For example, 12.5h becomes 12.5.
            xhoro = 0 + Val(TxtHoro.Text)
            xestado = CboEstado.Text.Trim
            xidTaller = cls.buscarCodigo("Select loc_id From locales WHERE Loc_Nombre='" & Replace(CboTaller.Text.Trim, "'", "''") & "'")
            cant = 0
            ' The count is read before any validation. Each grid row becomes one MasResponsables
            ' row for a new order.
            Dim totalfilas As Long = DgvMecanicos.RowCount
            If xtMant = 0 Then
                MsgBox("Tipo de Mantenimiento Incorrecto Verifique", MsgBoxStyle.Information, "Error de Datos")
                Exit Sub
            End If
            If xidBus = 0 Then
                MsgBox("Unidad no Registrada Verifique", MsgBoxStyle.Information, "Error de Datos")
                Exit Sub
            End If
            If xemp1 = 0 Then
                MsgBox("Conductor no Registrado Verifique", MsgBoxStyle.Information, "Error de Datos")
                Exit Sub
            End If
            If xemp2 = 0 Then
                MsgBox("Tecnico no Registrado Verifique", MsgBoxStyle.Information, "Error de Datos")
                Exit Sub
            End If
            If xnew = True Then
                ' The new order id comes from generarCodigo over the current max(ot_id), and the
                ' responsables rows below use it.
                Idot = cls.generarCodigo("Select max(ot_id) from OrdenTrabajo")
                ' The INSERT gives no column list, so the values must follow the table's column
                ' order: id, opening, type, bus, driver, mechanic, closing, comment, empty
                ' observation, user, state, km, workshop, cant (0), horometer, client.
                cad = "INSERT INTO OrdenTrabajo " &
                      "Values (" & Idot & ",'" & fingre & "'," & xtMant &
                      "," & xidBus & "," & xemp1 & "," & xemp2 & ",'" & fsale & "','" & Replace(Coment, "'", "''") & "','" & Observa & "','" & Replace(xuser, "'", "''") & "','" & Replace(xestado, "'", "''") & "'," & xkmserv & "," & xidTaller & "," & cant & "," & xhoro & ",'" & Replace(Nombre, "'", "''") & "')"
                cls.actualizaDato(cad)
                TxtIDOT.Text = Idot
                cad = Idot & "," & xidBus & "," & xtMant
                ' After the insert, the stored procedures receive the new order id, bus id and
                ' maintenance type, and then the bus id alone.
                cls.actualizaDato("spAlerta_insert " & cad)
                cad = xidBus
                cls.actualizaDato("spMMante_insert " & cad)
                If totalfilas > 0 Then
                    For i As Long = 0 To totalfilas - 1
                        Dim codigo As String
                        Dim Idult2 As Integer
                        ' Column 0 holds the employee id that BtnAgregar put there. It is written
                        ' into the SQL unquoted as a number, and every row gets its own resp_id
                        ' from a fresh max query.
                        codigo = DgvMecanicos.Rows(i).Cells(0).Value.ToString()
                        Idult2 = cls.generarCodigo("Select max(resp_id) from MasResponsables")
                        cad = "INSERT INTO masresponsables Values(" & Idult2 & "," & Idot & "," & codigo & ",0)"
                        cls.actualizaDato(cad)
                    Next i
                End If
            Else
                Dim estado As String
                ' The order id is taken from TxtIDOT. Text that is not numeric fails the
                ' conversion and ends up in the Catch.
                Idot = TxtIDOT.Text
                estado = cls.buscarDatostr("select ot_estado from ordentrabajo where ot_id=" & Idot & "")
                ' The state stored in the database is checked, not the combo, so an order that is
                ' already concluded can't be changed from this form.
                If UCase(estado) = "OT CONCLUIDA" Then
                    MsgBox("La OT ya fue finalizada, no puede hacer cambios", MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                Else
                    cad = "UPDATE OrdenTrabajo Set ot_fechaIngreso='" & fingre & "', ot_tipoMante=" & xtMant & ", ot_bus_id=" & xidBus & ", ot_emp_id=" & xemp1 & ", ot_emp_id2=" & xemp2 & ", ot_loc_id=" & xidTaller & ",ot_FechaSalida='" & fsale & "', ot_Comentario='" & Replace(Coment, "'", "''") & "', ot_km=" & xkmserv & ", ot_estado='" & Replace(xestado, "'", "''") & "', ot_horomet=" & xhoro & ", ot_cliente='" & Replace(Nombre, "'", "''") & "' WHERE ot_id=" & Idot
                    cls.actualizaDato(cad)
                    Me.Close()
                    ' When the saved state is concluded, each plan id up to 8 is checked against
                    ' the order's activities. A history row is written only for the types the
                    ' order actually contains.
                    If UCase(xestado) = "OT CONCLUIDA" Then
                        Dim tablaMan As New DataTable
                        ' Byte holds 0 to 255, which covers the pm_id<=8 filter above.
                        Dim IdMant As Byte
                        cad = "select pm_id from PlanMantenimiento where pm_id<=8"
                        tablaMan = cls.LlenarDT(cad)
                        For i As Integer = 0 To tablaMan.Rows.Count - 1
                            IdMant = tablaMan(i)(0)
                            cad = "select distinct TipoMant_id from V_OTActividades where TipoMant_id=" & IdMant & " and OT=" & Idot & ""
                            Dim varx As Byte = cls.buscarDato(cad)
                            If varx > 0 Then
                                historicoMantenimiento(xidBus, IdMant, fsale, Idot, xkmserv)
                            End If
                        Next i
                    End If
                End If
            End If
            ' After a successful insert or update, the form goes back to read-only and the
            ' extra-mechanics entry is cleared.
            GrpDatOT.Enabled = False
            BtnGuardar.Enabled = False
            BtnModificar.Enabled = True
            CboMecanico2.Text = ""
            DgvMecanicos.Rows.Clear()
            ChkResponsables.Checked = False
            MDIPrincipal.VEROTS("")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al Guardar")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the id box so the user can type an order number. The BtnBusca button that runs the
    ''' lookup is shown for that.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        TxtIDOT.Text = ""
        TxtIDOT.Focus()
        BtnBusca.Visible = True
    End Sub


    Sub BtnBusca_Click(sender As Object, e As EventArgs) Handles BtnBusca.Click
        Dim buscaot, totalR As Long
        ' Val gives 0 for text that is not numeric, and that id then reaches the select below.
        buscaot = Val(TxtIDOT.Text)
        ' The fields are read by position, so the column order of this select must match the reads
        ' below.
        cad = "Select id,NroBus, FApertura, TManten, Conductor, Mecanico, Taller, Km, Comenta, FCierre, Estado, Horometro, Cliente From V_OrdenTrabajo WHERE ID=" & buscaot
        Dim ta As New DataTable
        ta = cls.LlenarDT(cad)
        totalR = ta.Rows.Count
        If totalR = 0 Then
            MsgBox("No se encontro el Numero de OT, verificar...", MsgBoxStyle.Critical, "Advertencia")
            Exit Sub
        End If
        ' These fields are assigned straight from the row. A null in any of them fails the
        ' assignment, except the last two.
        CboUnidad.Text = ta.Rows(0).Item(1)
        DtAperturaOt.Value = ta.Rows(0).Item(2)
        CboMantenimiento.Text = ta.Rows(0).Item(3)
        CboConductor.Text = ta.Rows(0).Item(4)
        CboMecanico.Text = ta.Rows(0).Item(5)
        CboTaller.Text = ta.Rows(0).Item(6)
        TxtKm.Text = ta.Rows(0).Item(7)
        TxtObserv.Text = ta.Rows(0).Item(8)
        DtPCierre.Value = ta.Rows(0).Item(9)
        CboEstado.Text = ta.Rows(0).Item(10)
        ' Concatenating with an empty string turns a null horometer or client into empty text
        ' instead of an error.
        TxtHoro.Text = "" & ta.Rows(0).Item(11)
        CboCliente.Text = "" & ta.Rows(0).Item(12)
        BtnModificar.Enabled = True
        BtnEliminar.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the loaded order into edit mode. New, Modify and Delete are disabled so the save takes
    ''' the update branch.
    ''' </summary>
    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        xnew = False
        BtnBusca.Visible = False
        GrpDatOT.Enabled = True
        BtnGuardar.Enabled = True
        BtnModificar.Enabled = False
        BtnEliminar.Enabled = False
        BtnNuevo.Enabled = False
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Adds the chosen mechanic to the grid as (id, name). The save reads the id from column 0, and
    ''' a name that isn't found is added with id 0.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim xmeca As String = CboMecanico2.Text
        Dim xidMeca As Integer
        xidMeca = cls.buscarCodigo("Select emp_id From v_empleados WHERE Emp_Datos='" & Replace(xmeca, "'", "''") & "'")
        DgvMecanicos.Rows.Add(xidMeca, xmeca)

    End Sub

    Private Sub DgvMecanicos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMecanicos.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a row removes it, so a mechanic added by mistake can be taken out before
    ''' saving.
    ''' </summary>
    Private Sub DgvMecanicos_DoubleClick(sender As Object, e As EventArgs) Handles DgvMecanicos.DoubleClick
        Dim linea As Integer
        linea = DgvMecanicos.CurrentRow.Index
        DgvMecanicos.Rows.Remove(DgvMecanicos.Rows(linea))
    End Sub

    ''' <summary>
    ''' Moves the extra-mechanics panel back to the unchecked position and unticks the box.
    ''' </summary>
    Private Sub BtnGuarda_Click(sender As Object, e As EventArgs) Handles BtnGuarda.Click
        PnlMasMecanico.Location = New Point(726, 217)
        ChkResponsables.Checked = False
    End Sub

    ''' <summary>
    ''' A main mechanic must be chosen before the box can open the extra-mechanics panel. Ticking
    ''' and unticking move the panel between two fixed positions.
    ''' </summary>
    Private Sub ChkResponsables_CheckedChanged(sender As Object, e As EventArgs) Handles ChkResponsables.CheckedChanged
        If CboMecanico.Text = "" Then
            MsgBox("Registra primero un personal,  luego puedes adicionar", MsgBoxStyle.Information, "Campo Vacio")
            Exit Sub
        End If
        If ChkResponsables.Checked = True Then
            PnlMasMecanico.Location = New Point(170, 223)
        Else
            PnlMasMecanico.Location = New Point(726, 217)
        End If
    End Sub

    Private Sub GrpDatOT_Enter(sender As Object, e As EventArgs) Handles GrpDatOT.Enter

    End Sub

    Private Sub CboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstado.SelectedIndexChanged
    End Sub

    Private Sub CboEstado_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboEstado.SelectedValueChanged

        Dim idOt As Integer
        ' The stored state is read first, so a refused change can restore it. The & with an empty
        ' string turns a missing result into empty text.
        Dim strActual As String = "" & EjecutarSql("select ot_estado from ordentrabajo where ot_id=@id", "@id", Val(TxtIDOT.Text))
        idOt = Val(TxtIDOT.Text)
        ' Checked only for a saved order (id > 0) whose combo now reads OT CONCLUIDA.
        If idOt > 0 And UCase(CboEstado.Text) = "OT CONCLUIDA" Then
            Dim contar As Integer
            Dim estado As String
            cad = "Select Count(Distinct Act_Estado)   From OTActividades where Act_ot_id=" & idOt
            contar = cls.buscarDato(cad)
            ' Concluding is allowed only when all activities of the OT share one state and that
            ' state is FINALIZADO. No activities, or mixed states, put back the stored state.
            If contar = 1 Then
                cad = "Select Distinct Act_Estado From OTActividades where Act_ot_id=" & idOt
                estado = cls.buscarDatostr(cad)
                If estado = "FINALIZADO" Then
                Else
                    MsgBox("Aun no puede Finalizar la OT tiene pendiente Actividades", MsgBoxStyle.Information, "OT en Proceso")
                    CboEstado.Text = strActual
                End If
            Else
                MsgBox("Aun no puede Finalizar la OT tiene pendiente Actividades", MsgBoxStyle.Information, "OT en Proceso")
                CboEstado.Text = strActual
            End If
        End If
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click

    End Sub
    Private Sub BtnAddBus_Click(sender As Object, e As EventArgs) Handles BtnAddBus.Click
    End Sub

    Private Sub BtnCliente_Click(sender As Object, e As EventArgs) Handles BtnCliente.Click
        FrmClienteNew.Show()
    End Sub

    ''' <summary>
    ''' The list is requeried on every drop-down, so newly registered active drivers appear without
    ''' reopening the form.
    ''' </summary>
    Private Sub CboConductor_DropDown(sender As Object, e As EventArgs) Handles CboConductor.DropDown
        cad = "select Emp_Datos From v_empleados  WHERE emp_estado='Activo' and Cargo='Conductor' order by 1 "
        cls.LlenarCBO(CboConductor, cad)
    End Sub

    Private Sub CboConductor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboConductor.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Both mechanic combos are refilled together so the main and extra pickers show the same
    ''' active workshop staff.
    ''' </summary>
    Private Sub CboMecanico_DropDown(sender As Object, e As EventArgs) Handles CboMecanico.DropDown
        cad = "select Emp_Datos From v_empleados  WHERE emp_estado='Activo'  and CargoRRHH='Taller' order by 1"
        cls.LlenarCBO(CboMecanico, cad)
        cls.LlenarCBO(CboMecanico2, cad)
    End Sub

    ''' <summary>
    ''' Writes one history row of bus, maintenance type, closing date text, order id and km. The
    ''' Double km from the save is converted to this Integer, so 1500.6 is stored as 1501.
    ''' </summary>
    Private Sub historicoMantenimiento(bus_id As Integer, tipoMant_id As Integer, fecha As String, ot_id As Integer, km As Integer)
        cad = "insert into historicoMant values(" & bus_id & "," & tipoMant_id & ",'" & fecha & "'," & ot_id & "," & km & ")"
        cls.actualizaDato(cad)
    End Sub
End Class
