' Lists expense records from V_Egresos in a ListView, filtered by local, user and date range, and
' lets the user void or edit them. Load fills the filter combos and calls VerEgresos, and btnver
' calls it again. Selecting a row stores its Id in lbl_id and copies its date into dtFecha.
' btnEditar uses lbl_id to load that record into FrmNuevoEgreso. Double-clicking a row marks it
' Anulado, sets the linked purchase back to Pendiente and refreshes the list.
Imports Microsoft.Reporting.WinForms



Public Class FrmEgresos
    Dim ctrl As New clsBd
    Private Sub FrmEgresos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Sql As String = "Select tpegr_Nombre   from TIPOEGRESO WHere tpegr_estado='Activo' Order by 1"
        Sql = "Select Loc_Nombre from Locales where loc_TipoArea='Taller' order by 1"
        ctrl.LlenarCBO(cboLocal, Sql)

        Sql = "Select Distinct Usuario  from V_Egresos order by 1"
        ctrl.LlenarCBO(cbousuario, Sql)
        cbousuario.Text = Xus

        ' Any user other than "Admin" cannot change the user filter, so the list stays limited to
        ' the user shown in cbousuario.
        If Xus <> "Admin" Then cbousuario.Enabled = False

        VerEgresos()
    End Sub

    Sub VerEgresos()
        Dim Sql As String
        Dim XLocal As String = cboLocal.Text
        ' Both dates are formatted as yyyyMMdd, and the query compares them as text literals
        ' against Fecha.
        Dim xfecha1 As String = Format(dtFecha.Value, "yyyyMMdd")
        Dim xfecha2 As String = Format(dtfecha2.Value, "yyyyMMdd")
        Dim XUsuario As String = cbousuario.Text


        Sql = "Select Id,Fecha,Nlocal,TipoEgreso,Descripcion,Tipodoc,Serie,NroDoc,Monto,nLocal, Usuario,Detraccion,Retencion,Neto,Estado  From V_Egresos "
        ' Single quotes are doubled so that a quote in a name does not end the SQL literal. The
        ' upper bound gets " 23:59:59" appended, so records from any time on the end day are
        ' included.
        Sql = Sql & " Where nlocal='" & Replace(XLocal, "'", "''") & "' And usuario='" & Replace(XUsuario, "'", "''") & "' And Fecha>='" & xfecha1 & "' And Fecha<='" & xfecha2 & " 23:59:59'"
        ListDatos.Items.Clear()
        Dim dt As New DataTable
        dt = ctrl.LlenarDT(Sql)
        Try
            If dt.Rows.Count > 0 Then
                Dim cantidad As Integer = dt.Rows.Count
                Dim i As Integer
                Dim Datos As New ListViewItem
                ' Column 0 (Id) becomes the item text and columns 1 to 14 become subitems in
                ' SELECT order, including nLocal a second time. The ListView columns must follow
                ' this order, and the double-click and selection handlers read the Id back from
                ' the item text.
                For i = 0 To cantidad - 1
                    'si tiene datos
                    Datos = ListDatos.Items.Add(dt.Rows(i)(0))
                    Datos.SubItems.Add(dt.Rows(i)(1))
                    Datos.SubItems.Add(dt.Rows(i)(2))
                    Datos.SubItems.Add(dt.Rows(i)(3))
                    Datos.SubItems.Add(dt.Rows(i)(4))
                    Datos.SubItems.Add(dt.Rows(i)(5))
                    Datos.SubItems.Add(dt.Rows(i)(6))
                    Datos.SubItems.Add(dt.Rows(i)(7))
                    Datos.SubItems.Add(dt.Rows(i)(8))
                    Datos.SubItems.Add(dt.Rows(i)(9))
                    Datos.SubItems.Add(dt.Rows(i)(10))
                    Datos.SubItems.Add(dt.Rows(i)(11))
                    Datos.SubItems.Add(dt.Rows(i)(12))
                    Datos.SubItems.Add(dt.Rows(i)(13))
                    Datos.SubItems.Add(dt.Rows(i)(14))
                Next i
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub ListDatos_DoubleClick(sender As Object, e As EventArgs) Handles ListDatos.DoubleClick
        If ListDatos.SelectedIndices.Count = 0 Then Exit Sub

        Try
            ' Val turns the Id text into a number and gives 0 for non-numeric text.
            Dim IdEgreso As Long = Val(ListDatos.SelectedItems(0).Text)
            ' The referenced purchase id is read before the confirmation prompt so that its
            ' payment state can be reset after the void.
            Dim iDoc As Long = ctrl.buscarid("Select egr_refdoc_id from EGRESOS Where egr_id=" & IdEgreso)
            If MsgBox("Se eliminara el Registro de Pago : " & IdEgreso & " de la tabla Egresos...esta seguro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "A D V E R T E N C I A") = MsgBoxResult.Yes Then
                Dim Sql As String
                ' The row is only marked Anulado and is not deleted. VerEgresos does not filter on
                ' Estado, so the row stays in the list with its new state.
                Sql = "UPDATE EGRESOS set egr_estado='Anulado' Where egr_id=" & IdEgreso
                ctrl.actualizaDato(Sql)
                ' The purchase is reset to Pendiente only when the expense references a document
                ' id greater than 0.
                If iDoc > 0 Then
                    Sql = "UPDATE COMPRAS SET OC_ESTADOPAGO='Pendiente' Where oc_id=" & iDoc
                    ctrl.actualizaDato(Sql)
                End If

                VerEgresos()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
            MsgBox("Ocurrio Un problema, consulte con el area de sistemas")
        End Try
    End Sub

    Private Sub ListDatos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListDatos.SelectedIndexChanged
        If ListDatos.SelectedIndices.Count = 0 Then Exit Sub

        Try
            Dim Id_Ing As Long = Val(ListDatos.SelectedItems(0).Text)
            ' The date text is converted implicitly to the start-date picker. This moves the
            ' filter start to the selected row's date, which changes the next VerEgresos result.
            dtFecha.Value = ListDatos.SelectedItems(0).SubItems(1).Text : lbl_id.Text = Id_Ing

        Catch ex As Exception
            MsgBox(Err.Description)
            MsgBox("Ocurrio Un problema, consulte con el area de sistemas")
        End Try
    End Sub

    Private Sub btnver_Click(sender As Object, e As EventArgs) Handles btnver.Click
        VerEgresos()
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' FrmNuevoEgreso is the default form instance. Disposing it after the dialog closes means
        ' the next use gets a new instance with empty fields.
        FrmNuevoEgreso.ShowDialog()
        FrmNuevoEgreso.Dispose()
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Dim dt As New DataTable
        Dim Sql As String
        Dim iEgreso As Long = Val(lbl_id.Text)
        ' This query selects different columns from the list query (Ccostos, refdocumento and the
        ' percentages). The indexes 0 to 14 below map to the dialog's controls in this exact
        ' order. If the query returns no rows, no dialog opens.
        Sql = "Select Id,Fecha,Ccostos,TipoEgreso,refdocumento,Descripcion,Tipodoc,Serie,NroDoc,Monto,nLocal, Usuario,DetPorcentaje,RetPorcentaje,Neto  From V_Egresos Where Id=" & iEgreso
        dt = ctrl.LlenarDT(Sql)
        If dt.Rows.Count > 0 Then
            With FrmNuevoEgreso
                .lbl_id.Text = dt.Rows(0)(0)
                .dtFecha.Value = dt.Rows(0)(1)
                .cboccostos.Text = dt.Rows(0)(2)
                .cbotpegreso.Text = dt.Rows(0)(3)
                .txtRefdoc.Text = dt.Rows(0)(4)
                .txtdescrip.Text = dt.Rows(0)(5)
                .cbotpdoc.Text = dt.Rows(0)(6)
                .txtSerie.Text = dt.Rows(0)(7)
                .txtnrodoc.Text = dt.Rows(0)(8)
                .txtmonto.Text = dt.Rows(0)(9)
                .cboLocal.Text = dt.Rows(0)(10)
                .cboUsuario.Text = dt.Rows(0)(11)
                .txtdetraccion.Text = dt.Rows(0)(12)
                .txtretencion.Text = dt.Rows(0)(13)
                .lblNeto.Text = dt.Rows(0)(14)
                .ShowDialog()
            End With
            FrmNuevoEgreso.Dispose()

        End If
    End Sub
End Class
