''' <summary>
''' Lets the user pick one of the newest authorized workshop orders for the vehicle selected in the
''' main form, view its registered or authorized items, and post the checked items as inventory rows
''' through a stored procedure. Warehouse, guide id, date, area and vehicle unit come from
''' FrmGuiaDespacho, which is refreshed afterwards. The cad field holds the last built query.
''' </summary>
Public Class FrmSalidaxPedido
    Dim cad As String
    Dim cls As New clsBd
    Private Sub FrmSalidaxPedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim can As Integer = CInt(MDIPrincipal.DgvOts.CurrentRow.Cells(3).Value)
        ' ORDER BY 1 sorts on Ped_id, so TOP(3) keeps the three highest order ids.
        cad = "Select TOP(3) Ped_id, ped_fechaautoriza From PedidosTaller where  ped_bus_id=" & can & " AND ped_estado='AUTORIZADO' ORDER BY 1 DESC"
        cls.LLenarGridview(dgvpedidos, cad)
    End Sub

    Private Sub dgvpedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvpedidos.CellContentClick

    End Sub

    Private Sub dgvdetallepedido_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdetallepedido.CellContentClick

    End Sub

    Private Sub dgvpedidos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvpedidos.SelectionChanged
        ' The selection can change while the grid is empty or being refilled, leaving no current
        ' cell.
        If dgvpedidos.CurrentCell Is Nothing Then Exit Sub
        Dim ik As Long
        ik = dgvpedidos("pedid", dgvpedidos.CurrentCell.RowIndex).Value
        cad = "Select art_id,Articulo,Cantidad,Precio from V_PedidoDetallado where Pedido=" & ik & " AND (est_articulo='REGISTRADO' OR est_articulo='AUTORIZADO')"
        cls.LLenarGridview(dgvdetallepedido, cad)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim uig As Long
        ' Quotes are doubled so a name containing an apostrophe stays a valid SQL literal.
        uig = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' And loc_nombre='" & Replace(FrmGuiaDespacho.Cboalmacen.Text, "'", "''") & "'")
        Dim igar As Long
        igar = Val(FrmGuiaDespacho.lblid.Text)
        Dim fec As String
        ' yyyyMMdd is read by SQL Server the same way under any language or date format setting.
        fec = Format(FrmGuiaDespacho.DtpFecDespacho.Value, "yyyyMMdd")
        Dim cosing As Integer = 2
        Dim cantot As Long
        Dim Precio As Double
        Dim cantplo As Integer
        Dim Area As Integer = (cls.buscarCodigo("Select area_id from Areastaller where area_nombre='" & Replace(FrmGuiaDespacho.CboArea.Text, "'", "''") & "'"))
        ' Bus id of the vehicle's newest cost-centre row, by Fec_Ingreso.
        cad = "Select top(1) busid FROM v_busccostos WHERE unidad='" & Replace(FrmGuiaDespacho.unidad, "'", "''") & "' ORDER BY Fec_Ingreso DESC"
        Dim cos As Integer = cls.buscarCodigo(cad)

        ' Each checked row is posted in its own call, so a row that fails to convert or insert is
        ' skipped and reported to the user, and rows already posted stay posted.
        For Each fr As DataGridViewRow In dgvdetallepedido.Rows
            Try
                If Convert.ToBoolean(fr.Cells(0).Value) = True Then
                    ' Column 0 of the detail grid is the check box, so the query columns follow
                    ' from 1: art_id, Articulo, Cantidad, Precio.
                    cantot = CLng(fr.Cells(1).Value)
                    cantplo = CInt(fr.Cells(3).Value)
                    Precio = CDbl(fr.Cells(4).Value)
                    ' InvariantCulture keeps a dot decimal separator, so 12.5 is sent as 12.5, not
                    ' 12,5, which would be read as two arguments.
                    cad = uig & "," & igar & ",'" & fec & "'," & cosing & "," & cantot & "," & cantplo & "," & Precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Area & "," & cos

                    cls.actualizaDato("spInventario_Insert " & cad)
                End If
            Catch ex As Exception
                MessageBox.Show("No se pudo registrar el artículo " & Convert.ToString(fr.Cells(2).Value) & ": " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        FrmGuiaDespacho.verDatos()
    End Sub
End Class
