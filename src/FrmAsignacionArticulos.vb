' Records an inventory assignment: a movement header first, then the item lines that hang from it.
' Guardar writes the header through spMovInventario_insert or spMovInventario_update and puts the
' returned id in lblid. BtnAdd_Click then inserts lines keyed by that id and the movement type,
' and verDatos reloads the grid by lblid plus LblTipoInvId. The expected order is Nuevo or
' Modificar, then Guardar, then adding items. When the form closes, a header left with no lines is
' deleted.
Imports System.Data.SqlClient
Public Class FrmAsignacionArticulos

    ''' <summary>
    ''' The cad field is shared scratch text that most handlers overwrite before each query.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    ''' <summary>
    ''' Set by Nuevo (True) or Modificar (False); it decides whether Guardar inserts or updates the
    ''' header.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' unidad is set from outside the form and used by BtnAdd_Click to look up the receiving id.
    ''' </summary>
    Public ot As Long
    Public unidad As String

    Private cc_id, area_id As Integer

    Private Sub FrmAsignacionArticulos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Val turns the placeholder "0000000" or an empty label into 0, so an unsaved header is
        ' checked as document 0.
        Dim xdoc As Int32 = Val(lblid.Text)
        Dim xmotivo As Int32 = Val(LblTipoInvId.Text)
        cad = "Select Count(inv_id) FRom Inventario Where inv_doc_id =" & xdoc & " and inv_tipoInv_id =" & xmotivo
        Dim registros As Integer = cls.buscarDato(cad)
        ' Only a header that has no item lines for this document and movement type is removed, so
        ' closing never deletes one that has lines.
        If registros = 0 Then
            cad = "Delete MovInventario Where movinv_id=" & xdoc & " and movinv_motivo_id =" & xmotivo
            cls.actualizaDato(cad)
        End If
    End Sub
    Private Sub FrmAsignacionArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '----------------------------------
        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        ' Loads only locations of type 'Almacen'; Guardar and BtnAdd_Click look names up under the
        ' same filter.
        cls.LlenarCBO(Cboalmacen, cad)
        '-----------------------------------
        cad = "select  cc_nombre from CCostos where cc_id>1 and cc_estado='Activo'"
        cls.LlenarCBO(CboCCostos, cad)

        '----------------------------------
        cad = "Select Emp_Datos From v_Empleados Where emp_estado ='Activo' Order by Emp_Datos"
        cls.LlenarCBO(CboSolicitante, cad)
        ' lblid and LblTipoInvId still hold their design values here, so the grid shows only what
        ' matches those.
        verDatos()
    End Sub

    Private Sub BntNuevo_Click(sender As Object, e As EventArgs) Handles BntNuevo.Click
        GroupBox1.Enabled = True
        CboArea.Text = ""
        Cboalmacen.Text = ""
        CboCCostos.Text = ""
        TxtNroDoc.Text = ""
        lblid.Text = "0000000"
        xnew = True
        BtnGuardar.Enabled = True
        ' The header title chooses the movement-type list: TIPOINV_MOV=1 with one code excluded,
        ' or otherwise TIPOINV_MOV=2 with another.
        If lbtitulo.Text = "INGRESO DE EXISTENCIAS" Then
            cad = "SELECT TipoInv_Nombre,* From TipoInventario WHERE TIPOINV_MOV=1 and tipoinv_codSunat <>02"
            cls.LlenarCBO(CboMovimiento, cad)
        Else
            cad = "SELECT TipoInv_Nombre From TipoInventario WHERE TIPOINV_MOV=2 and tipoinv_codSunat <>10"
            cls.LlenarCBO(CboMovimiento, cad)
        End If
        ' After the reset, lblid is "0000000", so the grid is reloaded for document 0.
        verDatos()
    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        GroupBox1.Enabled = True
        GrupoDet.Enabled = True
        xnew = False
        BtnGuardar.Enabled = True
    End Sub

    Private Sub Guardar()
        ' The header keeps date and time as yyyyMMdd HH:mm; item lines in BtnAdd_Click send only
        ' yyyyMMdd.
        Dim Xfecha As String = Format(Me.DtpFecDespacho.Value, "yyyyMMdd HH:mm")
        Dim XTipoInvId As Integer
        Dim Xtipomov As Integer = 13 '13 Asignacion 
        Dim Xnrodoc As String = Replace(TxtNroDoc.Text, "'", "''")
        Dim Xorigen As Integer = 0

        Dim Xccostos As String = Replace(CboCCostos.Text, "'", "''")
        cad = "Select cc_id From ccostos where CC_nombre='" & Xccostos & "'"
        cc_id = cls.buscarCodigo(cad)
        cad = "SELECT TipoInv_id From TipoInventario WHERE TipoInv_Nombre='" & Replace(CboMovimiento.Text, "'", "''") & "'"
        XTipoInvId = cls.buscarCodigo(cad)

        cad = "Select loc_id From Locales Where loc_TipoArea='Almacen' And loc_nombre='" & Replace(Cboalmacen.Text, "'", "''") & "'"
        ' The warehouse id is used both as the store and as the outgoing area.
        Dim almacen_id As Integer = cls.buscarDato(cad)
        Dim area_out_id As Integer = almacen_id
        ' The incoming id is the employee id of the requester, matched by full name in
        ' v_empleados.
        Dim area_in_id As Integer = cls.buscarCodigo("Select emp_id from v_empleados where emp_datos='" & Replace(CboSolicitante.Text, "'", "''") & "'")
        Dim monto As Double = 0
        Dim local_id As String = modgen.xlocal
        Dim Estado As String = "Activo"
        Dim solicita As String = Replace(CboSolicitante.Text, "'", "''")

        area_id = cls.buscarCodigo("Select area_id from Areastaller where area_nombre='" & Replace(CboArea.Text, "'", "''") & "'")
        '-------------------------------------------------------------------
        If cc_id = 0 Or almacen_id = 0 Or Len(Xnrodoc) = 0 Or CboSolicitante.Text = "" Then
            MsgBox("Faltan Datos, Revisar y completar Datos", vbInformation, "Faltan Datos")
            Exit Sub
        End If

        If xnew = True Then
            ' The argument order must match the procedure's parameters; the update below sends the
            ' same list with the header id in front.
            cad = "'" & Xfecha & "'," & XTipoInvId & "," & Xtipomov & ",'" & Xnrodoc & "'," & Xorigen & "," & cc_id & "," & almacen_id & "," & area_out_id & "," & area_in_id & "," & monto & ",'" & modgen.Xus & "','" & local_id & "','" & Estado & "','" & solicita & "'," & area_id
            ' The value returned by the insert becomes lblid, which later drives the item lines,
            ' the grid and the cleanup on close.
            lblid.Text = cls.actualizaDato2("spMovInventario_insert " & cad)
        Else
            Dim Xid As Int32 = Val(lblid.Text)

            cad = Xid & ",'" & Xfecha & "'," & XTipoInvId & "," & Xtipomov & ",'" & Xnrodoc & "'," & Xorigen & "," & cc_id & "," & almacen_id & "," & area_out_id & "," & area_in_id & "," & monto & ",'" & modgen.Xus & "','" & local_id & "','" & Estado & "','" & solicita & "'," & area_id
            cls.actualizaDato2("spMovInventario_update " & cad)
        End If

        ' Refreshes the lists on two other forms so they show the saved header.
        FrmOTRepuestos.verDatos()

        If lblid.Text <> "" Then
            GrupoDet.Enabled = True
        End If
        ' Locking the header makes BtnGuardar_Click disable the save button.
        GroupBox1.Enabled = False

        FrmMovInventario.VerMovis()

    End Sub
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        ' If the header was never saved, Xnumero is 0 and the line is stored against document 0.
        Dim xalmacen As Int64 = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' And loc_nombre='" & Replace(Cboalmacen.Text, "'", "''") & "'")
        Dim Xnumero As Int64 = Val(lblid.Text)
        Dim Xfecha As String = Format(Me.DtpFecDespacho.Value, "yyyyMMdd")
        cad = "SELECT TipoInv_id From TipoInventario WHERE TipoInv_Nombre='" & Replace(CboMovimiento.Text, "'", "''") & "'"
        Dim xtipo_mov_id As Integer = cls.buscarCodigo(cad)
        '----------------------------------------------------
        cad = "Select top(1) isnull(busid,0) FROM v_busccostos WHERE unidad='" & Replace(unidad, "'", "''") & "' ORDER BY Fec_Ingreso DESC"
        Dim area_in_id As Int32 = cls.buscarCodigo(cad)
        area_id = cls.buscarCodigo("Select area_id from Areastaller where area_nombre='" & Replace(CboArea.Text, "'", "''") & "'")

        Try
            Dim xart As Int64 = Val(Txtart_id.Text)
            ' Val does not throw: text such as "3kg" reads as 3 and non-numeric text reads as 0,
            ' unlike the CDbl below.
            Dim xcant As Double = Val(TxtCantidad.Text)
            ' If the cost is empty or not numeric, CDbl throws. The Catch shows the error and leaves
            ' the code box as it is.
            Dim xprecio As Double = CDbl(txtcosto.Text)
            Dim xtotal As Double = CDbl(txtcosto.Text) * Val(TxtCantidad.Text)
            ' InvariantCulture keeps a dot as decimal mark, so 2.5 is sent as 2.5 and not as 2,5,
            ' which would split into two arguments.
            cad = xalmacen & "," & Xnumero & ",'" & Xfecha & "'," & xtipo_mov_id & "," & xart & "," & xcant.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xprecio.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & area_id & "," & area_in_id
            cls.actualizaDato("spInventario_Insert " & cad)
            verDatos()
            renewdtped()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Error")
            Exit Sub
        End Try
        ' Reached only when the insert succeeded; on error the Catch leaves the code box as it is.
        Txtart_id.Text = ""

    End Sub

    Private Sub DgvArticulos_DoubleClick(sender As Object, e As EventArgs) Handles DgvArticulos.DoubleClick
        ' Reads the id from the row of the current cell before confirming, so the row the user
        ' double-clicked is the one deleted.
        Dim xinv_id As Int64 = DgvArticulos.Item("invid", DgvArticulos.CurrentCell.RowIndex).Value
        cad = "DELETE inventario where inv_id=" & xinv_id
        Dim resp As Int16 = MsgBox("Esta eliminando un item esta seguro de continuar?", vbQuestion + vbYesNo, "Eliminar Registro")
        If resp = vbYes Then cls.actualizaDato(cad)
        ' The grid and input boxes are refreshed whether or not the user confirmed.
        verDatos()
        renewdtped()
    End Sub

    Sub verDatos()
        Dim cad As String
        Dim Xnumero As Int64 = Val(lblid.Text)
        Dim xnro_doc As String = TxtNroDoc.Text

        ' The grid filter uses the movement type id kept in LblTipoInvId by
        ' CboMovimiento_SelectedIndexChanged.
        Dim Xtipo_mov_id As Int32 = Val(LblTipoInvId.Text)
        cad = "Select Articulo,Cantidad,Umedida,Marca,Precio,inv_id from V_Inventario Where doc_id=" & Xnumero & " and TipoInvId=" & Xtipo_mov_id
        cls.LLenarGridview(Me.DgvArticulos, cad)
    End Sub
    Private Sub renewdtped()
        Txtart_id.Text = ""
        TxtArticulo.Text = ""
        txtstock.Text = ""
        txtcosto.Text = ""
        TxtCantidad.Text = ""
    End Sub

    Private Sub Txtart_id_DoubleClick(sender As Object, e As EventArgs) Handles Txtart_id.DoubleClick
        FrmBuscaArticulos.xfrom = "ASIGNA"
        FrmBuscaArticulos.almao = Cboalmacen.Text
        FrmBuscaArticulos.ShowDialog()
        ' Disposing the default instance makes the next double-click open a newly created search
        ' form.
        FrmBuscaArticulos.Dispose()
    End Sub

    Private Sub CboMovimiento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMovimiento.SelectedIndexChanged
        cad = "Select TipoInv_id  From TipoInventario where TipoInv_Nombre ='" & Replace(CboMovimiento.Text, "'", "''") & "'"
        Dim xtipoinvid As Integer = cls.buscarCodigo(cad)
        ' Keeping this label in step with the combo matters because verDatos and the close cleanup
        ' filter on it.
        LblTipoInvId.Text = xtipoinvid
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Guardar()
        ' The button is disabled only when Guardar completed, which leaves GroupBox1 disabled.
        ' Modificar or Nuevo enables it again.
        If Not GroupBox1.Enabled Then BtnGuardar.Enabled = False
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Dim xdoc As Int32 = Val(lblid.Text)
        Dim xmotivo As Int32 = Val(LblTipoInvId.Text)
        cad = "Select Count(inv_id) FRom Inventario Where inv_doc_id =" & xdoc & " and inv_tipoInv_id =" & xmotivo
        Dim registros As Integer = cls.buscarDato(cad)
        If registros = 0 Then
            cad = "Delete MovInventario Where movinv_id=" & xdoc & " and movinv_motivo_id =" & xmotivo
            cls.actualizaDato(cad)
        End If
        ' Closing raises FormClosing, which runs the same count and delete check a second time.
        Me.Close()
    End Sub
End Class
