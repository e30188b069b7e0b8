''' <summary>
''' Returns goods of a purchase order (TxtPedido = Oc_id) to the supplier: the quantity comes off
''' the received line in Inventario and off the warehouse stock (spArtAlm_update).
''' </summary>
Public Class FrmDevolucion
    Private Sub FrmDevolucion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(CboAlmacen, "Select Loc_Nombre From Locales Where loc_TipoArea='Almacen'")
        ' Preselects the first warehouse so that saving has one without a user choice.
        If CboAlmacen.Items.Count > 0 Then CboAlmacen.SelectedIndex = 0
        VerDetalle()
    End Sub

    ''' <summary>
    ''' Also handles BtnBuscar. inv_tipoInv_id=1 limits the grid to the received lines of the order
    ''' typed in TxtPedido.
    ''' </summary>
    Private Sub VerDetalle() Handles BtnBuscar.Click
        LblProveedor.Text = "" & EjecutarSql("Select Proveedor From V_Compras Where Oc_id=@oc", "@oc", Val(TxtPedido.Text))
        DgvDetalle.DataSource = LlenarTabla("Select inv_id,art_id,Articulo,Cantidad,Precio From V_Inventario Where inv_tipoInv_id=1 And doc_id=@oc", "@oc", Val(TxtPedido.Text))
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim fila As DataGridViewRow = DgvDetalle.CurrentRow
        Dim cant As Double = Val(TxtCantidad.Text)
        ' The quantity must be positive and no more than the line still holds. With 10 received,
        ' 10 passes and 10.5 does not.
        If fila Is Nothing OrElse cant <= 0 OrElse cant > CDbl(fila.Cells("Cantidad").Value) OrElse CboAlmacen.Text = "" Then
            MsgBox("Cantidad Incorrecta Verifique", MsgBoxStyle.Critical, "Dato Erroneo")
            Exit Sub
        End If
        ' The received line is reduced first, because the kardex rebuild below, from the day
        ' before the receipt (style 112 gives yyyymmdd), must see the new quantity.
        EjecutarSql("Update Inventario Set inv_cantidad=inv_cantidad-@c Where inv_id=@id", "@c", cant, "@id", fila.Cells("inv_id").Value)
        ' The kardex is rebuilt from the day of the receipt.
        EjecutarSql("Declare @f varchar(8) = Convert(varchar(8), DateAdd(day, -1, (Select inv_fecha From Inventario Where inv_id=@id)), 112) Exec sprKardex @art, @f",
            "@id", fila.Cells("inv_id").Value, "@art", fila.Cells("art_id").Value)
        Dim artalm As Object = EjecutarSql("Select ArtAlm_id From ArticuloAlmacen Where ArtAlm_Art_id=@art And ArtAlm_Alm_id=" &
            "(Select loc_id From Locales Where loc_TipoArea='Almacen' And loc_nombre=@alm)", "@art", fila.Cells("art_id").Value, "@alm", CboAlmacen.Text)
        ' When the article has no ArticuloAlmacen row in that warehouse, the stock is left as it
        ' is. Otherwise the quantity is passed as a negative.
        If artalm IsNot Nothing Then EjecutarSql("Exec spArtAlm_update @id,@c", "@id", artalm, "@c", -cant)
        TxtCantidad.Text = ""
        ' Reload so the grid shows the line's reduced quantity, which becomes the new upper limit.
        VerDetalle()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
