''' <summary>
''' Lists purchase records from the V_Compras view in a grid and opens FrmNuevoCompra to add or edit
''' one. On load the warehouse combo is filled from Locales and every purchase is shown, and
''' Consultar narrows the grid by a date range and, optionally, a warehouse. Editing takes the id
''' from the selected row, reloads the full record by that id and copies its columns into
''' FrmNuevoCompra's controls by position. Because the copy is by position, the SELECT column order
''' and the indexes used must stay in step.
''' </summary>
Public Class FrmCompras
    ''' <summary>
    ''' Every query on this form goes through this one helper instance.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Holds the last query text built by Load or Consultar.
    ''' </summary>
    Dim cad As String
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        FrmNuevoCompra.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so Dispose runs afterwards and the next use
        ' of the default FrmNuevoCompra instance gets a fresh, empty form.
        FrmNuevoCompra.Dispose()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Try
            Dim Nrocompra As Long
            Dim dt As DataTable
            Dim SQLInstance As String
            ' The first grid column is Oc_ID in the queries shown, and Val turns empty or
            ' non-numeric text into 0. With no current cell this throws, and the Catch below
            ' reports it.
            Nrocompra = Val(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value)
            dt = New DataTable
            SQLInstance = "Select Oc_id,FechaCompra,NroPedido,TPedido,Areataller,CCostos,Unidad,Placa,locAlmacen,Nrocotiza,Guia,CorrelativoOC,Proveedor,Tipomoneda,tc,FormaPago,TIPODOCUMENTO,DocSerie,Correlativo,Monto,Estado,DetPorcentaje,RetPorcentaje  from V_Compras Where oc_id=" & Nrocompra
            dt = cls.LlenarDT(SQLInstance)
            If dt.Rows.Count > 0 Then

                With FrmNuevoCompra
                    ' Indexes follow the SELECT order (0 is Oc_id through 22 RetPorcentaje), and
                    ' index 7, Placa, is not copied. A DBNull in any copied column makes the
                    ' string assignment throw.
                    .txtIdNroCompra.Text = dt(0)(0)
                    .DtFechaCompra.Value = dt(0)(1)
                    .txtIdNroPedido.Text = dt(0)(2)
                    .cboTipoPedido.Text = dt(0)(3)
                    .cboareataller.Text = dt(0)(4)
                    .cboCentroCosto.Text = dt(0)(5)
                    .cboUnidad.Text = dt(0)(6)
                    .cboAlmacen.Text = dt(0)(8)
                    .txtnrocoti.Text = dt(0)(9)
                    .txtNroGuia.Text = dt(0)(10)
                    .txtCorrelativoOC.Text = dt(0)(11)
                    .cboProveedor.Text = dt(0)(12)
                    .cboTipomoneda.Text = dt(0)(13)
                    .txtTC.Text = dt(0)(14)
                    .cboFormaPago.Text = dt(0)(15)
                    .cboTipoDoc.Text = dt(0)(16)
                    .txtSerieFactura.Text = dt(0)(17)
                    .txtNroFactura.Text = dt(0)(18)
                    .txtMonto.Text = dt(0)(19)
                    .cboEstado.Text = dt(0)(20)
                    ' The percentage field and its checkbox are set only when the value is above
                    ' 0. Otherwise they are cleared.
                    If Val(dt(0)(21)) > 0 Then
                        .txtdetraccion.Text = dt(0)(21)
                        .chkdetraccion.Checked = True
                    Else
                        .txtdetraccion.Text = ""
                        .chkdetraccion.Checked = False
                    End If
                    If Val(dt(0)(22)) > 0 Then
                        .txtRetencion.Text = dt(0)(22)
                        .chkRetencion.Checked = True
                    Else
                        .txtRetencion.Text = ""
                        .chkRetencion.Checked = False
                    End If
                End With
                ' Unlike btnNuevo, this shows the form modelessly and does not dispose it, so the
                ' filled-in values stay on the default instance.
                FrmNuevoCompra.Show()
            End If
        Catch ex As Exception
            ' Any failure in the lookup or in the copy is reported here, and the form is then not
            ' shown.
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub cboAlmacen_DropDown(sender As Object, e As EventArgs) Handles cboAlmacen.DropDown
        Dim alm As String
        alm = cboAlmacen.Text
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim FechaInicio As String
        Dim FechaFinal As String
        Dim Busqueda As String
        Dim alm As String
        FechaInicio = Format(DtFechaInicio.Value, "yyyyMMdd ")
        FechaFinal = Format(DtFechaFinal.Value, "yyyyMMdd ")
        Busqueda = txtBus.Text
        ' Doubling single quotes keeps a warehouse name containing an apostrophe valid inside the
        ' quoted SQL literal.
        alm = cboAlmacen.Text.Replace("'", "''")
        cad = "select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,Monto,Tipomoneda,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen from V_Compras where FechaCompra >= '" & FechaInicio & "' and FechaCompra <='" & FechaFinal & "23:59:59'"
        ' An empty combo means no warehouse filter, so rows from every location are listed.
        If cboAlmacen.Text <> "" Then
            cad = "select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,Monto,Tipomoneda,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen from V_Compras where FechaCompra >= '" & FechaInicio & "' and FechaCompra <='" & FechaFinal & "23:59:59' and locAlmacen = '" & alm & "'"
        Else
            cad = "select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,Monto,Tipomoneda,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen from V_Compras where FechaCompra >= '" & FechaInicio & "' and FechaCompra <='" & FechaFinal & "23:59:59'"
        End If

        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Dim id As Integer
        id = DataGridView1.Item("OcId", DataGridView1.CurrentCell.RowIndex).Value
        lblID.Text = id
    End Sub

    Private Sub VerDatos()
        Dim SQLInstance As String
        SQLInstance = "Select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,Monto,Tipomoneda,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen  From V_Compras"
        cls.LLenarGridview(DataGridView1, SQLInstance)
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Try
            ' Concatenating with "" turns a DBNull cell into an empty string. Errors such as
            ' having no current cell while the grid reloads are silently ignored.
            FrmNuevoCompra.txtIdNroCompra.Text = "" & DataGridView1.Item("oc_id", DataGridView1.CurrentCell.RowIndex).Value
            FrmNuevoCompra.DtFechaCompra.Text = "" & DataGridView1.Item("FechaCompra", DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmCompras_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' DISTINCT makes each warehouse name appear once in the combo, even when several Locales
        ' rows share it.
        cad = "select distinct loc_Nombre from Locales where loc_Actividad='Almacen'"
        cls.LlenarCBO(cboAlmacen, cad)
        ' The initial grid has no date or warehouse filter.
        VerDatos()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub cboAlmacen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlmacen.SelectedIndexChanged

    End Sub
End Class
