''' <summary>
''' A stock transfer guide form where the user picks origin and destination warehouses, sender,
''' receiver and reason. Saving inserts the guide header and unlocks the detail group. Each added
''' article then records two inventory movements against that guide and is listed in the grid. The
''' guide id kept in Label10 ties every detail line to the header, so saving must happen before
''' adding.
''' </summary>
Public Class FrmGuiaTraslado
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' Copied from the globals when the form is created; the save routine reads the globals
    ''' directly instead.
    ''' </summary>
    Dim usu_id As Integer = xus_id
    Dim loc_id As Integer = xloc_id

    Private Sub FrmGuiaTraslado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Origin and destination offer the same warehouse names; saving maps the chosen names back
        ' to loc_id.
        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        cls.LlenarCBO(CboOrigen, cad)
        cls.LlenarCBO(CboDestino, cad)
        TxtMotivo.Text = ""
        TxtArtId.Text = ""
        TxtCantidad.Text = ""
        TxtArticulo.Text = ""
        ' Sender and receiver lists use the same filter: active employees in the listed roles or
        ' any role containing 'ADMINIST'.
        cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND (cargo='MECANICO' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='GESTION HUMANA' OR cargo='SUPERVISOR' OR cargo LIKE '%ADMINIST%')"
        cls.LlenarCBO(CboEnvia, cad)
        cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND (cargo='MECANICO' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='GESTION HUMANA' OR cargo='SUPERVISOR' OR cargo LIKE '%ADMINIST%')"
        cls.LlenarCBO(CboRecibe, cad)
    End Sub

    Private Sub TxtArtId_DockChanged(sender As Object, e As EventArgs) Handles TxtArtId.DockChanged

    End Sub

    Private Sub TxtArtId_DoubleClick(sender As Object, e As EventArgs) Handles TxtArtId.DoubleClick
        'Carga Busqueda de Articulos en el Almacen
        'pasa a d variables Globales pq va a retornar dos valores 
        '   1.- Cod Pro
        '   2.- Can Pro

        FrmBuscaArticulos.xfrom = "TRASLADO"
        ' Tells the search form the calling context and the origin warehouse before it opens.
        FrmBuscaArticulos.almao = CboOrigen.Text
        FrmBuscaArticulos.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        GrpCabGuia.Enabled = True
    End Sub


    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        ' An empty or non-numeric quantity gives Val 0, so nothing is recorded.
        If Val(TxtCantidad.Text) > 0 Then
            ' The price is the text after '|' in buscastock's result: for '12|3.50', InStr gives
            ' 3, Mid from 4 yields '3.50', and Val gives 3.5. @guia is read from Label10, which
            ' holds 0 until a guide is saved.
            Dim codpro As Long = Val(TxtArtId.Text)
            ' "stock|price" at the origin; the price values both moves.
            Dim stock As String = buscastock(codpro, CboOrigen.Text)
            ' Out of the guide's origin as 'Salida por Transferencia' (5) and into its destination as 'Ingreso por Transferencia' (4),
            ' with the guide as their document.
            EjecutarSql("Declare @ori int, @des int Select @ori=guia_loc_origen, @des=guia_loc_destino From GuiaTraslado Where guia_id=@guia " &
                        "Exec spInventario_Insert @ori,@guia,@fec,5,@art,@cant,@pre,0,0 Exec spInventario_Insert @des,@guia,@fec,4,@art,@cant,@pre,0,0",
                        "@guia", Val(Label10.Text), "@fec", DtFechaGuia.Value.Date, "@art", codpro,
                        "@cant", Val(TxtCantidad.Text), "@pre", Val(Mid(stock, InStr(stock, "|") + 1)))
            DgvTraslado.Rows.Add(TxtArticulo.Text, TxtCantidad.Text)
            TxtArtId.Text = "" : TxtArticulo.Text = "" : TxtStkAct.Text = "" : TxtCantidad.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Returns stock as an int and price to two decimals for one article in one warehouse, with
    ''' quotes in the name doubled.
    ''' </summary>
    Private Function buscastock(codpro As Long, almacen As String) As String
        'CANTIDAD
        cad = "Select concat(cast(Stock as int) , '|' ,cast(Precio as numeric(18,2))) from V_ArticuloAlmacen where Almacen='" & Replace(almacen, "'", "''") & "' and art_id=" & codpro
        Return cls.buscarDatostr(cad)
    End Function

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim fecha As String = Format(DtFechaGuia.Value, "yyyyMMdd HH:mm")

        Dim Almao As Integer = cls.buscarCodigo("Select loc_id from Locales where Loc_Nombre='" & Replace(CboOrigen.Text, "'", "''") & "'")
        Dim almde As Integer = cls.buscarCodigo("Select loc_id from Locales where Loc_Nombre='" & Replace(CboDestino.Text, "'", "''") & "'")

        Dim motivo As String = Replace(TxtMotivo.Text, "'", "''")
        Dim usu As Integer = xus_id
        Dim loc As Integer = xloc_id

        Dim estado As String = "ENVIADO"

        ' Derives the new id from the current highest guia_id, falling back to 1 when the table is
        ' empty.
        Dim nrocab As Long = cls.generarCodigo("Select isnull( max(guia_id),1) from GuiaTraslado")

        ' A positional INSERT, so its values must follow the table's column order.
        cad = "INSERT INTO GUIATRASLADO VALUES ( " & nrocab & ",'" & fecha & "'," & Almao & "," & almde & ",'" & motivo & "'," & usu & "," & loc & ",'','','','" & estado & "')"
        cls.actualizaDato(cad)
        ' Each article added afterwards uses this value as its guide id.
        Label10.Text = nrocab

        GrpDetGuia.Enabled = True

    End Sub

    Private Sub TxtArtId_TextChanged(sender As Object, e As EventArgs) Handles TxtArtId.TextChanged

    End Sub
End Class
