''' <summary>
''' Windows form for building a scheduled corrective work order for one bus. At load it fills the
''' plate, area and system lists. The user filters corrective concepts by area, system or name into
''' DgvActividades, and double-clicks a concept, or a row of the bus's unfinished activities, to add
''' it as an activity. Added activities show in DgvDatos, whose selected Act_id drives deletion
''' through LblActId. TxtIDOT holds the current order id, starting at 0; saving inserts the
''' OrdenTrabajo row, writes its id there and attaches this user's activities still at order 0.
''' Handlers build SQL in the shared cad field and run it through cls.
''' </summary>
Public Class FrmProgMant

    Dim cls As New clsBd
    Dim cad As String

    Private Sub FrmProgMant_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Cargamos Placas en Combo 
        cad = "select Placa From v_buses Where Estado='OPERATIVO' order by placa"
        cls.LlenarCBO(CboPlaca, cad)

        ' Lenamos Area   
        cad = "Select distinct AreaTaller  from V_Conceptos Where  Mantenimiento like 'Correctivo%' "
        cls.LlenarCBO(CboArea, cad)

        ' Lenamos Sistema     
        cad = "Select distinct Sistema  from V_Conceptos Where  Mantenimiento like 'Correctivo%' "
        cls.LlenarCBO(CboSistema, cad)

        'Inicializamos Campos  
        TxtIDOT.Text = 0

    End Sub


    Private Sub BtnLlenarActividad_Click(sender As Object, e As EventArgs) Handles BtnLlenarActividad.Click
        Dim ValCbo As String

        ValCbo = CboPlaca.Text
        ' An empty plate returns before the panel is shown, so the pending grid is never queried
        ' without a plate.
        If ValCbo = "" Then
            Exit Sub
        End If

        PnlActPendiente.Visible = True
        ' Lists unfinished activities of any order for this plate, with quotes in the plate
        ' doubled; concepto_id must stay in the list because DgvActPendientes_DoubleClick reads
        ' it.
        cad = "SELECT  OT,FechaOT,Actividad,FechaInicio,Estado,TipoPlan,Sistema,Area,TipoMant,Km_Rev,Fec_Rev,concepto_id FROM V_OTActividades WHERE Estado<>'FINALIZADO' and Placa='" & Replace(ValCbo, "'", "''") & "'"
        cls.LLenarGridview(DgvActPendientes, cad)

    End Sub


    Private Sub createot()

        Dim idot As Long, SqlComa, FechaOt As String, TipoMan As Integer, Bus_Id As String, KmRev, KmRevCambAct As Integer, KmProxCambAct, KmProxCambAceL, FecRev, FecProxCambAct, Observacion, Us_Id, Estado, Sistema As String, Km_Salida As Double, Loc_id As Integer, TGC As String
        Dim Ot_Cartera As Double

        ' A picker value at 14:05 gives the eight date digits followed by " 14:05".
        FechaOt = Format(DtAperturaOt.Value, "yyyyMMdd HH:mm")
        ' The maintenance type id is looked up by its name, 'Correctivo Prg', not fixed in code.
        TipoMan = cls.buscarCodigo("Select tipoman_id from tipomantenimiento where tipoman_nombre='Correctivo Prg'")
        Bus_Id = cls.buscarCodigo("Select bus_id from T_Buses Where bus_placa='" & Replace(CboPlaca.Text, "'", "''") & "'")
        KmRev = 0
        KmRevCambAct = 0
        KmProxCambAct = ""
        KmProxCambAceL = ""
        FecRev = ""
        Us_Id = Xus
        Estado = "OT _Programada"
        Ot_Cartera = 0
        Loc_id = xloc_id
        Km_Salida = 0
        ' The new order id comes from cls.generarCodigo over the current max(ot_id).
        idot = cls.generarCodigo("Select max(ot_id) from OrdenTrabajo")

        ' With no column list, the values must follow the table's column order exactly; the two
        ' trailing literals fill the last columns with 0 and empty text.
        cad = "INSERT INTO OrdenTrabajo Values (" & idot & ",'" & FechaOt & "'," & TipoMan & "," & Bus_Id & "," & KmRev & "," & KmRevCambAct & ",'" &
                KmProxCambAct & "','" & KmProxCambAceL & "','" & FecRev & "','" & Us_Id & "','" & Estado & "'," & Ot_Cartera & "," & Loc_id & "," & Km_Salida & ",0,'')"
        cls.actualizaDato(cad)
        ' Writing the id here makes later plate changes and activity additions target this order.
        TxtIDOT.Text = idot

        ' Attaches to the new order the activities still at order 0 whose Act_Comodin1 matches
        ' xus_id; the double-click handlers pass idot, which is 0 before saving, and xus_id to the
        ' insert procedure.
        cad = "UPDATE OTActividades Set Act_Ot_Id=" & idot & ", Act_FechaEntrega='" & FechaOt & "' where Act_Comodin1=" & xus_id & "and Act_Ot_Id=0"
        cls.actualizaDato(cad)
        MDIPrincipal.VEROTS("")

    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged

    End Sub

    Private Sub CboPlaca_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedValueChanged
        Dim idot As Integer, Cliente As String

        ' Val yields 0 for empty or non-numeric text, so the update below runs only after the
        ' order has been saved.
        idot = Val(TxtIDOT.Text)

        If idot > 0 Then
            Cliente = cls.buscarCodigo("Select bus_id from T_Buses Where bus_placa='" & Replace(CboPlaca.Text, "'", "''") & "'")
            ' Moves the already saved order to the bus of the newly chosen plate.
            cad = "UPDATE OrdenTrabajo Set ot_bus_id=" & Cliente & "where ot_id=" & idot
            cls.actualizaDato(cad)
        End If
    End Sub

    Private Sub DgvActividades_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvActividades.CellContentClick

    End Sub

    Private Sub DgvActividades_DoubleClick(sender As Object, e As EventArgs) Handles DgvActividades.DoubleClick
        Dim idot As Integer, alertid As Integer, ConceptId As Integer, ValCod As Integer, ValT As Integer
        Dim Prioridad As Byte
        Dim FechaIng, FechaProg, FechaFin, EstadoAct As String, KmAct As Long, Us_id As Integer

        If DgvActividades.CurrentRow Is Nothing Then
            Exit Sub
        End If

        idot = Val(TxtIDOT.Text)
        alertid = 9

        ValT = cls.buscarCodigo("Select alert_id from Alertas where alert_otid=" & idot)
        Prioridad = 1
        FechaIng = Format(DtAperturaOt.Value.Date, "yyyyMMdd")
        FechaProg = "19000101" ' Fecha nula
        FechaFin = ""
        EstadoAct = "PROGRAMADO"
        KmAct = 0
        Us_id = xus_id
        ' All three queries that fill DgvActividades include concepto_id, so this column lookup
        ' always has a column to read.
        ConceptId = DgvActividades.Item("concepto_id", DgvActividades.CurrentRow.Index).Value

        ' Counts rows with this concept on the current order; a count of 1 blocks the insert and
        ' shows the duplicate message.
        cad = "select count(act_id) from OTActividades where Act_Concepto_id =" & ConceptId & " and act_ot_id=" & idot
        ValCod = cls.buscarDato(cad)
        If ValCod = 1 Then
            MsgBox("Actividad ya esta Programada para esta Unidad", vbInformation, "Duplicando Actividades")

        Else
            ' Positional arguments for spOTActividad_insert: order id, alert 9, concept, priority
            ' 1, entry date as yyyyMMdd, programmed date 19000101, empty end date, state
            ' PROGRAMADO, user id and 0; their order must match the procedure's parameters.
            cad = idot & "," & alertid & "," & ConceptId & "," & Prioridad & ",'" & FechaIng & "','" & FechaProg & "','" & FechaFin &
                "','" & EstadoAct & "'," & Us_id & ",0"

            cls.actualizaDato("spOTActividad_insert " & cad)

            ' Reloads the order's activities; the Act_id column is required by
            ' DgvDatos_SelectionChanged.
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev " &
              "from V_OTActividades where OT=" & idot
            cls.LLenarGridview(DgvDatos, cad)

        End If

    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentCell Is Nothing Then
            Exit Sub
        End If
        ' Keeps the selected row's Act_id so BtnEliminar knows which activity to delete.
        LblActId.Text = (DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value)
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        Dim idot, ActId As Integer, Resp As Integer
        idot = Val(TxtIDOT.Text)
        ActId = Val(LblActId.Text)

        Resp = MsgBox("Desea Elminar Actividad Seleccionada?", vbQuestion + vbYesNo, "Eliminar Actividad")
        ' 6 is the Yes result of MsgBox; any other answer leaves the activity in place.
        If Resp = 6 Then
            ' Acèpto 
            cad = "DELETE OTActividades WHERE Act_id=" & ActId
            cls.actualizaDato(cad)

            MsgBox("Actividad Eliminada", vbInformation, "")

            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev " &
                  "from V_OTActividades where OT=" & idot
            cls.LLenarGridview(DgvDatos, cad)

        End If
    End Sub

    Private Sub CboArea_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboArea.SelectedValueChanged
        Dim VarArea As String
        VarArea = CboArea.Text

        ' Listamos Servicios a prestar filtrados
        cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where AreaTaller='" & Replace(VarArea, "'", "''") & "' AND  Mantenimiento like 'Correctivo%' "
        cls.LLenarGridview(DgvActividades, cad)

        ' Clears the other two filters so the grid reflects the area filter alone.
        CboSistema.Text = ""
        TxtActividad.Text = ""
    End Sub

    Private Sub CboArea_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboArea.SelectedIndexChanged

    End Sub

    Private Sub CboSistema_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSistema.SelectedIndexChanged

    End Sub

    Private Sub CboSistema_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboSistema.SelectedValueChanged
        Dim VarSist As String
        VarSist = CboSistema.Text

        ' Listamos Servicios a prestar filtrados
        cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Sistema='" & Replace(VarSist, "'", "''") & "' AND Mantenimiento like 'Correctivo%' "
        cls.LLenarGridview(DgvActividades, cad)

        CboArea.Text = ""
        TxtActividad.Text = ""
    End Sub

    Private Sub TxtActividad_TextChanged(sender As Object, e As EventArgs) Handles TxtActividad.TextChanged
        Dim VarAct As String, Longitud As Integer
        VarAct = TxtActividad.Text
        Longitud = VarAct.LongCount
        ' Searches only past two characters: "fre" runs a contains match on Nombre, "fr" leaves
        ' the grid unchanged.
        If Longitud > 2 Then
            ' Lenamos lista Actividad 
            cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Nombre Like '%" & Replace(VarAct, "'", "''") & "%' AND Mantenimiento like 'Correctivo%' "
            cls.LLenarGridview(DgvActividades, cad)
        End If
        ' Both combos are cleared on every keystroke, so the name filter never mixes with area or
        ' system.
        CboArea.Text = ""
        CboSistema.Text = ""
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        createot()
    End Sub

    Private Sub DtAperturaOt_ValueChanged(sender As Object, e As EventArgs) Handles DtAperturaOt.ValueChanged

    End Sub

    Private Sub BtnCierraAct_Click(sender As Object, e As EventArgs) Handles BtnCierraAct.Click
        ' Only hides the panel; the pending grid keeps its rows until the next BtnLlenarActividad
        ' click.
        PnlActPendiente.Visible = False
    End Sub

    Private Sub DgvActPendientes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvActPendientes.CellContentClick

    End Sub

    ''' <summary>
    ''' Same steps as DgvActividades_DoubleClick, but the concept comes from the bus's pending
    ''' activities, so an unfinished activity can be added to the current order.
    ''' </summary>
    Private Sub DgvActPendientes_DoubleClick(sender As Object, e As EventArgs) Handles DgvActPendientes.DoubleClick

        Dim idot As Integer, alertid As Integer, ConceptId As Integer, ValCod As Integer, ValT As Integer
        Dim Prioridad As Byte
        Dim FechaIng, FechaProg, FechaFin, EstadoAct As String, KmAct As Long, Us_id As Integer

        If DgvActPendientes.CurrentRow Is Nothing Then
            Exit Sub
        End If

        idot = Val(TxtIDOT.Text)
        alertid = 9

        ValT = cls.buscarCodigo("Select alert_id from Alertas where alert_otid=" & idot)
        Prioridad = 1
        FechaIng = Format(DtAperturaOt.Value.Date, "yyyyMMdd")
        FechaProg = "19000101" ' Fecha nula
        FechaFin = ""
        EstadoAct = "PROGRAMADO"
        KmAct = 0
        Us_id = xus_id
        ConceptId = DgvActPendientes.Item("concepto_id", DgvActPendientes.CurrentRow.Index).Value

        cad = "select count(act_id) from OTActividades where Act_Concepto_id =" & ConceptId & " and act_ot_id=" & idot
        ' A count of 1 means this concept is already on the order, so only the duplicate message
        ' is shown.
        ValCod = cls.buscarDato(cad)
        If ValCod = 1 Then
            MsgBox("Actividad ya esta Programada para esta Unidad", vbInformation, "Duplicando Actividades")

        Else
            cad = idot & "," & alertid & "," & ConceptId & "," & Prioridad & ",'" & FechaIng & "','" & FechaProg & "','" & FechaFin &
                "','" & EstadoAct & "'," & Us_id & ",0"

            ' The insert goes through cls.actualizaDato as an EXEC-style call of the stored
            ' procedure, and DgvDatos is then reloaded.
            cls.actualizaDato("spOTActividad_insert " & cad)

            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev " &
              "from V_OTActividades where OT=" & idot
            cls.LLenarGridview(DgvDatos, cad)

        End If

    End Sub
End Class
