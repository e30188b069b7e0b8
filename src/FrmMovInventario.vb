''' <summary>
''' Lists the inventory movements for one chosen day in a grid and opens the form
''' FrmAsignacionArticulos to register incoming or outgoing stock or to view an existing movement.
''' Every query is built into the shared cad field and passed to clsBd helpers that fill the grid or
''' a combo, fetch a single value or run an update. VerMovis reloads the grid on load, on request
''' and after a delete. The detail form is used as its default instance: each opener sets its title,
''' fields or combo, shows it modally, then disposes it.
''' </summary>
Public Class FrmMovInventario
    Private cls As New clsBd
    ''' <summary>
    ''' Each method overwrites this SQL text before using it, so no value carries over between
    ''' calls.
    ''' </summary>
    Private cad As String
    Sub VerMovis()
        Dim fecha, Almacen As String
        Dim c As String
        ' The day is compared as yyyyMMdd text on both sides of the query, so the time of day
        ' stored with a movement does not affect the match.
        fecha = Format(dtfecha.Value, "yyyyMMdd")
        ' Column order matters: the grid handlers read cells by index, with 0 as the id, 2 as
        ' Motivo, 5 as CCosto and 6 as observa.
        c = "select movinv_id, Fecha,Motivo,Numdoc,Origen as Almacen, CCosto,observa,TipoInvID from V_MovInventario "
        If chktodos.Checked = True Then
            Almacen = ""
        Else
            Almacen = cboAlmacen.Text
        End If
        ' Only movements for the selected day with NroOt equal to zero are listed, newest first.
        cad = c & " Where Format(fecha,'yyyyMMdd')='" & fecha & "' And  NroOt=0  Order by Fecha desc"
        cls.LLenarGridview(DgvGuiaSalida, cad)
    End Sub
    Private Sub FrmMovInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The warehouse combo is filled before the first grid load.
        cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen'"
        cls.LlenarCBO(cboAlmacen, cad)
        VerMovis()
    End Sub

    Private Sub btnVermovis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVermovis.Click
        VerMovis()
    End Sub

    Private Sub btnagregarinput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnagregarinput.Click
        FrmAsignacionArticulos.lbtitulo.Text = "INGRESO DE EXISTENCIAS"
        ' Offers movement types flagged TIPOINV_MOV=1, leaving out one SUNAT code.
        cad = "SELECT TipoInv_Nombre,* From TipoInventario WHERE TIPOINV_MOV=1 and tipoinv_codSunat <>02"
        cls.LlenarCBO(FrmAsignacionArticulos.CboMovimiento, cad)
        FrmAsignacionArticulos.ShowDialog()
        ' Disposing the default instance after the modal dialog closes means the next access
        ' creates a new form, so values set for this movement are not carried into the next one.
        FrmAsignacionArticulos.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegSalidas.Click
        FrmAsignacionArticulos.lbtitulo.Text = "SALIDA DE EXISTENCIAS"
        ' Offers movement types flagged TIPOINV_MOV=2, leaving out one SUNAT code.
        cad = "SELECT TipoInv_Nombre From TipoInventario WHERE TIPOINV_MOV=2 and tipoinv_codSunat <>10"
        cls.LlenarCBO(FrmAsignacionArticulos.CboMovimiento, cad)
        FrmAsignacionArticulos.ShowDialog()
        FrmAsignacionArticulos.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub


    Private Sub listMovis_DoubleClick(sender As Object, e As EventArgs) Handles listMovis.DoubleClick

    End Sub

    Private Sub listMovis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listMovis.SelectedIndexChanged

    End Sub
    Private Sub DgvGuiaSalida_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvGuiaSalida.CellContentClick

    End Sub

    Private Sub DgvGuiaSalida_DoubleClick(sender As Object, e As EventArgs) Handles DgvGuiaSalida.DoubleClick
        Dim c As String = ""
        ' Any failure here, including a grid with no current row or a date that won't convert, is
        ' shown and the detail form does not open.
        Try
            ' Prefixing "" and applying Val turns a null or non-numeric cell into 0 instead of
            ' throwing.
            Dim movimientoId As Long = Val("" & DgvGuiaSalida.Item(0, DgvGuiaSalida.CurrentCell.RowIndex).Value)
            Dim fechaDespacho As String = DgvGuiaSalida.Item("Fecha", DgvGuiaSalida.CurrentCell.RowIndex).Value
            Dim Tipomov As String = DgvGuiaSalida.Item(2, DgvGuiaSalida.CurrentCell.RowIndex).Value
            Dim NroDoc As String = DgvGuiaSalida.Item("NumDoc", DgvGuiaSalida.CurrentCell.RowIndex).Value
            Dim CCostos As String = DgvGuiaSalida.Item(5, DgvGuiaSalida.CurrentCell.RowIndex).Value
            Dim TipoInvId As String = DgvGuiaSalida.Item("TipoInvId", DgvGuiaSalida.CurrentCell.RowIndex).Value
            Dim Solicitante As String = DgvGuiaSalida.Item(6, DgvGuiaSalida.CurrentCell.RowIndex).Value
            ' The header fields are filled and the detail group is made visible before verDatos
            ' runs and the dialog opens.
            FrmAsignacionArticulos.lblid.Text = movimientoId
            FrmAsignacionArticulos.TxtNroDoc.Text = NroDoc
            FrmAsignacionArticulos.DtpFecDespacho.Value = fechaDespacho
            FrmAsignacionArticulos.CboCCostos.Text = CCostos
            FrmAsignacionArticulos.CboMovimiento.Text = Tipomov
            FrmAsignacionArticulos.LblTipoInvId.Text = TipoInvId
            FrmAsignacionArticulos.CboSolicitante.Text = Solicitante
            FrmAsignacionArticulos.Cboalmacen.Text = "" & DgvGuiaSalida.Item("Area", DgvGuiaSalida.CurrentCell.RowIndex).Value
            FrmAsignacionArticulos.GrupoDet.Visible = True
            FrmAsignacionArticulos.verDatos()
            FrmAsignacionArticulos.ShowDialog()
            FrmAsignacionArticulos.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Movimientos")
        End Try
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        ' With no current cell there is no row to delete.
        If DgvGuiaSalida.CurrentCell Is Nothing Then Exit Sub
        Dim TipMovi As Integer = DgvGuiaSalida.Item("TipoInvId", DgvGuiaSalida.CurrentCell.RowIndex).Value
        Dim Docu_movinv As String = "" & Val("" & DgvGuiaSalida.Item(0, DgvGuiaSalida.CurrentCell.RowIndex).Value)
        Dim canDets As Integer = 0
        ' Counts detail rows that carry this movement's id and type. For example, a count of 3
        ' shows the message and keeps the movement, while a count of 0 deletes it.
        cad = "Select Count(inv_id) from V_Inventario Where doc_id=" & Docu_movinv & " and TipoInvId=" & TipMovi
        canDets = cls.buscarDato(cad)
        If canDets > 0 Then
            MsgBox("Registro Contiene Articulos " & vbCrLf & " si desea eliminar Ingrese al " & vbCrLf & " Documento y Retire los articulos", vbInformation, "Borrar Movimientos")
        Else
            cad = "Delete MovInventario Where movinv_id=" & Docu_movinv
            cls.actualizaDato(cad)
            ' Reloading the grid removes the deleted movement from view.
            VerMovis()
        End If
    End Sub
End Class
