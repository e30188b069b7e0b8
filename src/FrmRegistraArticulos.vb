''' <summary>
''' Maintains article records. Typing in txtdato reruns a word search over V_Articulos into
''' DataGridView1, and selecting a grid row copies that row's columns into the edit fields. Nuevo
''' and Modificar set xnew and enable Guardar, which turns the combo texts back into ids, builds a
''' positional argument list and runs spArticulo_insert or spArticulo_update accordingly. After an
''' insert, the new article id is linked to every active warehouse. Each lookup button opens its
''' maintenance dialog and then reloads its combo, so the form shares ctrl, xnew and txtid across
''' all handlers.
''' </summary>
Public Class FrmRegistraArticulos

    Private Sub Button3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the six lookup combos by name only. Guardar later finds each id by matching the shown
    ''' text against the same table, so combo text must equal an existing name exactly.
    ''' </summary>
    Private Sub FrmRegistraArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ctrl.LlenarCBO(cbofamilia, "select fam_nombre from FamiliaArt Order by 1")
        ctrl.LlenarCBO(cbomarca, "select mar_nombre from Marcas Order by 1")
        ctrl.LlenarCBO(cbopresentacion, "select pres_nombre from Presentacion Order by 1")
        ctrl.LlenarCBO(cbounidadmed, "select Um_nombre from UnidadMedida Order by 1")
        ctrl.LlenarCBO(cboclase, "Select clas_nombre From ClasesArt Order by 1")
        ctrl.LlenarCBO(cboSistema, "Select Sist_nombre From BusSistemas Order by 1")
    End Sub
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Only Nuevo sets this to True. Modificar and a completed insert both set it to False.
    ''' </summary>
    Dim xnew As Boolean 'Para saber si es insert o update


    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged
        Dim dato As String
        Dim ptDatos() As String
        Dim SqlBusca As String
        Dim palabra1 As String
        Dim palabra2 As String
        Dim palabra3 As String
        Dim palabra4 As String

        ' Apostrophes are doubled so a word like it's stays inside the quoted LIKE literal as
        ' it''s.
        dato = Replace(txtdato.Text, "'", "''")
        ' Splitting on a single space means two spaces in a row give an empty word. That word
        ' becomes '%%' and adds no filter.
        ptDatos = dato.Split(" ")
        palabra1 = ""
        palabra2 = ""
        palabra3 = ""
        palabra4 = ""
        ' Indexing past the last word throws, and the catch stops there. Words already read keep
        ' their values and the rest stay "". For example, "filtro aceite" sets palabra1 and
        ' palabra2, ptDatos(2) throws, and palabra3 and palabra4 remain "". Any fifth word is
        ' ignored.
        Try
            palabra1 = ptDatos(0)
            palabra2 = ptDatos(1)
            palabra3 = ptDatos(2)
            palabra4 = ptDatos(3)
        Catch ex As Exception

        End Try

        SqlBusca = "Select *  From V_Articulos"
        ' The four conditions are ANDed, so word order does not matter: "aceite filtro" returns
        ' the same rows as "filtro aceite".
        SqlBusca = SqlBusca & " Where  Articulo like '%" & palabra1 & "%' AND Articulo like '%" & palabra2 & "%' AND Articulo like '%" & palabra3 & "%' AND Articulo like '%" & palabra4 & "%'  Order By Articulo"
        ctrl.LLenarGridview(DataGridView1, SqlBusca)
    End Sub

    ''' <summary>
    ''' xnew is set before Limpiar, which empties txtid, so the next Guardar runs the insert branch.
    ''' </summary>
    Private Sub btnnuevo_Click_1(sender As Object, e As EventArgs) Handles btnnuevo.Click
        GroupBox1.Enabled = True
        xnew = True
        Limpiar()
        btnguardar.Enabled = True
        txtcodigo.Focus()
    End Sub


    ''' <summary>
    ''' The dialog is shown modally and its default instance disposed, so the next open gets a fresh
    ''' form. The combo is then reloaded so names added in the dialog can be picked.
    ''' </summary>
    Private Sub btncolor_Click(sender As Object, e As EventArgs) Handles btncolor.Click
        FrmClaseArticulos.ShowDialog()
        FrmClaseArticulos.Dispose()
        ctrl.LlenarCBO(cboclase, "Select clas_nombre From ClasesArt Order by 1")
    End Sub

    ''' <summary>
    ''' Same pattern for units of measure.
    ''' </summary>
    Private Sub btnunidadmed_Click(sender As Object, e As EventArgs) Handles btnunidadmed.Click
        FrmUnidadMedida.ShowDialog()
        FrmUnidadMedida.Dispose()
        ctrl.LlenarCBO(cbounidadmed, "select Um_nombre from UnidadMedida Order by 1")
    End Sub

    ''' <summary>
    ''' Same pattern for families.
    ''' </summary>
    Private Sub btnfamilia_Click(sender As Object, e As EventArgs) Handles btnfamilia.Click
        FrmFamArt.ShowDialog()
        FrmFamArt.Dispose()
        ctrl.LlenarCBO(cbofamilia, "select fam_nombre from FamiliaArt Order by 1")
    End Sub

    ''' <summary>
    ''' Same pattern for brands.
    ''' </summary>
    Private Sub btnmarca_Click(sender As Object, e As EventArgs) Handles btnmarca.Click
        FrmMarca.ShowDialog()
        FrmMarca.Dispose()
        ctrl.LlenarCBO(cbomarca, "select mar_nombre from Marcas Order by 1")
    End Sub

    ''' <summary>
    ''' Same pattern for presentations.
    ''' </summary>
    Private Sub btnpresentacion_Click(sender As Object, e As EventArgs) Handles btnpresentacion.Click
        frmPresentacion.ShowDialog()
        frmPresentacion.Dispose()
        ctrl.LlenarCBO(cbopresentacion, "select pres_nombre from Presentacion Order by 1")
    End Sub

    ''' <summary>
    ''' Saves the form as a new or edited article depending on xnew.
    ''' </summary>
    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim nombre As String = Replace(txtnombre.Text, "'", "''")
        Dim familia As String = Replace(cbofamilia.Text, "'", "''")
        Dim marca As String = Replace(cbomarca.Text, "'", "''")
        Dim color As String = Replace(cboclase.Text, "'", "''")
        Dim presentacion As String = Replace(cbopresentacion.Text, "'", "''")
        Dim umedida As String = Replace(cbounidadmed.Text, "'", "''")
        Dim estado As String = Replace(cboestado.Text, "'", "''")
        Dim Alias1 As String
        Dim Alias2 As String

        Dim id As Long
        Dim valores As String
        ' Val reads only the leading numeric part and gives 0 for empty or non-numeric text. For
        ' example, "12abc" yields 12.
        Dim precio As Double = Val(txtprecio.Text)
        Dim ubicacion As String = Replace(TxtUbicacion.Text, "'", "''")
        Dim fecvcto As Double = Val(txtFecVcto.Text)
        Dim kmvcto As Double = Val(txtkmvcto.Text)
        Dim cod As String
        Dim stockmin As Double = Val(txtstockmin.Text)
        Dim stock As Double = Val(txtstock.Text)

        ' Each id comes from a lookup by the combo's visible name, so a typed name with no
        ' matching row leaves the id to whatever buscarCodigo returns.
        Dim idFamilia As Integer = ctrl.buscarCodigo("Select fam_id from FamiliaArt where fam_nombre='" + familia + "'")
        Dim idMarca As Integer = ctrl.buscarCodigo("Select mar_id From Marcas where mar_nombre='" + marca + "'")
        Dim idcolor As Integer = ctrl.buscarCodigo("Select clas_id From ClasesArt where clas_nombre='" + color + "'")
        Dim idpresentacion As Integer = ctrl.buscarCodigo("Select pres_id From Presentacion where pres_nombre='" + presentacion + "'")
        Dim idunidadMed As Integer = ctrl.buscarCodigo("Select um_id From UnidadMedida where um_nombre='" + umedida + "'")
        Dim idSistema As Integer = ctrl.buscarCodigo("Select sist_id From BusSistemas where sist_nombre='" + Replace(cboSistema.Text, "'", "''") + "'")
        Alias1 = Replace(txtAlias1.Text, "'", "''")
        Alias2 = Replace(txtAlias2.Text, "'", "''")

        cod = txtcodigo.Text
        ' With no code typed, the next code is the highest Codigo within the chosen Sistema plus
        ' one. If that system's top code is 57, the new code is 58. Numbering is per system.
        If cod = "" Then cod = ctrl.buscarCodigo("select Max(Codigo)+1 from v_articulos where Sistema='" + Replace(cboSistema.Text, "'", "''") + "'")
        txtcodigo.Text = cod
        ' The arguments are positional and must follow the procedure's parameter order. Strings
        ' are quoted, numbers are bare, and two literal 0 slots appear only in the insert list.
        valores = "'" & cod & "','" & nombre & "'," & idFamilia & "," & idMarca & "," & idcolor & "," & idunidadMed & ",0," &
            stockmin & ",0," & idpresentacion & "," & fecvcto & "," & kmvcto & ",'" & estado & "'," & idSistema & ",'" & Alias1 & "','" & Alias2 & "','" & ubicacion & "'"

        If xnew = True Then
            ' The value returned here is the new article id, used both for display and for the
            ' warehouse links.
            id = ctrl.actualizaDato2("spArticulo_insert " + valores)
            ' Left-pads to ten digits: id 42 becomes "0000000042".
            txtid.Text = Microsoft.VisualBasic.Right("00000000000" & id, 10)
            ' Changing txtdato reruns the search, so the grid shows the saved article.
            txtdato.Text = txtnombre.Text
            xnew = False
            genartalmacen(id)

            ' Disabled until Nuevo or Modificar, so the same data cannot be inserted twice by
            ' pressing again.
            btnguardar.Enabled = False
        Else
            'editar Registro
            id = CLng(txtid.Text)
            ' The update list starts with the id and has no 0 slots, unlike the insert list.
            valores = id & ",'" & cod & "','" & nombre & "'," & idFamilia & "," & idMarca & "," & idcolor & "," & idunidadMed & "," &
            stockmin & "," & idpresentacion & "," & fecvcto & "," & kmvcto & ",'" & estado & "'," & idSistema & ",'" & Alias1 & "','" & Alias2 & "','" & ubicacion & "'"

            ctrl.actualizaDato("spArticulo_update " + valores)
            txtdato.Text = txtnombre.Text
        End If


    End Sub

    ''' <summary>
    ''' For each active warehouse row, calls spArtAlm_insert with the article id and that warehouse
    ''' id. No active warehouses means no links are made.
    ''' </summary>
    Private Sub genartalmacen(id As Double)
        Dim dtRepetidos As New DataTable
        Dim idalmacen As Double
        Dim sql As String

        sql = "Select Loc_id from Locales where loc_TipoArea='Almacen' and loc_estado='Activo'"
        dtRepetidos = ctrl.LlenarDT(sql)
        For i = 0 To dtRepetidos.Rows.Count - 1
            idalmacen = dtRepetidos(i)(0)
            sql = id & "," & idalmacen
            ctrl.actualizaDato2("spArtAlm_insert " + sql)

        Next


    End Sub


    Private Sub btnmodificar_Click(sender As Object, e As EventArgs) Handles btnmodificar.Click
        ' Guardar edits the article whose id is shown, so one must be picked first.
        If txtid.Text = "" Then
            MsgBox("Seleccione el Articulo a Modificar", MsgBoxStyle.Information, "Modificar")
            Exit Sub
        End If
        ' xnew is False so Guardar takes the update branch.
        xnew = False
        GroupBox1.Enabled = True
        btnguardar.Enabled = True
        txtcodigo.Focus()
    End Sub

    ''' <summary>
    ''' Resets the edit fields. The alias fields and txtdato are not included, so they keep their
    ''' text.
    ''' </summary>
    Private Sub Limpiar()
        txtid.Text = ""
        txtcodigo.Text = ""
        txtnombre.Text = ""
        txtFecVcto.Text = ""
        txtkmvcto.Text = ""
        txtprecio.Text = ""
        txtstockmin.Text = ""
        txtstock.Text = ""
        TxtUbicacion.Text = ""
        cbofamilia.Text = ""
        cbomarca.Text = ""
        cboclase.Text = ""
        cbopresentacion.Text = ""
        cbounidadmed.Text = ""
        cboSistema.Text = ""
        cboestado.Text = ""

    End Sub


    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter



    End Sub

    ''' <summary>
    ''' Shows the selected row in the form and disables Guardar, so browsing never saves until Nuevo
    ''' or Modificar is pressed.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        btnguardar.Enabled = False

        ' When no cell is current, for example after a search empties the grid, CurrentCell is
        ' Nothing. The first read then throws and the catch leaves the fields unchanged. A failure
        ' partway through leaves the earlier fields filled.
        Try
            ' These column names must match those returned by V_Articulos.
            txtid.Text = "" & DataGridView1.Item("art_id", DataGridView1.CurrentCell.RowIndex).Value
            txtcodigo.Text = "" & DataGridView1.Item("Codigo", DataGridView1.CurrentCell.RowIndex).Value
            txtnombre.Text = "" & DataGridView1.Item("Articulo", DataGridView1.CurrentCell.RowIndex).Value
            cbofamilia.Text = "" & DataGridView1.Item("Familia", DataGridView1.CurrentCell.RowIndex).Value
            cbomarca.Text = "" & DataGridView1.Item("Marca", DataGridView1.CurrentCell.RowIndex).Value
            txtprecio.Text = "" & DataGridView1.Item("PrecioCompra", DataGridView1.CurrentCell.RowIndex).Value
            txtstock.Text = "" & DataGridView1.Item("Stock", DataGridView1.CurrentCell.RowIndex).Value
            txtstockmin.Text = "" & DataGridView1.Item("Stockmin", DataGridView1.CurrentCell.RowIndex).Value
            cbounidadmed.Text = "" & DataGridView1.Item("Umedida", DataGridView1.CurrentCell.RowIndex).Value
            cbopresentacion.Text = "" & DataGridView1.Item("Presentacion", DataGridView1.CurrentCell.RowIndex).Value
            cboclase.Text = "" & DataGridView1.Item("clase", DataGridView1.CurrentCell.RowIndex).Value
            txtFecVcto.Text = "" & DataGridView1.Item("FecVcto", DataGridView1.CurrentCell.RowIndex).Value
            txtkmvcto.Text = "" & DataGridView1.Item("KmVcto", DataGridView1.CurrentCell.RowIndex).Value
            cboestado.Text = "" & DataGridView1.Item("Estado", DataGridView1.CurrentCell.RowIndex).Value
            cboSistema.Text = "" & DataGridView1.Item("Sistema", DataGridView1.CurrentCell.RowIndex).Value
            txtAlias1.Text = "" & DataGridView1.Item("Alias1", DataGridView1.CurrentCell.RowIndex).Value
            txtAlias2.Text = "" & DataGridView1.Item("Alias2", DataGridView1.CurrentCell.RowIndex).Value
            TxtUbicacion.Text = "" & DataGridView1.Item("Ubicacion", DataGridView1.CurrentCell.RowIndex).Value

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The code box is unlocked only after the user confirms manual numbering.
    ''' </summary>
    Private Sub BtnEditaCodigo_Click(sender As Object, e As EventArgs) Handles BtnEditaCodigo.Click
        Dim confirmaEdi As MsgBoxResult

        confirmaEdi = MsgBox("El Código es autogenerado correlativamente," + vbCrLf +
                            "en base al sistema que pertenece, puede causar" + vbCrLf +
                            "duplicidad o saltar la numeración consecutiva" + vbCrLf +
                            "¿Está Seguro de Enumerar Manualmente este Código?", vbQuestion + vbYesNo, "Editar Código Articulo")
        If confirmaEdi = vbYes Then
            txtcodigo.Enabled = True
        Else

        End If
    End Sub

    ''' <summary>
    ''' Locking on focus loss limits each manual edit to one visit to the field.
    ''' </summary>
    Private Sub txtcodigo_LostFocus(sender As Object, e As EventArgs) Handles txtcodigo.LostFocus
        txtcodigo.Enabled = False
    End Sub

    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub cbofamilia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbofamilia.SelectedIndexChanged

    End Sub

    Private Sub cbofamilia_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbofamilia.SelectedValueChanged
        'chequear si es servicio para colocar SERVICION automatico en marca y clase 
        If cbofamilia.Text.Contains("SERVICIOS") Then
            cbomarca.Text = "SERVICIOS"
            cboclase.Text = "SERVICIOS"
            cbopresentacion.Text = "Individual"
            cboSistema.Text = "Servicios"
            cbounidadmed.Text = "UNIDAD (SERVICIOS)"
            cboestado.Focus()
        End If


    End Sub
End Class
