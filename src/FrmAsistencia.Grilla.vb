' Drives the attendance grid of the form. It loads one day's attendance rows for the selected site
' and ticks checkbox columns from each row's justification and observation text. A single click
' copies the current row's extra-service amounts, clients and state into the side controls. A
' double click marks every employee as attended or resting for the chosen date, creating or
' updating the records and then reloading the grid. Values placed in SQL pass through TextoSql,
' and queries go through the shared ctrl object and form-level fields such as cad and posicion.
Partial Friend Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    Private g As Integer

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Finds the client name linked to the extra-service record of kind tipoadd for the current
    ''' grid row in two queries: first the client id from ServicioAdicional, then that id's name
    ''' from v_CcostoClicorp. Any exception is swallowed, and the function then returns Nothing.
    ''' </summary>
    Private Function buscacliente(ByVal tipoadd As String) As String
        ' The row comes from the current cell, so the lookup follows whichever row the user last
        ' selected.
        Dim fila As Long = DgvAsistencias.CurrentCell.RowIndex
        Try
            Dim idasis As Long = DgvAsistencias.Rows.Item(fila).Cells("id").Value
            Dim consulta As String = "Select SerAdd_Cliente from ServicioAdicional where SerAdd_addasis='" & TextoSql(tipoadd) & "' and SerAdd_asis_id=" & idasis
            Dim idclicorp As Integer = ctrl.buscarDato(consulta)
            consulta = "Select clicorp_nombre from v_CcostoClicorp where ccclicorp_id=" & idclicorp
            buscacliente = ctrl.buscarDatostr(consulta)
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Deletes the extra-service record of kind tipoadd attached to the current row and leaves that
    ''' row id in the shared posicion field; errors are ignored.
    ''' </summary>
    Private Sub EliminarAdicional(ByVal tipoadd As String)
        Dim fila As Long = DgvAsistencias.CurrentCell.RowIndex
        Try
            posicion = DgvAsistencias.Rows.Item(fila).Cells("id").Value
            Dim consulta As String = "Delete ServicioAdicional where SerAdd_addasis='" & TextoSql(tipoadd) & "' and SerAdd_asis_id=" & posicion
            ctrl.actualizaDato(consulta)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes every extra-service record for the site and date pair, whatever its row or kind; the
    ''' double-click rest action calls it before marking rest.
    ''' </summary>
    Private Sub EliminarAdicionalMultiple(ByVal nomSede As String, ByVal fecha As String)
        Dim consulta As String = "Delete ServicioAdicional Where SerAdd_fecha='" & TextoSql(fecha) & "' and SerAdd_sede='" & TextoSql(nomSede) & "'"
        ctrl.actualizaDato(consulta)
    End Sub
    ''' <summary>
    ''' Returns the MasterAsistencia id for the site and date; the double-click handler treats 0 as
    ''' no existing record and creates one instead of updating.
    ''' </summary>
    Private Function verificaexistencia(ByVal nomSede As String, ByVal fecha As String) As Long
        cad = "Select MAsis_id from MasterAsistencia Where MAsis_sede='" & TextoSql(nomSede) & "' and MAsis_fecha='" & TextoSql(fecha) & "'"
        Dim codigo As Long = ctrl.buscarCodigo(cad)
        Return codigo
    End Function
    ''' <summary>
    ''' Reloads the grid from v_Asistencia for the site shown in CboLocal and the given date, sorted
    ''' by name. The position filter takes precedence: if both CboCargo and CboConLaboral have text,
    ''' only Cargo is filtered and Modalidad is ignored.
    ''' </summary>
    Private Sub cargarasistenciaexistente(ByVal nomSede As String, ByVal fecha As String)
        Dim cargoSel As String = CboCargo.Text
        Dim laboral As String = CboConLaboral.Text
        If laboral = "" And cargoSel = "" Then
            cad = "Select id,emp_id,Documento,Nombres,Estado,Justifica,Sede,Observa,Cargo  From v_Asistencia where Sede ='" & TextoSql(CboLocal.Text) & "' and FEntrada='" & TextoSql(fecha) & "' " & " ORDER BY Nombres ASC"
        ElseIf cargoSel <> "" Then
            cad = "Select id,emp_id,Documento,Nombres,Estado,Justifica,Sede,Observa,Cargo  From v_Asistencia where Sede ='" & TextoSql(CboLocal.Text) & "' and FEntrada='" & TextoSql(fecha) & "' and Cargo='" & TextoSql(cargoSel) & "' " & " ORDER BY Nombres ASC"
        ElseIf laboral <> "" Then
            cad = "Select id,emp_id,Documento,Nombres,Estado,Justifica,Sede,Observa,Cargo  From v_Asistencia where Sede ='" & TextoSql(CboLocal.Text) & "' and FEntrada='" & TextoSql(fecha) & "' and Modalidad='" & TextoSql(laboral) & "' " & " ORDER BY Nombres ASC"
        End If
        ctrl.LLenarGridview(DgvAsistencias, cad)
        ' Checkbox columns are derived from the freshly loaded text columns, so this must run
        ' after LLenarGridview.
        Call verselecion()
        DgvAsistencias.RowsDefaultCellStyle.BackColor = Color.LightGray
        DgvAsistencias.AlternatingRowsDefaultCellStyle.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' For each row, maps the justification text to one checkbox column and the observation code to
    ''' the weekend and month extra columns; texts not listed leave those columns untouched.
    ''' </summary>
    Private Sub verselecion()
        Dim cadena As String
        Dim ifila As DataGridViewRow
        Dim obser As String
        ifila = New DataGridViewRow
        For Each ifila In DgvAsistencias.Rows
            ' Prefers the Justifica1 column and falls back to Justifica when reading it throws,
            ' for example when that column name is absent.
            Try
                cadena = ifila.Cells("Justifica1").Value
            Catch ex As Exception
                cadena = ifila.Cells("Justifica").Value
            End Try
            Select Case cadena
                Case "Diurno"
                    ifila.Cells("asistio").Value = True
                Case "Nocturno"
                    ifila.Cells("asistio").Value = True
                Case "Cambio Turno"
                    ifila.Cells("asistio").Value = True
                ' The plain "Descanso Laboral Trabajado" ticks dlt, while its Diurno and Nocturno
                ' variants count as attendance.
                Case "Descanso Laboral Trabajado"
                    ifila.Cells("dlt").Value = True
                Case "Descanso Laboral Trabajado Diurno"
                    ifila.Cells("asistio").Value = True
                Case "Descanso Laboral Trabajado Nocturno"
                    ifila.Cells("asistio").Value = True
                Case "Apoyo Diurno"
                    ifila.Cells("asistio").Value = True
                Case "Apoyo Nocturno"
                    ifila.Cells("asistio").Value = True
                Case "Descanso"
                    ifila.Cells("descanso").Value = True
                Case "Falto"
                    ifila.Cells("falta").Value = True
                Case "Descanso Medico"
                    ifila.Cells("descmedico").Value = True
                Case "Permiso"
                    ifila.Cells("permiso").Value = True
                Case "Suspendido"
                    ifila.Cells("suspendido").Value = True
                Case "Vacaciones"
                    ifila.Cells("vacacion").Value = True
                Case Else
            End Select
            Try
                obser = ifila.Cells("Observa").Value
                ' "S" or "D" alone ticks only adfinsem, "M" only adfinmes, and "DM" or "SM" both;
                ' any exception skips just this row's observation marks.
                Select Case obser
                    Case "S"
                        ifila.Cells("adfinsem").Value = True
                    Case "D"
                        ifila.Cells("adfinsem").Value = True
                    Case "M"
                        ifila.Cells("adfinmes").Value = True
                    Case "DM"
                        ifila.Cells("adfinsem").Value = True
                        ifila.Cells("adfinmes").Value = True
                    Case "SM"
                        ifila.Cells("adfinsem").Value = True
                        ifila.Cells("adfinmes").Value = True
                    Case Else
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Inserts a master header with a new id from generarCodigo, based on the current maximum id (0
    ''' when the table is empty), plus the site, the date and status Activo; an empty site name
    ''' writes nothing.
    ''' </summary>
    Private Sub GuardaMasterAsistencia(ByVal nomSede As String, ByVal fecha As String)
        Dim estados = "Activo"
        If nomSede <> "" Then
            Dim Codigo As Long = ctrl.generarCodigo("Select isnull(max(MAsis_id),0) from MasterAsistencia")
            cad = "Insert Into MasterAsistencia Values (" & Codigo & ",'" & TextoSql(nomSede) & "','" & TextoSql(fecha) & "','" & estados & "')"
            ctrl.actualizaDato(cad)
        End If
    End Sub
    ''' <summary>
    ''' Whenever buscaadicional gives a positive amount for the row's state, the amount and its
    ''' client are shown; otherwise 0 and an empty client. The observation code is handled the same
    ''' way with the second pair of boxes.
    ''' </summary>
    Private Sub DgvAsistencias_Click(sender As Object, e As EventArgs) Handles DgvAsistencias.Click
        Try
            Dim estados As String
            ' Reads Estado1 first and falls back to Estado if that read throws.
            Try
                estados = detectadato("Estado1")
            Catch ex As Exception
                estados = detectadato("Estado")
            End Try


            If (buscaadicional(estados) > 0) Then
                TxtAdicional.Text = buscaadicional(estados)
                TxtCliente.Text = buscacliente(estados)
            Else
                TxtAdicional.Text = 0
                TxtCliente.Text = ""
            End If
            Dim justifi As String = detectadato("Observa")
            If (buscaadicional(justifi) > 0) Then
                TxtAdicional2.Text = buscaadicional(justifi)
                TxtCliente2.Text = buscacliente(justifi)
            Else
                TxtAdicional2.Text = 0
                TxtCliente2.Text = ""
            End If
            Dim fila As Integer = DgvAsistencias.CurrentRow.Index
            Dim columna As Integer = DgvAsistencias.CurrentCell.ColumnIndex
            ' Any exception in this block ends the handler silently, leaving the combos as they
            ' were.
            estado = DgvAsistencias.Rows.Item(fila).Cells("Estado1").Value
            justifica = DgvAsistencias.Rows.Item(fila).Cells("Justifica1").Value
            CboEstado.Text = estado
            CboJustifica.Text = justifica
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Acts only when EstAsis is "asistio" or "descanso" and the user confirms. It calls
    ''' GuardaAsistenciaMultiple when verificaexistencia finds no master record for the site and
    ''' date, otherwise actualizarasistenciamultiple, then reloads the grid.
    ''' </summary>
    Private Sub DgvAsistencias_DoubleClick(sender As Object, e As EventArgs) Handles DgvAsistencias.DoubleClick

        Dim nomSede As String = CboLocal.Text
        ' The yyyyMMdd text is the same date string passed to the existence check, the update and
        ' the reload.
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        Dim fila As Integer = DgvAsistencias.CurrentRow.Index
        Dim columna As Integer = DgvAsistencias.CurrentCell.ColumnIndex

        If EstAsis = "asistio" Then
            Dim Resp As String = MsgBox("Marcar Asistencia a todos los Empleados", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Marcar Asistencia")
            If Resp = MsgBoxResult.Yes Then
                Dim existe As Long = verificaexistencia(nomSede, fecha)
                If existe = 0 Then
                    Call GuardaAsistenciaMultiple("Asistio", "Diurno")
                Else
                    actualizarasistenciamultiple(nomSede, fecha, "Asistio", "Diurno")
                End If
                Call cargarasistenciaexistente(nomSede, fecha)
            End If
        ElseIf EstAsis = "descanso" Then
            Dim Resp As String = MsgBox("Marcar Descanso a todos los Empleados", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Marcar Descanso")
            If Resp = MsgBoxResult.Yes Then
                ' Clears the day's extra-service records for the site before marking rest, so none
                ' remain attached to that date.
                Call EliminarAdicionalMultiple(nomSede, fecha)
                Dim existe As Long = verificaexistencia(nomSede, fecha)
                If existe = 0 Then
                    Call GuardaAsistenciaMultiple("Descanso", "Descanso")
                Else
                    actualizarasistenciamultiple(nomSede, fecha, "Descanso", "Descanso")
                End If
                Call cargarasistenciaexistente(nomSede, fecha)
            End If

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Saves the first visible row in g and the current row in posicion, lets marcaregistro handle
    ''' the clicked cell, then reselects that row, moves the current cell to its first column and
    ''' restores the scroll position so the grid does not jump.
    ''' </summary>
    Private Sub DgvAsistencias_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAsistencias.CellContentClick
        Try
            With DgvAsistencias
                g = .FirstDisplayedScrollingRowIndex
                posicion = DgvAsistencias.CurrentRow.Index
                marcaregistro(sender, e)
                DgvAsistencias.Rows.Item(posicion).Selected = True
                DgvAsistencias.CurrentCell = DgvAsistencias.Rows(posicion).Cells(0)
                .FirstDisplayedScrollingRowIndex = g
            End With
        Catch ex As Exception
        End Try
    End Sub
End Class
