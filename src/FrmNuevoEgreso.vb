''' <summary>
''' Records a new expense or voids an existing one, loading five combo boxes from lookup tables
''' through the shared clsBd helper when the form opens. On save, the chosen names are turned back
''' into ids with buscarDato and the detraction and retention percentages are checked. The values
''' then go to the spEgresos_insert procedure, and the FrmEgresos list is refreshed. Voiding resets
''' the linked purchase to pending before marking the expense Anulado, and the two percentage boxes
''' keep lblNeto showing the net amount.
''' </summary>
Public Class FrmNuevoEgreso
    ''' <summary>
    ''' One database helper shared by every handler here for filling combos, single-value lookups
    ''' and updates.
    ''' </summary>
    Dim ctrl As New clsBd


    Private Sub FrmNuevoEgreso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sql As String

        sql = "Select tpegr_Nombre   from TIPOEGRESO WHere tpegr_estado='Activo' Order by 1"
        Call ctrl.LlenarCBO(cbotpegreso, sql)

        sql = "Select cc_nombre From CCOstos Where cc_estado='Activo' Order by 1"
        Call ctrl.LlenarCBO(cboccostos, sql)

        sql = "SELECT tipodoc_nombre  FROM TIPODOCUMENTO  order by 1"
        Call ctrl.LlenarCBO(cbotpdoc, sql)


        sql = "Select Loc_Nombre from Locales where loc_TipoArea='Taller' order by 1"
        Call ctrl.LlenarCBO(cboLocal, sql)

        sql = "select usuario FRom V_Usuarios Where Estado='Activo' and Coperaciones='Administracion' order by 1"
        Call ctrl.LlenarCBO(cboUsuario, sql)
        ' Users below level 3 save their expenses under their own user only.
        If modgen.xnivel < 3 Then
            cboUsuario.Text = Xus
            cboUsuario.Enabled = False
        End If

    End Sub

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim sql, xfecha, descrip, nrodoc, Serie As String
        Dim refdoc, xid As Long
        Dim xccostos, xtpdoc, xtpegr As Integer
        Dim xmonto, Xdetraccion, XRetencion As Double
        Dim xloc As String
        Dim xUsuario As String

        'Convertimos el Fecha y del Egreso
        xfecha = Format(dtFecha.Value, "yyyyMMdd HH:mm")
        ' Val reads leading digits only, so text that is not a number is sent as 0.
        refdoc = Val(txtRefdoc.Text)
        descrip = txtdescrip.Text
        Serie = txtSerie.Text
        nrodoc = txtnrodoc.Text
        xmonto = Val(txtmonto.Text)
        xloc = cboLocal.Text
        xUsuario = cboUsuario.Text

        ' The combo was already locked at load, so xUsuario is the user's own.
        If modgen.xnivel < 3 Then

            cboUsuario.Enabled = False
        End If


        'Buscamos el ID del CCOSTOS
        sql = "Select cc_id From CCostos Where cc_nombre='" & Replace(cboccostos.Text, "'", "''") & "'"
        ' The lookup goes by display name, with apostrophes doubled so a name containing one still
        ' matches.
        xccostos = ctrl.buscarDato(sql)


        'Buscamos el ID del Tipo de DOCUMENTO que se registro
        sql = "Select Tipodoc_id From Tipodocumento Where tipodoc_nombre='" & Replace(cbotpdoc.Text, "'", "''") & "'"
        xtpdoc = ctrl.buscarDato(sql)

        'Buscamos el ID del Tipo de TIPOEGRESO que se registro
        sql = "Select tpegr_id From TipoEgreso Where tpegr_nombre='" & Replace(cbotpegreso.Text, "'", "''") & "'"

        Xdetraccion = Val(txtdetraccion.Text)
        XRetencion = Val(txtretencion.Text)

        xtpegr = ctrl.buscarDato(sql)

        ' Either percentage above 20 stops the save before anything is written, since the lookups
        ' above only read. For example, 25 is refused and 20 is accepted.
        If Xdetraccion > 20 Or XRetencion > 20 Then
            MsgBox("El monto de porcentaje es demasiado alto, consulte con Sistemas", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If


        xid = Val(lbl_id.Text)

        ' Arguments are positional and must follow the procedure's parameter order: id, date, cost
        ' center, reference, expense type, document type, series, number, description, amount,
        ' detraction, retention, local and user. Invariant culture keeps the decimal point a dot
        ' whatever the regional settings, so 1234.5 never goes out as 1234,5.
        sql = xid & ",'" & xfecha & "'," & xccostos & "," & refdoc & "," & xtpegr & "," & xtpdoc & ",'" & Replace(Serie, "'", "''") & "','" & Replace(nrodoc, "'", "''") & "','" & Replace(descrip, "'", "''") & "'," & xmonto.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Xdetraccion.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & XRetencion.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(xloc, "'", "''") & "','" & Replace(xUsuario, "'", "''") & "'"

        ' Whatever the procedure returns is written back into lbl_id.
        lbl_id.Text = ctrl.actualizaDatos2("spEgresos_insert " & sql)

        ' The list form is refreshed before closing so the saved expense shows there.
        FrmEgresos.VerEgresos()
        Me.Close()
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click
        Dim sql As String
        Dim idEgreso, XrefCompra As Long

        If MsgBox("Esta seguro de eliminar el registro de gasto?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Advertencia") = MsgBoxResult.Yes Then
            XrefCompra = Val(txtRefdoc.Text)
            idEgreso = Val(lbl_id.Text)

            ' Voiding first sets the referenced purchase back to Pendiente with its abono date
            ' reset, then marks the expense Anulado. These are two separate updates.
            sql = "UPDATE COMPRAS set oc_fechaAbono='19000101',oc_estadopago='Pendiente' Where oc_id=" & XrefCompra

            ctrl.actualizaDato(sql)

            sql = "UPDATE EGRESOS set egr_estado='Anulado' Where egr_id=" & idEgreso
            ctrl.actualizaDato(sql)
            FrmEgresos.VerEgresos()
            Me.Close()
        End If

    End Sub

    Private Sub btncompras_Click(sender As Object, e As EventArgs) Handles btncompras.Click
        ' Disposing after the modal dialog closes means the next use of the default instance
        ' builds a fresh form.
        Frmcompraxpagar.ShowDialog()
        Frmcompraxpagar.Dispose()

    End Sub


    Private Sub txtmonto_TextChanged(sender As Object, e As EventArgs) Handles txtmonto.TextChanged

    End Sub

    Private Sub txtdetraccion_TextChanged(sender As Object, e As EventArgs) Handles txtdetraccion.TextChanged

        ' Net equals the amount minus both percentages of it. For example, 1000 with detraction 10
        ' and retention 3 gives 1000 − 100 − 30 = 870.
        lblNeto.Text = (Val(txtmonto.Text) - (Val(txtmonto.Text) * Val(txtdetraccion.Text) / 100) - (Val(txtmonto.Text) * Val(txtretencion.Text) / 100))
    End Sub

    Private Sub txtretencion_TextChanged(sender As Object, e As EventArgs) Handles txtretencion.TextChanged

        ' This is the same formula as the detraction handler, with the two deductions summed
        ' first, so either box gives the same net.
        lblNeto.Text = (Val(txtmonto.Text) - (Val(txtmonto.Text) * Val(txtretencion.Text) / 100 + Val(txtmonto.Text) * Val(txtdetraccion.Text) / 100))

    End Sub
End Class
