''' <summary>
''' Records a dispatch document for a work order: a header row plus inventory output lines tied to
''' it. Saving the header calls an insert or update stored procedure, chosen by xnew, and stores the
''' returned id in lblid. Adding, listing and deleting lines all key on the value in lblid, so the
''' header must be saved before lines are added. The caller fills the public fields ot and unidad.
''' Those values feed the cost-center and item lookups and the orders dialog.
''' </summary>
Public Class FrmGuiaDespacho
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' Read by saving, line insertion and the orders dialog, so it must be set before any of those
    ''' actions.
    ''' </summary>
    Public ot As Long
    Public unidad As String
    ''' <summary>
    ''' Refilled from lookups on each save or line insert, so they always reflect the current combo
    ''' selections.
    ''' </summary>
    Private cc_id, area_id As Integer

    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, and turns Nothing into an
    ''' empty string; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return If(valor, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the warehouse, active-area and non-driver receiver combos, then lists the lines for
    ''' whatever id lblid currently holds.
    ''' </summary>
    Private Sub FrmGuiaDespacho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        cls.LlenarCBO(Cboalmacen, cad)

        cad = "select area_nombre From Areastaller  WHERE  area_estado='ACTIVO'"
        cls.LlenarCBO(CboArea, cad)


        cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND (CargoRRHH <> 'Conductor')"
        cls.LlenarCBO(CboReceptor, cad)
        verDatos()
    End Sub

    Private Sub TxtCodigo_DoubleClick(sender As Object, e As EventArgs)
        FrmBuscaArticulos.xfrom = "DESPACHO"
        FrmBuscaArticulos.Show()
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs)
        If Val(TxtCantidad.Text) > 0 Then
            Dim art_id As Long = Txtart_id.Text
            Dim cant As Integer = Val(TxtCantidad.Text)
            Dim precio As Integer = 0

        Else
            TxtCantidad.Text = ""
            TxtCantidad.Focus()

        End If

    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        'Variables Requeridas
        Dim fecha As String = Format(DtpFecDespacho.Value, "yyyyMMdd HH:mm")
        Dim tidoc_id As Integer = 2 'código para Salida de Almacen, tablat tipo de  documentos 
        Dim tidocop_id As Integer = 11 'codigo Documento Salida envio, Tabla Tipo Documento Operacion 
        Dim NroDoc As String = TxtNroDoc.Text
        Dim ot_id As Integer = ot
        ' Takes the cost center of the newest v_busccostos row for the unit, ordered by
        ' Fec_Ingreso descending.
        cad = "Select top(1) cc_id FROM v_busccostos WHERE unidad='" & SqlTexto(unidad) & "' ORDER BY Fec_Ingreso DESC"
        cc_id = cls.buscarCodigo(cad)
        cad = "Select loc_id From Locales Where loc_TipoArea='Almacen' And loc_nombre='" & SqlTexto(Cboalmacen.Text) & "'"

        Dim origen_id As Integer = cls.buscarDato(cad)

        ' Origin and destination are the same warehouse for this document.
        Dim destino_id As Integer = origen_id
        Dim emp_id As Integer = cls.buscarCodigo("Select emp_id from v_empleados where emp_datos='" & SqlTexto(CboReceptor.Text) & "'")
        ' The header total is always sent as 0.
        Dim total As Double = 0

        Dim Locacion As String = xlocal
        Dim estado As String = "Activo"
        Dim obs As String = txtobserv.Text
        area_id = cls.buscarCodigo("Select area_id from Areastaller where area_nombre='" & SqlTexto(CboArea.Text) & "'")
        ' The guard treats an id of 0 as an unresolved area or receiver and an empty document
        ' number as missing; the header stays unsaved.
        If area_id = 0 Or emp_id = 0 Or Len(NroDoc) = 0 Then
            MsgBox("Faltan Datos, Revisar y completar Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If

        ' The update call prepends the header id and otherwise sends the same argument order as
        ' the insert.
        If xnew Then
            cad = "'" & fecha & "'," & tidoc_id & "," & tidocop_id & ",'" & SqlTexto(NroDoc) & "'," & ot_id & "," & cc_id & "," & origen_id &
             "," & destino_id & "," & emp_id & "," & total & ",'" & SqlTexto(Xus) & "','" & SqlTexto(Locacion) & "','" & estado & "','" & SqlTexto(obs) & "'," & area_id
            ' The procedure's return value becomes the header id that later line inserts and the
            ' grid filter use.
            lblid.Text = cls.actualizaDato2("spOtArticulo_insert " & cad)
        Else
            ' After Nuevo, lblid holds "0000000", and Val yields 0 from it.
            Dim idmov As Integer = Val(lblid.Text)
            cad = idmov & ",'" & fecha & "'," & tidoc_id & "," & tidocop_id & ",'" & SqlTexto(NroDoc) & "'," & ot_id & "," & cc_id & "," & origen_id &
              "," & destino_id & "," & emp_id & "," & total & ",'" & SqlTexto(Xus) & "','" & SqlTexto(Locacion) & "','" & estado & "','" & SqlTexto(obs) & "'," & area_id
            cls.actualizaDato2("spOtArticulo_update " & cad)
        End If
        ' Refreshes the repairs form, shows the detail group only when a header id exists and
        ' locks the header fields.
        FrmOTRepuestos.verDatos()
        If lblid.Text <> "" Then GrupoDet.Visible = True
        BtnMostrarPedidos.Enabled = True
        GroupBox1.Enabled = False
    End Sub

    Private Sub renewdtped()
        Txtart_id.Text = ""
        TxtArticulo.Text = ""
        txtstock.Text = ""
        txtcosto.Text = ""
        TxtCantidad.Text = ""
    End Sub

    Private Sub BtnAdd_Click_1(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Dim almac1 As Long
        Dim area As Long

        almac1 = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' And loc_nombre='" & SqlTexto(Cboalmacen.Text) & "'")

        ' Despite its name, this holds the header id taken from lblid and is sent as the line's
        ' document reference.
        area = Val(lblid.Text)

        Dim fecha As String = Format(DtpFecDespacho.Value, "yyyyMMdd")
        Dim tipoinv_id As Integer = 2
        ' isnull maps a null busid on the newest row for the unit to 0.
        cad = "Select top(1) isnull(busid,0) FROM v_busccostos WHERE unidad='" & SqlTexto(unidad) & "' ORDER BY Fec_Ingreso DESC"

        Dim item As Integer = cls.buscarCodigo(cad)
        area_id = cls.buscarCodigo("Select area_id from Areastaller where area_nombre='" & SqlTexto(CboArea.Text) & "'")
        Dim art_id As Long
        Dim cant, ucompra, total, cpromedio As Double

        ' A non-numeric cost makes the conversion throw, so no line is inserted, the error is shown
        ' and only Txtart_id is cleared below.
        Try
            art_id = Val(Txtart_id.Text)
            cant = Val(TxtCantidad.Text)
            ucompra = txtcosto.Text
            cpromedio = txtcosto.Text * Val(TxtCantidad.Text)

            ' Invariant culture keeps a decimal point, so a quantity of 2.5 is written as 2.5
            ' rather than 2,5, which would split the argument list.
            cad = almac1 & "," & area & ",'" & fecha & "'," & tipoinv_id & "," & art_id & "," & cant.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                  ucompra.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & area_id & "," & item
            cls.actualizaDato("spInventario_Insert " & cad)
            verDatos()
            renewdtped()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Runs whether or not the insert succeeded.
        Txtart_id.Text = ""
    End Sub

    ''' <summary>
    ''' The local cad shadows the field. Only Salida rows whose inv_doc_id equals the header id are
    ''' listed; non-numeric text in lblid gives 0.
    ''' </summary>
    Public Sub verDatos()
        Dim cad As String
        Dim id As Long = Val(lblid.Text)
        Try
            cad = "Select Articulo,Cantidad,Umedida,Marca,Precio,inv_id from V_Inventario Where tipoInventario='Salida' And inv_doc_id=" & id
            cls.LLenarGridview(DgvArticulos, cad)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub Txtart_id_DoubleClick(sender As Object, e As EventArgs) Handles Txtart_id.DoubleClick
        FrmBuscaArticulos.xfrom = "DESPACHO"
        FrmBuscaArticulos.almao = Cboalmacen.Text
        ' The search form is modal, so Dispose runs only after it closes, and the next use gets a
        ' fresh instance.
        FrmBuscaArticulos.ShowDialog()
        FrmBuscaArticulos.Dispose()
    End Sub

    Private Sub DgvArticulos_DoubleClick(sender As Object, e As EventArgs)
        Dim inv_id As Long
        Dim cad As String
        inv_id = Val(DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value)

        cad = "DELETE INVENTARIO  Where inv_tipoinv_id=2 And inv_id=" & inv_id
        cls.actualizaDato(cad)
        verDatos()
    End Sub

    Private Sub BtnMostrarPedidos_Click(sender As Object, e As EventArgs) Handles BtnMostrarPedidos.Click
        FrmSalidaxPedido.LblOT.Text = ot
        FrmSalidaxPedido.LblUnidad.Text = unidad
        FrmSalidaxPedido.ShowDialog()
        FrmSalidaxPedido.Dispose()
    End Sub


    ''' <summary>
    ''' Clears the header fields and sets a placeholder id, so the next save inserts a new header.
    ''' </summary>
    Private Sub BntNuevo_Click(sender As Object, e As EventArgs) Handles BntNuevo.Click
        GroupBox1.Enabled = True
        CboArea.Text = ""
        Cboalmacen.Text = ""
        CboReceptor.Text = ""
        TxtNroDoc.Text = ""
        lblid.Text = "0000000"
        xnew = True
    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        GroupBox1.Enabled = True
        ' With xnew False, the next save updates the header whose id is in lblid.
        xnew = False
        BtnMostrarPedidos.Enabled = True
    End Sub

    Private Sub Txtart_id_TextChanged(sender As Object, e As EventArgs) Handles Txtart_id.TextChanged

    End Sub

    Private Sub DgvArticulos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvArticulos.CellContentClick

    End Sub

    Private Sub DgvArticulos_DoubleClick1(sender As Object, e As EventArgs) Handles DgvArticulos.DoubleClick
        Dim codigo As Long
        ' Reads the id from the grid column named invid, which comes from the inv_id column of the
        ' view.
        codigo = DgvArticulos.Item("invid", DgvArticulos.CurrentCell.RowIndex).Value
        cad = "DELETE inventario where inv_id=" & codigo
        If MsgBox("Esta eliminando un item esta seguro de continuar?", vbQuestion + vbYesNo, "Eliminar Registro") = vbYes Then
            cls.actualizaDato(cad)
        End If
        ' The grid refresh and field clearing run even when the user answers No.
        verDatos()
        renewdtped()

    End Sub
End Class
