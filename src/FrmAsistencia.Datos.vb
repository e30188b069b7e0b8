Partial Friend Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    Private Function FechaSel() As String
        Return Format(DtpAsistencia.Value, "yyyyMMdd")
    End Function

    ' Value of a column of the current row; throws when the column does not exist.
    Private Function detectadato(ByVal columna As String) As String
        Return Convert.ToString(DgvAsistencias.CurrentRow.Cells(columna).Value)
    End Function
    Private Function buscaadicional(ByVal tipo As String) As Double
        Try
            Return CDbl(EjecutarSql("Select isnull(sum(SerAdd_importe),0) From ServicioAdicional Where SerAdd_addasis=@p0 and SerAdd_asis_id=@p1", "@p0", tipo, "@p1", CLng(Val(detectadato("id")))))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ' Asis_id of the current row's employee for the selected site and date; 0 when not found.
    Private Function detectaubicacion() As Integer
        Try
            Return CInt(EjecutarSql("Select Asis_id From Asistencia Where Asis_empid=@p0 and Asis_sede=@p1 and Asis_fecentrada=@p2", "@p0", CLng(Val(detectadato("emp_id"))), "@p1", CboLocal.Text, "@p2", FechaSel()))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ' Lists the site for the selected date; the first time, the day's list is created unmarked.
    Private Sub cargarasistencia()
        Dim sede As String = CboLocal.Text
        If sede = "" Then Exit Sub
        If verificaexistencia(sede, FechaSel()) = 0 Then GuardaAsistenciaMultiple("", "")
        cargarasistenciaexistente(sede, FechaSel())
    End Sub
    ' Master row plus one row per active employee of the site not yet listed that day.
    Private Sub GuardaAsistenciaMultiple(ByVal estado As String, ByVal turno As String)
        Dim sede As String = CboLocal.Text
        If sede = "" Then Exit Sub
        GuardaMasterAsistencia(sede, FechaSel())
        EjecutarSql("Insert Into Asistencia (Asis_id,Asis_empid,Asis_sede,Asis_fecentrada,Asis_Estado,Asis_Justifica,Asis_Observa) " &
            "Select (Select isnull(max(Asis_id),0) From Asistencia)+ROW_NUMBER() OVER (ORDER BY emp_id),emp_id,@p0,@p1,@p2,@p3,'' From v_Empleados " &
            "Where emp_estado='Activo' and NomLocal=@p0 and emp_id not in (Select Asis_empid From Asistencia Where Asis_sede=@p0 and Asis_fecentrada=@p1)",
            "@p0", sede, "@p1", FechaSel(), "@p2", estado, "@p3", turno)
    End Sub
    ' Adds the employee found by BtnBuscar (empid) to the selected site and date.
    Private Sub GuardaAsistenciaUnica(ByVal estado As String, ByVal obs As String)
        EjecutarSql("Insert Into Asistencia (Asis_id,Asis_empid,Asis_sede,Asis_fecentrada,Asis_Estado,Asis_Justifica,Asis_Observa) " &
            "Select isnull(max(Asis_id),0)+1,@p0,@p1,@p2,@p3,@p4,'' From Asistencia", "@p0", empid, "@p1", CboLocal.Text, "@p2", FechaSel(), "@p3", estado, "@p4", obs)
    End Sub
    Private Sub GuardaAsistenciaIndividual(ByVal id As Integer, ByVal estado As String, ByVal justifica As String)
        EjecutarSql("Update Asistencia Set Asis_Estado=@p0,Asis_Justifica=@p1 Where Asis_id=@p2", "@p0", estado, "@p1", justifica, "@p2", id)
    End Sub
    Private Sub actualizarasistenciamultiple(ByVal sede As String, ByVal fecha As String, ByVal estado As String, ByVal turno As String)
        EjecutarSql("Update Asistencia Set Asis_Estado=@p2,Asis_Justifica=@p3 Where Asis_sede=@p0 and Asis_fecentrada=@p1", "@p0", sede, "@p1", fecha, "@p2", estado, "@p3", turno)
    End Sub
    ' Saves the weekend/month-end code and shows it in the row, where DgvAdicional_Click reads it.
    Private Sub GuardaAdicionalEspecial(ByVal id As Integer, ByVal code As String)
        EjecutarSql("Update Asistencia Set Asis_Observa=@p0 Where Asis_id=@p1", "@p0", code, "@p1", id)
        DgvAsistencias.CurrentRow.Cells("Observa").Value = code
    End Sub
    ' Level of the site (1-3) that picks the justifications offered in marcaregistro.
    Private Sub evaluanivel()
        nivlocal = CInt(EjecutarSql("Select isnull(max(loc_nivel),0) From Locales Where loc_nombre=@p0", "@p0", CboLocal.Text))
    End Sub
    ' The DLT column is offered only where the site has a DLT rate.
    Private Sub disponiblidaddlt()
        DgvAsistencias.Columns("dlt").Visible = CInt(EjecutarSql("Select count(*) From V_MontoServicio Where EstAsist='DLT' and Sede=@p0", "@p0", CboLocal.Text)) > 0
    End Sub
    ' The sites whose staff is kept by RRHH, as frmEmpleados offers them.
    Private Sub FrmAsistencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ctrl.LlenarCBO(CboLocal, "Select Loc_Nombre from Locales Where loc_Vinculacion='RRHH' Order by 1")
    End Sub
    ' Picking a site reloads it for the picked date, as a date change does.
    Private Sub CboLocal_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboLocal.SelectedValueChanged
        CboCargo.Text = ""
        CboConLaboral.Text = ""
        DtpAsistencia_ValueChanged(sender, e)
    End Sub
    ' Fills the summary boxes with the count of each justification for the site and date.
    Private Sub ContarMarcas(ByVal sede As String, ByVal fecha As Date)
        Dim cajas() As TextBox = {TxtA, TxtN, TxtD, TxtAD, TxtDM, TxtCT, TxtP, TxtDLTN, TxtS, TxtDLTD, TxtF, TxtV, TxtDLT}
        Dim marcas() As String = {"Diurno", "Nocturno", "Descanso", "Apoyo%", "Descanso Medico", "Cambio Turno", "Permiso",
            "Descanso Laboral Trabajado Nocturno", "Suspendido", "Descanso Laboral Trabajado Diurno", "Falto", "Vacaciones", "Descanso Laboral Trabajado"}
        Dim dt As DataTable = LlenarTabla("Select Justifica,count(*) as n From v_Asistencia Where Sede=@p0 and FEntrada=@p1 Group By Justifica", "@p0", sede, "@p1", Format(fecha, "yyyyMMdd"))
        For i As Integer = 0 To cajas.Length - 1
            cajas(i).Text = Val(dt.Compute("Sum(n)", "Justifica LIKE '" & marcas(i) & "'").ToString)
        Next
        For Each c As Control In GrpResAsis.Controls
            c.Visible = True
        Next
    End Sub
End Class
