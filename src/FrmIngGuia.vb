''' <summary>
''' Records the receipt of a purchase order's goods into a warehouse. On load it reads the selected
''' row of FrmIngAlmacen's order grid and lists that purchase's detail lines not yet REGISTRADO. On
''' confirm it saves the guide number and marks the Compras row REGISTRADO. Then, for each checked
''' detail line, it inserts an inventory record, updates the ArticuloAlmacen row (creating it first
''' if absent) and marks the line REGISTRADO. Finally it refreshes FrmIngAlmacen and closes. The
''' field cad is reused as the SQL text by every method.
''' </summary>
Public Class FrmIngGuia
    Dim cls As New clsBd
    Dim cad As String, xnew As Boolean
    Dim nroped, nrocom As Long, nomprov As String

    Private Sub FrmIngGuia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtGuia.CharacterCasing = CharacterCasing.Upper

        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        cls.LlenarCBO(CboAlmacen, cad)
        cargardgvdetpedido()

        TxtGuia.Text = ""
        CboAlmacen.Text = ""
        TxtGuia.Focus()
    End Sub


    Private Sub cargardgvdetpedido()
        Try
            ' Column 1 of the current row is read as the order number and column 0 as the purchase
            ' number. Any failure here (no current cell, bad value) is swallowed by the empty
            ' Catch, leaving the grid and labels unfilled.
            nroped = FrmIngAlmacen.DgvPedidos.Item(1, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nrocom = FrmIngAlmacen.DgvPedidos.Item(0, FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nomprov = FrmIngAlmacen.DgvPedidos.Item("Proveedor", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            ' Lines already REGISTRADO are excluded, so goods already received are not offered
            ' again.
            cad = "Select dtp_id,cantcomp,Articulo,art_id,Precio from v_Dtpedidos where estadodetalle<>'REGISTRADO' AND  NroOc=" & nrocom
            cls.LLenarGridview(DgvDetPedidos, cad)
            LblPedido.Text = nroped
            LblCompra.Text = nrocom
            LblProveedor.Text = nomprov

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        If TxtGuia.Text = "" Or CboAlmacen.Text = "" Then
            MsgBox("FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN", MsgBoxStyle.Critical, "FALTA DATOS")
            Exit Sub
        End If

        ' nroped now holds the purchase number, not the order number read at load. Val turns an
        ' empty label into 0.
        nroped = Val(LblCompra.Text)
        cad = "UPDATE Compras SET oc_guia='" & Replace(TxtGuia.Text, "'", "''") & "', oc_estado='REGISTRADO' where oc_id=" & nroped
        cls.actualizaDato(cad)
        RegArticulo()

        FrmIngAlmacen.VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
        Close()

    End Sub

    Private Sub RegArticulo()
        ''INSERTAR EN INVENTARIO
        Dim xalmacen, codped, codcom, xcantped, artid As Long, campos, xcant, validados, moneda As Integer, xcantcomp, xprecioprov, xtc As Double, seleccionado As Boolean
        Dim fecha, xmoneda As String
        'INSERTAR EN INVENTARIO
        xalmacen = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' and Loc_nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'")
        codped = Val(LblPedido.Text)
        codcom = Val(LblCompra.Text)
        fecha = Format(Now.Date, "yyyyMMdd")
        campos = 1
        xcant = 0
        validados = 0

        For ii As Integer = 0 To DgvDetPedidos.RowCount - 1

            seleccionado = DgvDetPedidos.Rows(ii).Cells("check").Value  ''seleccionar solo los que se enviaron
            artid = DgvDetPedidos.Rows(ii).Cells("art_id").Value
            xcantcomp = DgvDetPedidos.Rows(ii).Cells("cantcomp").Value
            xcantped = DgvDetPedidos.Rows(ii).Cells(1).Value
            xprecioprov = DgvDetPedidos.Rows(ii).Cells("Precio").Value
            ' Rate and currency are looked up once per grid row. Any currency other than SOLES
            ' gives moneda 1.
            xtc = cls.buscarDato("Select oc_tc From Compras where oc_id=" & codcom)
            xmoneda = cls.buscarDatostr("Select Oc_tipomoneda From Compras where oc_id=" & codcom)
            If xmoneda = "SOLES" Then
                moneda = 0
            Else
                moneda = 1
            End If
            If seleccionado = True Then
                ' Arguments in order are warehouse, purchase, date as yyyyMMdd text, the constant
                ' 1, article, quantity, price, then 0, 0, exchange rate and currency flag.
                cad = xalmacen & "," & codcom & ",'" & fecha & "'," & campos & "," & artid & "," & xcantcomp & "," & xprecioprov & "," & xcant & "," & validados & "," & xtc & "," & moneda
                cls.GuardarDatos("spInventario_insert " & cad)
                actualizalmacen(xalmacen, artid, xcantcomp)  ''actrualiza en ArticuloAlmacen
                cad = xcantped & "," & codcom & ", 'REGISTRADO'"
                cls.GuardarDatos("spDtPDtC_update " & cad)
            End If
        Next
    End Sub

    Private Sub actualizalmacen(alm_id As Int32, art_id As Int64, stock As Double)
        cad = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=" & art_id & " and ArtAlm_Alm_id=" & alm_id
        Dim buscado As Long = cls.buscarCodigo(cad)
        ' A result of 0 is taken as "no row". The insert's return value then becomes the id that
        ' the update below uses.
        If buscado = 0 Then  ''caso que sea la primera vez que se ingresa
            cad = art_id & "," & alm_id
            buscado = cls.actualizaDato2("spArtAlm_insert " & cad)
        End If
        cad = buscado & "," & stock
        cls.actualizaDato("spArtAlm_update " & cad)
    End Sub


    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

End Class
