' Marks attendance for employees listed in a grid for the selected site and keeps related database
' rows in step. A click on a status column first removes any additional charge tied to the row's
' current state. It then fills the status and justification combo boxes from ModoAsistencia, and
' for drivers it positions an amounts panel loaded from V_MontoServicio. Changing the
' justification saves the row, and changing the date recomputes the month bounds and reloads the
' grids. State is shared through form fields such as cad, posy, EstAsis, empid, numdoc and
' nomlocal, and database work goes through ctrl.
Option Explicit On
Imports newtonsoft.json
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement



Partial Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses the clicked column's name as the status key. It runs in two passes: the first removes
    ''' an existing additional for the row, and the second prepares the combo queries or toggles a
    ''' weekend or month-end marker.
    ''' </summary>
    Private Sub marcaregistro(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim con As Integer
        Dim cadena As String = ""
        Dim cadena2 As String = ""
        Dim obs As String = ""
        Dim vjustifica As Integer = 0
        Dim eval As Boolean = False
        Dim a As Integer = DgvAsistencias.CurrentRow.Index
        Me.Cursor = New Cursor(Cursor.Current.Handle)
        ' EstAsis is a form-level field, so the chosen status stays visible to other handlers
        ' after this method returns.
        EstAsis = DgvAsistencias.Columns(e.ColumnIndex).Name

        ' If reading "Estado1" throws, the value is read from "Estado" instead. The result is the
        ' key that buscaadicional and EliminarAdicional use to find the row's additional.
        Try
            obs = detectadato("Estado1")
        Catch ex As Exception
            obs = detectadato("Estado")
        End Try

        ' For the eight plain statuses the step is the same: when an additional exists for obs, it
        ' is deleted and the first amount and client boxes are reset.
        Select Case EstAsis
            Case "asistio"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            Case "dlt"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If


            Case "descanso"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            Case "falta"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            Case "descmedico"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            Case "permiso"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If


            Case "suspendido"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            Case "vacacion"
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional.Text = 0
                    TxtCliente.Text = ""
                End If

            ' The weekend toggle works on the Observa marker. A bare "M" carries only the
            ' month-end flag, so nothing is removed and that additional survives.
            Case "adfinsem"
                obs = detectadato("Observa")
                If obs = "M" Then Exit Select
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional2.Text = 0
                    TxtCliente2.Text = ""
                End If

            ' The month-end toggle keeps weekend-only markers: "S" or "D" skip removal, while
            ' "SM", "DM", "M" or anything else may clear the additional and reset the second
            ' amount and client boxes.
            Case "adfinmes"
                obs = detectadato("Observa")
                If obs = "S" Or obs = "D" Then Exit Select
                If buscaadicional(obs) > 0 Then
                    EliminarAdicional(obs)
                    TxtAdicional2.Text = 0
                    TxtCliente2.Text = ""
                End If

        End Select

        ' Only a cargo exactly equal to "CONDUCTOR" gets the amounts panel and the weekend and
        ' month-end toggles.
        Dim cargo As String
        cargo = detectadato("Cargo1")

        ' Each branch sets cad (the status list query), cadena2 (the justification list query) and
        ' vjustifica (the justification index to preselect). These are applied after the Select
        ' only while eval stays False.
        Select Case EstAsis


            Case "asistio"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Asistio'"
                ' At level 3 the justifications are limited to levels 2 through 3. Any other level
                ' gets levels up to 2.
                If nivlocal = 3 Then
                    cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Asistio' and ModAsis_Estado='Activo' and ModAsis_Nivel<=3 and  ModAsis_Nivel>1 "
                Else
                    cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Asistio' and ModAsis_Estado='Activo' and ModAsis_Nivel<=2"
                End If

                If cargo = "CONDUCTOR" Then
                    Dim losml As String
                    losml = Replace(CboLocal.Text, "'", "''")

                    ' Single quotes in the site name are doubled before being embedded in the SQL
                    ' text. The panel is shown only if at least one amount exists for status 'A'
                    ' at this site.
                    cadena = "Select Count(Monto) From V_MontoServicio where EstAsist='A' and Sede='" & losml & "'"
                    con = ctrl.buscarDato(cadena)

                    If con > 0 Then

                        ' The panel sits 145 pixels above the cursor, and any result above 400
                        ' becomes 389. For example, cursor Y 600 gives 455, so 389 is used; cursor
                        ' Y 300 gives 155. The X position differs per status: 360 here, 400 for
                        ' dlt and 690 for the weekend and month-end toggles.
                        posy = (Cursor.Position.Y) - 145
                        If posy > 400 Then posy = 389
                        PnlImportes.Location = New Point(360, posy)

                        cadena = "Select Monto From V_MontoServicio where EstAsist='A' and Sede='" & losml & "'"
                        ctrl.LLenarGridview(DgvAdicional, cadena)

                        ' The client list is filtered by modgen.xlocal, not by the site combo's
                        ' text.
                        cadena = "Select ccclicorp_id,clicorp_nombre from V_CcostoClicorp where Loc_Nombre='" & Replace(modgen.xlocal, "'", "''") & "'"
                        ctrl.LLenarGridview(DgvCliente, cadena)

                    End If
                End If


            Case "dlt"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Asistio'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Asistio' and ModAsis_Estado='Activo' and ModAsis_Nivel<=2"
                ' DLT reuses the "Asistio" lists but preselects the second justification row.
                vjustifica = 1

                If cargo = "CONDUCTOR" Then

                    Dim losml As String
                    losml = Replace(CboLocal.Text, "'", "''")
                    cadena = "Select Count(Monto) From V_MontoServicio where EstAsist='DLT' and Sede='" & losml & "'"
                    con = ctrl.buscarDato(cadena)

                    If con > 0 Then

                        posy = (Cursor.Position.Y) - 145
                        If posy > 400 Then posy = 389
                        PnlImportes.Location = New Point(400, posy)

                        cadena = "Select Monto From V_MontoServicio where EstAsist='DLT' and Sede='" & losml & "'"
                        ctrl.LLenarGridview(DgvAdicional, cadena)

                        cadena = "Select ccclicorp_id,clicorp_nombre from V_CcostoClicorp where Loc_Nombre='" & Replace(modgen.xlocal, "'", "''") & "'"
                        ctrl.LLenarGridview(DgvCliente, cadena)

                    End If

                End If


            Case "descanso"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Descanso'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Descanso' and ModAsis_Estado='Activo'"

            Case "falta"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Falta'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Falta'"

            Case "vacacion"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Vacaciones'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Vacaciones' and ModAsis_Estado='Activo'"

            Case "descmedico"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Falta Justificada'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Falta Justificada' and ModAsis_Estado='Activo'"
                ' descmedico, permiso and suspendido all load the "Falta Justificada" lists and
                ' differ only in the preselected justification: 0, 1 and 2.
                vjustifica = 0

            Case "permiso"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Falta Justificada'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Falta Justificada' and ModAsis_Estado='Activo'"
                vjustifica = 1

            Case "suspendido"
                cad = "Select Distinct ModAsis_Nombre From ModoAsistencia Where ModAsis_Nombre='Falta Justificada'"
                cadena2 = "Select ModAsis_Justifica From ModoAsistencia Where ModAsis_Nombre='Falta Justificada' and ModAsis_Estado='Activo'"
                vjustifica = 2


            ' The weekend marker in Asis_Observa is toggled according to the day. On Saturday:
            ' "SM" or "S" turns it off, "M" becomes "SM", and anything else becomes "S". Sunday
            ' works the same way with "D" and "DM". On any other day a1 stays empty, so the marker
            ' is cleared.
            Case "adfinsem"
                If cargo = "CONDUCTOR" Then

                    Dim a1 As String = ""
                    Dim claveid As Integer = detectaubicacion()
                    Dim losml As String
                    Dim cantigual As Integer
                    Dim tipo As String, tipo2 As String


                    ' LblNomDia comes from DayOfWeek.ToString in DtpAsistencia_ValueChanged, which
                    ' gives English names; the Spanish names are also accepted.
                    If LblNomDia.Text = "Saturday" Or LblNomDia.Text = "Sabado" Then '''si es Sabado

                        cad = "Select Asis_Observa From Asistencia where Asis_id =" & claveid
                        tipo = ctrl.buscarDatostr(cad)

                        Select Case tipo
                            Case "SM"
                                a1 = ""
                            Case "M"
                                a1 = "SM"

                            Case "S"
                                a1 = ""
                            Case Else
                                a1 = "S"
                        End Select

                    ElseIf LblNomDia.Text = "Sunday" Or LblNomDia.Text = "Domingo" Then
                        cad = "Select Asis_Observa From Asistencia where Asis_id =" & claveid
                        tipo2 = ctrl.buscarDatostr(cad)

                        Select Case tipo2
                            Case "DM"
                                a1 = ""
                            Case "M"
                                a1 = "DM"

                            Case "D"
                                a1 = ""
                            Case Else
                                a1 = "D"
                        End Select

                    End If

                    ' An empty a1 means the toggle is off. The whole Asis_Observa is blanked,
                    ' including any "M" part, and the method returns before the combos are
                    ' refilled.
                    If a1 = "" Then

                        cad = "UPDATE asistencia SET Asis_Observa='' WHERE Asis_id=" & claveid

                        ctrl.actualizaDato(cad)

                        Exit Sub

                    End If


                    ' Otherwise the new marker is handed to GuardaAdicionalEspecial for this row.
                    ' The panel is then offered with the amounts under status 'BSD'.
                    GuardaAdicionalEspecial(claveid, a1)

                    losml = Replace(CboLocal.Text, "'", "''")
                    cadena = "Select Count(Monto) From V_MontoServicio where EstAsist='BSD' and Sede='" & losml & "'"
                    cantigual = ctrl.buscarDato(cadena)
                    If cantigual > 0 Then
                        posy = (Cursor.Position.Y) - 145
                        If posy > 400 Then posy = 389
                        PnlImportes.Location = New Point(690, posy)

                        cadena = "Select Monto From V_MontoServicio where EstAsist='BSD' and Sede='" & losml & "'"
                        ctrl.LLenarGridview(DgvAdicional, cadena)

                        cadena = "Select ccclicorp_id,clicorp_nombre from V_CcostoClicorp where Loc_Nombre='" & Replace(modgen.xlocal, "'", "''") & "'"
                        ctrl.LLenarGridview(DgvCliente, cadena)
                    End If

                    ' eval is set True so the combo boxes keep their current contents.
                    eval = True
                End If


            ' The month-end flag "M" is toggled within the marker: "DM" becomes "D", "D" becomes
            ' "DM", "S" becomes "SM", and anything unlisted becomes "M". "SM" and "M" clear the
            ' field. For example, a Sunday marker "D" becomes "DM".
            Case "adfinmes"


                If cargo = "CONDUCTOR" Then

                    Dim a1 As String = ""
                    Dim claveid As Integer = detectaubicacion()

                    cad = "Select Asis_Observa From Asistencia where Asis_id =" & claveid
                    Dim tipo As String = ctrl.buscarDatostr(cad)

                    Select Case tipo
                        Case "DM"
                            a1 = "D"
                        Case "SM"
                            a1 = ""
                        Case "D"
                            a1 = "DM"
                        Case "S"
                            a1 = "SM"

                        Case "M"
                            a1 = ""

                        Case Else
                            a1 = "M"

                    End Select

                    If a1 = "" Then

                        cad = "UPDATE asistencia SET Asis_Observa='' WHERE Asis_id=" & claveid

                        ctrl.actualizaDato(cad)

                        Exit Sub

                    End If

                    GuardaAdicionalEspecial(claveid, a1)

                    Dim losml As String = Replace(CboLocal.Text, "'", "''")
                    ' Month-end amounts are read under status 'BC'.
                    cadena = "Select Count(Monto) From V_MontoServicio where EstAsist='BC' and Sede='" & losml & "'"
                    Dim cantigual As Integer = ctrl.buscarDato(cadena)

                    If cantigual > 0 Then
                        posy = (Cursor.Position.Y) - 145
                        If posy > 400 Then posy = 389
                        PnlImportes.Location = New Point(690, posy)

                        cadena = "Select Monto From V_MontoServicio where EstAsist='BC' and Sede='" & losml & "'"
                        ctrl.LLenarGridview(DgvAdicional, cadena)

                        cadena = "Select ccclicorp_id,clicorp_nombre from V_CcostoClicorp where Loc_Nombre='" & Replace(modgen.xlocal, "'", "''") & "'"
                        ctrl.LLenarGridview(DgvCliente, cadena)
                    End If

                    eval = True
                End If

            ' Column names not listed leave cad and cadena2 unchanged and skip the refill.
            Case Else

                eval = True

        End Select

        ' Both queries must return rows, because index 0 and vjustifica are selected directly.
        ' Setting CboJustifica's index raises its change handlers, which save the row and reload
        ' the grid.
        If eval = False Then

            ctrl.LlenarCBO(CboEstado, cad)
            CboEstado.SelectedIndex = 0

            ctrl.LlenarCBO(CboJustifica, cadena2)
            CboJustifica.SelectedIndex = vjustifica

            eval = False

        End If
    End Sub

    ''' <summary>
    ''' The month bounds come from day 1 plus one month minus one day; for a day in a 30-day month
    ''' this gives day 30. Both entry and exit pickers copy the chosen date, and the reload calls
    ''' run only after all of these values are set.
    ''' </summary>
    Private Sub DtpAsistencia_ValueChanged(sender As Object, e As EventArgs) Handles DtpAsistencia.ValueChanged
        Dim primerDiaMesActual As DateTime = New DateTime(DtpAsistencia.Value.Year, DtpAsistencia.Value.Month, 1)
        DtpPrimDiaMesSelec.Value = primerDiaMesActual
        Dim ultimoDiaMesActual As DateTime = primerDiaMesActual.AddMonths(1).AddDays(-1)
        DtpUltDiaMesSelec.Value = ultimoDiaMesActual
        DtpFecIng.Value = DtpAsistencia.Value
        DtpFecSal.Value = DtpAsistencia.Value
        LblNomDia.Text = DtpAsistencia.Value.DayOfWeek.ToString

        ' The monthly preview is hidden because it belongs to the previously selected date.
        PnlVistaAsistencia.Visible = False
        evaluanivel()
        disponiblidaddlt()
        cargarasistencia()
        personalsemanal()
    End Sub
    ''' <summary>
    ''' Counts the attendance rows for a site on one day. The date is joined into the SQL using
    ''' Date's default string conversion, so the match depends on how that text compares with
    ''' Asis_fecentrada.
    ''' </summary>
    Public Function contarpersonal(ByVal fecha As Date, ByVal sede As String) As Integer
        Dim x As Integer


        cad = " select count(Asis_empid) from Asistencia where asis_sede='" & Replace(sede, "'", "''") & "' and Asis_fecentrada ='" & fecha & "'"
        x = ctrl.buscarDato(cad)

        contarpersonal = x


    End Function
    ''' <summary>
    ''' Saves the selected status and justification for the current row. When the row has no id yet
    ''' (0), the grid is reloaded and the id is read again before saving.
    ''' </summary>
    Private Sub CboJustifica_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboJustifica.SelectedValueChanged

        Dim claveid As Integer = detectaubicacion()

        If claveid = 0 Then

            cargarasistencia()
            claveid = detectaubicacion()

        End If

        GuardaAsistenciaIndividual(claveid, CboEstado.Text, CboJustifica.Text)


    End Sub


    ''' <summary>
    ''' Reloads the grid whenever the justification index changes, including when marcaregistro sets
    ''' it in code.
    ''' </summary>
    Private Sub CboJustifica_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboJustifica.SelectedIndexChanged
        cargarasistencia()
    End Sub


    ''' <summary>
    ''' Month and year come from DtpFecIng, while the title uses DtpAsistencia. The two agree
    ''' because a date change copies one into the other.
    ''' </summary>
    Private Sub BtnVistaPrevia_Click(sender As Object, e As EventArgs) Handles BtnVistaPrevia.Click
        Dim mes As Integer
        Dim ano As Integer
        Dim Nombresede As String

        mes = DtpFecIng.Value.Month
        ano = DtpFecIng.Value.Year
        Nombresede = Replace(CboLocal.Text, "'", "''")

        PnlVistaAsistencia.Visible = True
        PnlVistaAsistencia.Location = New Point(2, 40)
        LblTitVista.Text = "ASISTENCIA MES DE " + MonthName(DtpAsistencia.Value.Month).ToUpper

        ' Builds one row per person with day columns D01 to D31, numbered in order of name.
        cad = "SELECT  ROW_NUMBER() OVER(ORDER BY Nombres ASC) AS Ord,Dni,Nombres,Cargo,FecIng ,D01, D02, D03, D04, D05, D06, D07, D08, D09, D10, D11, D12, D13, D14, D15, D16, D17, D18, D19, D20, D21, D22, D23, D24, D25, D26, D27, D28, D29, D30, D31 FROM V_AsistenciaPlan Where Local='" & Nombresede & "' and Mes=" + mes.ToString + " and Año=" + ano.ToString

        ctrl.LLenarGridview(DgvVistaAsistencia, cad)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closes the monthly preview panel.
        PnlVistaAsistencia.Visible = False
    End Sub

    ''' <summary>
    ''' Looks up an active employee by document number. The single result string has the form
    ''' id|surname, names|document|site and is split on "|".
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        Dim a As String

        a = TxtDni.Text


        cad = "Select cast(Emp_id as varchar) +'|' +Apellidos + ', ' + Nombres +'|' + Documento +'|' + NomLocal  as Nombres From v_Empleados where emp_estado='Activo' and Documento='" & Replace(a, "'", "''") & "'"

        Dim aaa As String
        aaa = ctrl.buscarDatostr(cad)

        Dim ar() As String

        ar = aaa.Split("|")

        empid = ar(0)

        ' empid, numdoc and nomlocal are form fields read later by BtnAgregar_Click, which is
        ' enabled only when the id is above zero.
        If empid > 0 Then
            LblNombres.Text = ar(1)
            numdoc = ar(2)
            nomlocal = ar(3)
            BtnAgregar.Enabled = True


        Else
            MsgBox("No Existe Personal con DNI:" & a, vbInformation, "Registro de Personal")

        End If

    End Sub

    ''' <summary>
    ''' The add button is disabled at once, so adding again needs a new search. The person is added
    ''' only when their site equals the selected one.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim sedeactual As String
        sedeactual = CboLocal.Text
        BtnAgregar.Enabled = False

        If sedeactual = nomlocal Then
            Dim ac As String
            ' Rejects a duplicate by comparing each row's "dni" cell with the searched document.
            For Each row As DataGridViewRow In DgvAsistencias.Rows
                ac = row.Cells("dni").Value


                If ac = numdoc Then
                    MsgBox("Personal ya existe en la lista", vbInformation, "Error de Sede")
                    Exit Sub
                End If

            Next

            ' A new entry starts as "Falta" with "Falto", and the grid is reloaded so the new row
            ' appears.
            GuardaAsistenciaUnica("Falta", "Falto")
            MsgBox("Personal Agregado ", vbInformation, "Agregar")
            cargarasistencia()
        Else
            MsgBox("Personal no corresponde a esta Sede", vbInformation, "Error de Sede")

        End If


    End Sub

    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click

        ExportaExcel()

    End Sub

    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        Dim sa As String
        sa = MsgBox("Deseas Eliminar a Este Personal" & vbNewLine & "de la Lista Activa", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Pesonal")

        If sa = vbYes Then
            Dim asist As Long

            ' The row to delete is taken from the "id" cell of the row holding the current cell.
            asist = DgvAsistencias.Item("id", DgvAsistencias.CurrentCell.RowIndex).Value


            cad = "Delete Asistencia Where Asis_id=" + asist.ToString

            ctrl.actualizaDato(cad)

            ' Reloads the grid so the deleted person disappears from the list.
            cargarasistencia()

        End If
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        ' The amounts panel is never hidden; it is moved back to a fixed spot. The status handlers
        ' later move it next to the cursor.
        PnlImportes.Location = New Point(10, 580)

    End Sub
End Class
