' Lets the user pick a maintenance plan for the vehicle model, list that plan's activities and add
' them to work order otid. Load fills the plan combo, BtnLlenarActividad fills the grid for the
' chosen plan, and BtnAgregar inserts activities through a stored procedure, records an alert
' detail, refreshes FrmOTActividad's grid and closes. The caller must set modelo and otid before
' the form loads, since the queries use them. The shared cad field holds whichever SQL text was
' built last.
Imports System.Data.SqlClient
Public Class FrmBuscarActividad
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Public modelo As String
    Public otid As Long
    Private Sub FrmBuscarActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtBusca.Visible = False
        ' The combo gets the model's own plans plus every plan named like MC%, with UNION dropping
        ' duplicates; doubling single quotes keeps modelo inside its literal.
        cad = "Select Distinct PlanM From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "' UNION select pm_nombre from PlanMantenimiento where pm_nombre like 'MC%'"
        cls.LlenarCBO(CboPlan, cad)
    End Sub

    Private Sub BtnLlenarActividad_Click(sender As Object, e As EventArgs) Handles BtnLlenarActividad.Click
        Dim tipoplan As String = CboPlan.Text
        ' For ordinary plans the grid lists all of the model's activities whose priority is at
        ' most this one, so a plan with prioridad 3 also brings in the priority 1 and 2
        ' activities.
        Dim prioridad As Byte = cls.buscarDato("Select prioridad from V_PlanManteModelo where PlanM='" & Replace(tipoplan, "'", "''") & "'")
        If tipoplan = "MC" Then
            TxtBusca.Visible = True
            ' MC lists corrective concepts from the general catalogue rather than the model's
            ' plan, and shows the search box to narrow them.
            cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' "
        ElseIf tipoplan = "MCP" Then
            TxtBusca.Visible = False
            cad = "Select concepto_id, Actividad, Area, Sistema,PlanM,pm_id,Km_Maximo From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "'  and PlanM ='MCP' order by Actividad"
        Else
            TxtBusca.Visible = False
            cad = "Select concepto_id, Actividad, Area, Sistema,PlanM,pm_id From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "'  and  prioridad <=" & prioridad & " order by prioridad"

        End If

        cls.LLenarGridview(DgvActividades, cad)
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim tipoplan As String = CboPlan.Text
        ' Val yields 0 when the label holds no number, so the UPDATE would then match bus id 0.
        Dim paq As Integer = Val(lblbusid.Text)

        Dim pm_id As Integer = cls.buscarCodigo("Select pm_id from PlanMantenimiento where pm_nombre='" & Replace(CboPlan.Text, "'", "''") & "'")
        Dim alert_id As Integer = cls.buscarCodigo("Select alert_id from Alertas where alert_otid=" & otid)


        Dim concepto_id As Integer
        Dim Km_Max As Integer
        Dim otact_cantidad As Byte = 1
        Dim otact_fecinicio As String = Format(DtpFecActividad.Value.Date(), "yyyyMMdd")
        Dim otact_fecTermino As String = "19000101"
        Dim otact_observacion As String = ""
        Dim otact_est_id As String = "PROGRAMADO"
        ' The work order's km reading is stored both in MonitorMante and in the alert detail.
        Dim otact_otact_kmTermino As Long = cls.buscarDato("Select ot_km from OrdenTrabajo where ot_id=" & otid)

        ' MC and MCP need a current row, which the grid has only once it is filled.
        If (tipoplan = "MC" Or tipoplan = "MCP") And DgvActividades.CurrentRow Is Nothing Then
            MsgBox("Seleccione una Actividad", MsgBoxStyle.Information, "Actividades")
            Exit Sub
        End If
        If tipoplan = "MC" Then
            concepto_id = DgvActividades.Item("concepto_id", DgvActividades.CurrentRow.Index).Value
            cad = otid & "," & pm_id & "," & concepto_id & "," & otact_cantidad & ",'" & otact_fecinicio & "','" & otact_fecTermino & "','" & otact_observacion & "','" & otact_est_id & "',''"

            cls.actualizaDato("spOTActividad_insert " & cad)
        ElseIf tipoplan = "MCP" Then
            concepto_id = DgvActividades.Item("concepto_id", DgvActividades.CurrentRow.Index).Value
            ' Only MCP passes the row's Km_Maximo, as an extra trailing argument to the procedure.
            Km_Max = DgvActividades.Item("Km_Maximo", DgvActividades.CurrentRow.Index).Value
            cad = otid & "," & pm_id & "," & concepto_id & "," & otact_cantidad & ",'" & otact_fecinicio & "','" & otact_fecTermino & "','" & otact_observacion & "','" & otact_est_id & "',''," & Km_Max & ""

            cls.actualizaDato("spOTActividad_insert " & cad)
        Else
            ' Every grid row is inserted with its own pm_id, so after the loop pm_id holds the
            ' last row's value, which the UPDATE and alert detail then use; with an empty grid it
            ' keeps the value looked up from the combo.
            Dim f As Integer
            For f = 0 To DgvActividades.RowCount - 1
                concepto_id = DgvActividades.Rows.Item(f).Cells("concepto_id").Value
                pm_id = DgvActividades.Rows.Item(f).Cells("pm_id").Value
                cad = otid & "," & pm_id & "," & concepto_id & "," & otact_cantidad & ",'" & otact_fecinicio & "','" & otact_fecTermino & "','" & otact_observacion & "','" & otact_est_id & "',''"
                cls.actualizaDato("spOTActividad_insert " & cad)
            Next

            cad = "UPDATE MonitorMante SET mmant_sem_id=4, mmant_km=" & otact_otact_kmTermino & " where mmant_bus_id=" & paq & " and mmant_pm_id=" & pm_id
            cls.actualizaDato(cad)

        End If

        ' pm_id here is whatever the branch above left in it.
        cad = alert_id & "," & pm_id & ",'" & otact_fecinicio & "'," & otact_otact_kmTermino
        cls.actualizaDato("spDetAlerta_Insert " & cad)


        cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo from V_OTActividades where OT=" & otid

        ' Refreshing FrmOTActividad's default instance makes the new activities appear in the
        ' parent list.
        cls.LLenarGridview(FrmOTActividad.DgvDatos, cad)
        Me.Close()
    End Sub

    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged
    End Sub

    Private Sub DgvActividades_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvActividades.CellContentClick

    End Sub

    Private Sub TxtBusca_TextChanged(sender As Object, e As EventArgs) Handles TxtBusca.TextChanged
        ' The name filter applies only from three characters on; shorter text brings back the full
        ' corrective list.
        If Len(TxtBusca.Text) >= 3 Then
            cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' and Nombre like '%" & Replace(TxtBusca.Text, "'", "''") & "%' "
        Else
            cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' "
        End If

        cls.LLenarGridview(DgvActividades, cad)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmConceptos.Show()
    End Sub

    Private Sub ChkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFecha.CheckedChanged
        ' The picker is only enabled or disabled here; BtnAgregar reads its date either way.
        If ChkFecha.Checked Then
            DtpFecActividad.Enabled = True
        Else
            DtpFecActividad.Enabled = False
        End If
    End Sub
End Class
