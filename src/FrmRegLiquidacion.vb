''' <summary>
''' Records one terminal's daily settlement. On load it fills the agency list with active terminals,
''' and it updates the net amount as gross sales or expenses change. On save it requires deposits,
''' cards and cash to add up to gross sales and the agency name to resolve to an id. For a new
''' record it also rejects a second entry for the same terminal and date, then sends the values to
''' the insert procedure and closes.
''' </summary>
Public Class FrmRegLiquidacion
    Private cls As New clsBd
    Dim cad As String

    Private Sub FrmRegLiquidacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cad = "Select loc_Nombre From Locales Where loc_tipoArea='Terminal' and loc_estado='Activo'"
        cls.LlenarCBO(cboAgencia, cad)
    End Sub

    Private Sub btnNuevaAgencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaAgencia.Click
        ' The list is reloaded after the dialog closes so that a newly added terminal appears.
        FrmLocales.ShowDialog()
        FrmLocales.Dispose()
        cad = "Select loc_Nombre From Locales Where loc_tipoArea='Terminal' and loc_estado='Activo'"
        cls.LlenarCBO(cboAgencia, cad)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtventabruta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtventabruta.TextChanged
        ' Val reads only the leading number and gives 0 for empty text, so gross "150" with
        ' expenses "20.5" shows 129.5.
        txtNeto.Text = Val(txtventabruta.Text) - Val(txtgastos.Text)
    End Sub

    Private Sub txtgastos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgastos.TextChanged
        txtNeto.Text = Val(txtventabruta.Text) - Val(txtgastos.Text)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim id As Long
        Dim fecha As String
        Dim loc_id As Short
        Dim ventabruta, depositos, tarjetas, efectivo, dif, gastos, neto As Double

        id = Val(lbl_id.Text)
        fecha = Format(Dtfecha.Value, "yyyyMMdd")
        ' Apostrophes are doubled to keep the name inside the SQL literal; a result of 0 is
        ' treated as an unknown agency below.
        loc_id = cls.buscarCodigo("Select loc_id From Locales Where loc_nombre='" & Replace(cboAgencia.Text, "'", "''") & "'")
        ventabruta = Val(txtventabruta.Text)
        depositos = Val(txtdepositos.Text)
        tarjetas = Val(txtTarjetas.Text)
        efectivo = Val(txtefectivo.Text)
        gastos = Val(txtgastos.Text)
        dif = depositos + tarjetas + efectivo

        ' Rounding to cents avoids float noise, so 100 against 60+25.5+14.5 passes.
        If Math.Round(ventabruta, 2) <> Math.Round(dif, 2) Then
            MsgBox("El Total de las Ventas no Coinciden con la Suma del Efectivo,Deposito y Voucher", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        If loc_id = 0 Then
            MsgBox("El nombre de Terminal o Agencia no Existe... consulte con el area de sistemas", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        ' An id of 0 means a new record, so only new records get the duplicate check for the same
        ' date and terminal.
        If id = 0 Then

            cad = "Select liq_id from Liquidacion Where liq_fecha='" & fecha & "' And liq_loc_id=" & loc_id

            Dim existe As Long
            existe = cls.buscarDato(cad)
            If existe > 0 Then
                MsgBox("El registro para la Terminal con esta fecha ya existe busquelo y haga clic en Edita para modificarlo", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If
        End If

        ' Invariant culture prints decimals with a period, like 1234.5, so a regional comma cannot
        ' split an argument.
        cad = id & ",'" & fecha & "'," & loc_id & "," & ventabruta.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & depositos.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & tarjetas.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & efectivo.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & gastos.ToString(System.Globalization.CultureInfo.InvariantCulture)
        cls.actualizaDato("spLiquidacion_Insert " & cad)
        Me.Close()

    End Sub

    Private Sub txtdepositos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdepositos.TextChanged


    End Sub

End Class
