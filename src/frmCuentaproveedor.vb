''' <summary>
''' Bank accounts of the supplier in lbprov_id (set by FrmProveedor), kept in CuentasProveedor.
''' </summary>
Public Class frmCuentaproveedor
    ''' <summary>
    ''' Id of the account whose data the fields hold. 0 means a new account, so BtnGuardar inserts
    ''' rather than updates.
    ''' </summary>
    Private ctaId As Integer

    Private Sub frmCuentaproveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(CboBanco, "Select ban_nombre From Bancos Where ban_estado='Activo' Order by 1")
        ' Val turns an empty or non-numeric label into 0, which matches no supplier. Concatenating
        ' with "" leaves the name blank when no row comes back.
        LblNombre.Text = "" & EjecutarSql("Select prov_nombre From Proveedores Where prov_id=@p", "@p", Val(lbprov_id.Text))
        VerCuentas()
    End Sub

    Private Sub VerCuentas()
        ' The aliases Id, Banco, Moneda, Cuenta and CCI are the names DgvCuentas_SelectionChanged
        ' reads the cells by, so both places must change together.
        DgvCuentas.DataSource = LlenarTabla("Select ctaprov_id As Id,(Select ban_nombre From Bancos Where ban_id=ctaprov_ban_id) As Banco,ctaprov_moneda As Moneda," &
            "ctaprov_nrocuenta As Cuenta,ctaprov_cci As CCI From CuentasProveedor Where ctaprov_prov_id=@p Order by 1", "@p", Val(lbprov_id.Text))
    End Sub

    Private Sub DgvCuentas_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCuentas.SelectionChanged
        If DgvCuentas.CurrentRow Is Nothing Then Exit Sub
        With DgvCuentas.CurrentRow
            ' Rebinding the grid in VerCuentas can move the current row, which reloads ctaId and
            ' the fields from that row.
            ctaId = .Cells("Id").Value
            CboBanco.Text = "" & .Cells("Banco").Value
            CboMoneda.Text = "" & .Cells("Moneda").Value
            TxtCuenta.Text = "" & .Cells("Cuenta").Value
            TxtCCI.Text = "" & .Cells("CCI").Value
        End With
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ctaId = 0
        CboBanco.SelectedIndex = -1
        CboMoneda.SelectedIndex = -1
        TxtCuenta.Text = ""
        TxtCCI.Text = ""
        CboBanco.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' CCI is the only optional field.
        If CboBanco.Text = "" Or CboMoneda.Text = "" Or TxtCuenta.Text.Trim = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' Both statements share these pairs and each uses only the names it mentions, so the
        ' insert ignores @id and the update ignores @p.
        Dim pares() As Object = {"@id", ctaId, "@p", Val(lbprov_id.Text), "@ban", CboBanco.Text, "@mon", CboMoneda.Text,
            "@cta", TxtCuenta.Text.Trim, "@cci", TxtCCI.Text.Trim}
        If ctaId = 0 Then
            ' The new id is the current maximum plus one, computed inside the statement. With ids
            ' 1, 2 and 5 it is 6, and an empty table gives 1 because the aggregate still returns
            ' one row. A bank name not found in Bancos stores a null bank.
            EjecutarSql("Insert Into CuentasProveedor (ctaprov_id,ctaprov_prov_id,ctaprov_ban_id,ctaprov_moneda,ctaprov_nrocuenta,ctaprov_cci)" &
                " Select isnull(max(ctaprov_id),0)+1,@p,(Select ban_id From Bancos Where ban_nombre=@ban),@mon,@cta,@cci From CuentasProveedor", pares)
        Else
            EjecutarSql("Update CuentasProveedor Set ctaprov_ban_id=(Select ban_id From Bancos Where ban_nombre=@ban),ctaprov_moneda=@mon," &
                "ctaprov_nrocuenta=@cta,ctaprov_cci=@cci Where ctaprov_id=@id", pares)
        End If
        VerCuentas()
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        If ctaId = 0 Then Exit Sub
        If MsgBox("Desea eliminar la cuenta seleccionada?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar") = MsgBoxResult.Yes Then
            EjecutarSql("Delete CuentasProveedor Where ctaprov_id=@id", "@id", ctaId)
            ' Reset so that a second click does not target the removed row.
            ctaId = 0
            VerCuentas()
        End If
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
