''' <summary>
''' Splits a purchase order into invoiced sub-purchases and registers the received articles into
''' warehouse inventory. On load it fills the warehouse, supplier and document-type lists, then
''' loads the still-unregistered detail lines of the order selected in FrmIngAlmacen's order grid.
''' Ticking lines keeps a running amount in ImpDoc that is shown in TxtImporte. Confirming copies
''' the purchase through TMPCOMPRAS into a new FACTURADO purchase that points back to the original.
''' It then writes an inventory row and a stock update for each ticked line, reloads the grid, and
''' marks the original SUSTENTADO once no lines remain.
''' </summary>
Public Class FrmValidacionPedido
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim nroped, nrocom As Long
    Dim nomprov As String
    Dim ImpDoc, ImpSust As Double
    Private Sub FrmIngGuia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        cls.LlenarCBO(CboAlmacen, cad)
        cad = "Select prov_nombre from Proveedores where prov_estado='Activo' ORDER BY PROV_NOMBRE"
        cls.LlenarCBO(CboProveedor, cad)
        ' Only document types whose access-level text contains the character 4 are offered.
        cad = "Select tipodoc_nombre from TIPODOCUMENTO where tipodoc_nivelacceso like '%4%'  Order by 1"
        cls.LlenarCBO(CboDocumento, cad)
        cargardgvdetpedido()
    End Sub
    Private Sub cargardgvdetpedido()
        Dim row As DataGridViewRow
        Dim precio As Double
        Try

            ' Reads the current row of another form's grid: the second cell holds the order number
            ' and the first holds the purchase number that every later query uses.
            nroped = FrmIngAlmacen.DgvPedidos(1, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nrocom = FrmIngAlmacen.DgvPedidos(0, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nomprov = FrmIngAlmacen.DgvPedidos("Proveedor", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            ' Lines already set to REGISTRADO are left out, so lines disappear from this grid
            ' after they are registered.
            cad = "Select dtp_id,cantcomp,Articulo,art_id,Precio,Importe from v_Dtpedidos where estadodetalle<>'REGISTRADO' AND  NroOc=" & nrocom
            cls.LLenarGridview(DgvDetPedidos, cad)
            cad = " Select oc_monto from Compras where oc_id=" & nrocom
            Label8.Text = cls.buscarDatostr(cad)
            LblPedido.Text = nroped
            LblCompra.Text = nrocom
            LblProveedor.Text = nomprov
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        Dim codigo As Long
        Dim monto As Double
        Dim provid As Integer
        Dim notapedido, documento As String
        monto = Val(TxtImporte.Text)
        notapedido = TxtNroDoc.Text
        nroped = Val(LblPedido.Text)
        nrocom = Val(LblCompra.Text)

        If CboProveedor.Text = "" Or CboAlmacen.Text = "" Or CboDocumento.Text = "" Or TxtNroDoc.Text = "" Then
            MsgBox("FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN", MsgBoxStyle.Critical, "FALTA DATOS")
            Exit Sub
        Else

            ' Quotes are doubled so that a supplier name containing an apostrophe still forms a
            ' valid SQL literal.
            provid = cls.buscarid("Select prov_id From Proveedores where prov_nombre='" & CboProveedor.Text.Replace("'", "''") & "'")

            ' The original purchase row is cloned through TMPCOMPRAS, which is emptied first, so
            ' that the new row keeps every column that the UPDATE does not overwrite.
            cad = "DELETE TMPCOMPRAS "
            cls.actualizaDato(cad)
            cad = "INSERT INTO tmpCompras SELECT * FROM COMPRAS WHERE OC_ID=" & nrocom
            cls.actualizaDato(cad)
            codigo = cls.generarCodigo("Select max(Oc_id) from Compras")
            ' The copy gets the new id, and its Oc_Dependecia is set to the original purchase,
            ' which links each sub-purchase to its parent. The amount is written in invariant
            ' culture so that a value such as 12.5 always keeps a dot.
            cad = "UPDATE TMPCOMPRAS SET OC_prov_id=" & provid & ", OC_monto=" & monto.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Oc_factura='" & notapedido.Replace("'", "''") & "', oc_estado='FACTURADO', Oc_Dependecia=" & nrocom & ",oc_id=" & codigo & " where oc_id=" & nrocom
            cls.actualizaDato(cad)
            cad = "INSERT INTO COMPRAS SELECT * FROM TMPCOMPRAS WHERE OC_ID=" & codigo
            cls.actualizaDato(cad)
            ' RegArticulo reads the new sub-purchase id from this label, so it must be set before
            ' that call.
            LblSubCompra.Text = codigo
            cad = "DELETE TMPCOMPRAS WHERE OC_ID=" & codigo
            cls.actualizaDato(cad)

            RegArticulo()
            cargardgvdetpedido()
            ' An empty reloaded grid means every line of the order is registered, so the original
            ' purchase is closed as SUSTENTADO.
            If DgvDetPedidos.Rows.Count = 0 Then
                nroped = Val(LblCompra.Text)
                cad = "UPDATE Compras SET  oc_estado='SUSTENTADO' where oc_id=" & nroped
                cls.actualizaDato(cad)
                Me.Close()
            End If
            limpiarent()

        End If
    End Sub
    Private Sub limpiarent()
        CboProveedor.Text = ""
        CboDocumento.Text = ""
        CboAlmacen.Text = ""
        TxtImporte.Text = ""
        TxtNroDoc.Text = ""
        ' Resetting ImpDoc makes the next set of ticked lines start from zero. Clearing TxtImporte
        ' also raises its TextChanged event.
        ImpDoc = 0

    End Sub
    Private Sub RegArticulo()
        Dim idalm, idped, subcompra As Long

        Dim cantidad As Double
        Dim precio As Double
        Dim art_id As Long
        Dim fecha As String
        Dim UnidMedida, monid, docid, proyid, cc As Integer
        docid = 1
        idalm = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' and Loc_nombre='" & CboAlmacen.Text.Replace("'", "''") & "'")
        idped = Val(LblPedido.Text)
        subcompra = Val(LblSubCompra.Text)
        fecha = Format(Now.Date, "yyyyMMdd")
        monid = 1
        ' The cost center is read from the Compras row whose id matches the order-number label.
        cc = cls.buscarDato("Select oc_Cc_id from Compras where oc_id=" & LblPedido.Text)
        For i = 0 To DgvDetPedidos.RowCount - 1
            Dim sel As Boolean
            sel = DgvDetPedidos.Rows(i).Cells("check").Value
            ' A code is requested for every row, including rows that are not ticked.
            Dim codigo As Long = cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario")
            art_id = DgvDetPedidos.Rows(i).Cells("art_id").Value
            cantidad = DgvDetPedidos.Rows(i).Cells("cantcomp").Value
            idped = DgvDetPedidos.Rows(i).Cells(1).Value
            precio = DgvDetPedidos.Rows(i).Cells("Precio").Value

            If sel = True Then
                ' Each ticked line adds an inventory row for the sub-purchase, with today's date
                ' as yyyyMMdd and document and currency fixed at 1.
                cad = "INSERT INTO inventario VALUES (" & codigo & "," & idalm & "," & subcompra & ",'" & fecha & "'," & docid & "," & art_id & "," & cantidad.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & monid & "," & cc & ",0,0,1,null)"
                cls.actualizaDato(cad)
                actualizalmacen(idalm, art_id, cantidad)
                cad = idped & "," & subcompra & ", 'REGISTRADO'"
                ' Passes the line id from the second cell, the sub-purchase id and REGISTRADO, the
                ' state that the grid query filters out.
                cls.GuardarDatos("spDtPDtC_update " & cad)
            End If
        Next


    End Sub
    Private Sub actualizalmacen(ByVal alm_id As Integer, ByVal art_id As Long, ByVal stock As Double)
        Dim id As Long
        cad = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=" & art_id & " and ArtAlm_Alm_id=" & alm_id
        id = cls.buscarCodigo(cad)
        ' A missing article-warehouse pair is created first, and the id returned by the insert
        ' procedure is then used for the stock update.
        If id = 0 Then 'crear una nueva fila
            cad = art_id & "," & alm_id
            id = cls.actualizaDato2("spArtAlm_insert " & cad)
        End If
        cad = id & "," & stock.ToString(System.Globalization.CultureInfo.InvariantCulture)
        cls.actualizaDato("spArtAlm_update " & cad)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles FrmRegArt.Click
        FrmProveedor.Show()
    End Sub
    Private Sub DgvDetPedidos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellClick
        Dim sel As Boolean
        ' Only clicks on the check column change the total. A ticked row subtracts its Importe and
        ' any other row adds it, so with ImpDoc 100 and an Importe of 40 on an unticked row the
        ' total becomes 140.
        If e.ColumnIndex = 0 Then
            sel = DgvDetPedidos(0, DgvDetPedidos.CurrentCell.RowIndex).Value
            If sel = True Then
                'dsuma
                ImpDoc = Val(ImpDoc) - Val(DgvDetPedidos("Importe", DgvDetPedidos.CurrentCell.RowIndex).Value)
            Else
                ImpDoc = Val(ImpDoc) + Val(DgvDetPedidos("Importe", DgvDetPedidos.CurrentCell.RowIndex).Value)
            End If
            TxtImporte.Text = ImpDoc
        End If
    End Sub

    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

    Private Sub DgvDetPedidos_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DgvDetPedidos.CurrentCellDirtyStateChanged
        If DgvDetPedidos.IsCurrentCellDirty Then
            ' Commits a checkbox change at once, so the cell Value shows the click without the
            ' user having to leave the cell.
            DgvDetPedidos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DgvDetPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetPedidos.SelectionChanged

    End Sub

    Private Sub TxtImporte_TextChanged(sender As Object, e As EventArgs) Handles TxtImporte.TextChanged
        cad = "SELECT SUM(OC_MONTO) FROM COMPRAS WHERE OC_DEPENDECIA=" & Val(LblCompra.Text)

        ' Shows the amount already invoiced in sub-purchases plus the amount being entered, so 300
        ' invoiced plus 50 typed displays 350.
        Label10.Text = Val(cls.buscarDatostr(cad)) + Val(TxtImporte.Text)
    End Sub
End Class
