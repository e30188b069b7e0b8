''' <summary>
''' Browses purchase headers within a date range, optionally for one supplier, and lets the user
''' open a purchase's inventory lines, edit header or line values, and export the header grid to
''' Excel. All database work goes through the shared clsBd instance ctrl, which fills combos and
''' grids from SQL text and runs updates. Verdatos rebuilds the header grid dgvDatos, and
''' double-clicking a header row loads the header text boxes and the detail grid dgvdetalle. Editing
''' takes two steps: an edit button copies the current row into labels and text boxes, and an update
''' button builds SQL from them, so those controls are the state the two handlers share. Updating a
''' line also recomputes the purchase total and refreshes both grids.
''' </summary>
Public Class frmCCompras
    ''' <summary>
    ''' Single clsBd instance used by every handler for lookups, grid loading and updates.
    ''' </summary>
    Dim ctrl As New clsBd
    Private Sub frmCCompras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both supplier combos get the same name list: cboproveedor filters the header grid, and
        ' CboProveedor1 is used when editing a header.
        Dim sql As String = "Select prov_nombre From Proveedores Order by 1"
        ctrl.LlenarCBO(Me.cboproveedor, sql)
        ctrl.LlenarCBO(Me.CboProveedor1, sql)
        ' Because both pickers start at today, the first load shows only purchases dated today.
        Me.dtfecha1.Value = Now.Date
        Me.dtfecha2.Value = Now.Date
        Call Verdatos()
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the header query from the two date pickers and the all-suppliers checkbox, then fills
    ''' dgvDatos. It is called at load, by the query button and after a line update.
    ''' </summary>
    Sub Verdatos()
        ' Dates become eight-digit yyyyMMdd literals, and both bounds are inclusive, so equal
        ' pickers select a single day.
        Dim fecha1 As String = Format(dtfecha1.Value, "yyyyMMdd")
        Dim fecha2 As String = Format(dtfecha2.Value, "yyyyMMdd")
        ' TOP 1000 caps the rows returned whatever the date range.
        Dim sql As String = "Select top 1000 Oc_id,FechaCompra,Ruc,Proveedor,NroDocumento,Moneda,Importe,Tc,NroPedido,NLocal from V_ComprasEnc"
        sql &= " Where FechaCompra>='" & fecha1 & "' And FechaCompra <='" & fecha2 & "'"
        Dim prov As String = cboproveedor.Text.Trim
        ' With the checkbox cleared, the supplier name is appended with single quotes doubled, so
        ' a name containing an apostrophe stays inside the literal. Descending date order is
        ' appended only in the all-suppliers branch.
        If Me.chktodos.Checked = False Then
            sql &= " And Proveedor ='" & prov.Replace("'", "''") & "'"
        Else
            sql &= "  Order by FechaCompra desc"
        End If
        ctrl.LLenarGridview(Me.dgvDatos, sql)
    End Sub

    Private Sub btnconsultar_Click(sender As Object, e As EventArgs) Handles btnconsultar.Click
        Call Verdatos()
    End Sub
    'Cargando los datos en la cabecera y activando el panel de detalle
    Private Sub dgvDatos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        'Datos para cabecera
        Dim prov As String = Me.dgvDatos.Item("Proveedor", Me.dgvDatos.CurrentCell.RowIndex).Value
        ' Values are read from the row holding the current cell, by grid column name, so they
        ' depend on how the columns of dgvDatos are named.
        Dim nrodoc As String = Me.dgvDatos.Item("Numdoc", Me.dgvDatos.CurrentCell.RowIndex).Value
        Dim monto As String = Me.dgvDatos.Item("Monto", Me.dgvDatos.CurrentCell.RowIndex).Value
        Dim tc As String = Me.dgvDatos.Item("Tc", Me.dgvDatos.CurrentCell.RowIndex).Value
        Dim tmoneda As String = Me.dgvDatos.Item("Moneda", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.DtpFecha1.Value = Me.dgvDatos.Item("Fecha", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.TxtProveedor.Text = prov
        Me.TxtNroDoc.Text = nrodoc
        Me.TxtTotal.Text = monto
        Me.TxtTc.Text = tc
        ' Only the exact text SOLES hides the exchange-rate controls. Any other currency shows "$"
        ' and the rate. The soles radio button is shown in both cases.
        If tmoneda = "SOLES" Then
            LblMoneda.Text = "S/"
            LblTcInv.Visible = False
            TxtTc.Visible = False
            RdBVerSoles.Visible = True
        Else
            LblMoneda.Text = "$"
            LblTcInv.Visible = True
            TxtTc.Visible = True
            RdBVerSoles.Visible = True
        End If
        'Datos para detalle
        Dim sql As String = "Select inv_id,codigo,Cantidad,Articulo,Marca,precio,Importe,DocId,art_id from V_Inventario"
        ' The first grid column (Oc_id) is matched against doc_id of the inventory lines, limited
        ' to 'Compra Nacional' rows.
        Dim docid As Long = Me.dgvDatos.Item(0, Me.dgvDatos.CurrentCell.RowIndex).Value
        sql &= " Where tipoInventario='Compra Nacional' And doc_id=" & docid
        ctrl.LLenarGridview(Me.dgvdetalle, sql)
        Me.grupodetalle.Visible = True
    End Sub

    ''' <summary>
    ''' Same detail query as the double-click, but it takes the purchase id from LblOcIdInv, which
    ''' CmdEditar2 fills. An empty label fails the Integer conversion.
    ''' </summary>
    Private Sub VerDetalleCompras()
        'Datos para detalle
        Dim sql As String = "Select inv_id,codigo,Cantidad,Articulo,Marca,precio,Importe,DocId,art_id from V_Inventario"
        Dim docid As Integer = Me.LblOcIdInv.Text
        sql &= " Where tipoInventario='Compra Nacional' And doc_id=" & docid
        ctrl.LLenarGridview(Me.dgvdetalle, sql)
        Me.grupodetalle.Visible = True
    End Sub

    Private Sub btncerrar2_Click(sender As Object, e As EventArgs) Handles btncerrar2.Click
        Me.grupodetalle.Visible = False
    End Sub

    Private Sub BtnEditar1_Click(sender As Object, e As EventArgs) Handles BtnEditar1.Click
        ' Copies the current header row into the edit controls. BtnActualiza reads them back, so
        ' this must run before an update.
        Dim ocid As Integer = Me.dgvDatos.Item(0, Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.LblOcId.Text = ocid
        Me.DtpFecha1.Value = Me.dgvDatos.Item("Fecha", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.LblRuc.Text = Me.dgvDatos.Item("Ruc", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.CboProveedor1.Text = Me.dgvDatos.Item("Proveedor", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.LblNroDoc.Text = Me.dgvDatos.Item("Numdoc", Me.dgvDatos.CurrentCell.RowIndex).Value
        ' If this changes the selected currency, its SelectedIndexChanged handler writes a
        ' looked-up rate into LblTc. The Tc assignment below runs afterwards, so the rate from the
        ' grid is the one kept.
        Me.CboTipoMoneda.Text = Me.dgvDatos.Item("Moneda", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.LblMonto.Text = Me.dgvDatos.Item("Monto", Me.dgvDatos.CurrentCell.RowIndex).Value
        Me.LblTc.Text = Me.dgvDatos.Item("Tc", Me.dgvDatos.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' Resets the header edit controls after a content click in dgvDatos. The fixed date string is
    ''' converted implicitly using the current culture.
    ''' </summary>
    Private Sub limpiardoc()
        LblOcId.Text = ""
        DtpFecha1.Value = "01/01/2020"
        LblRuc.Text = ""
        CboProveedor1.Text = ""
        LblNroDoc.Text = ""
        CboTipoMoneda.Text = ""
        LblMonto.Text = ""
        LblTc.Text = ""
    End Sub
    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        ' Val yields 0 for an empty label, so with nothing loaded the UPDATE targets oc_id 0.
        Dim ocid As Integer = Val(LblOcId.Text)
        Dim fecha1 As String = Format(DtpFecha1.Value, "yyyyMMdd")
        ' The supplier id is resolved from the name shown in CboProveedor1.
        Dim codprov As Integer = ctrl.buscarCodigo("Select prov_id From Proveedores Where prov_nombre='" & CboProveedor1.Text.Replace("'", "''") & "'")
        Dim ndoc As String = LblNroDoc.Text
        Dim tmoneda As String = CboTipoMoneda.Text
        ' Converting empty label text to Double throws here, before any SQL is run.
        Dim monto As Double = LblMonto.Text
        Dim tc As Double = LblTc.Text
        Dim sql As String = "UPDATE Compras Set Oc_Fechacompra='" & fecha1 & "', oc_prov_id=" & codprov & ", oc_factura='" & ndoc.Replace("'", "''") & "', oc_tipomoneda='" & tmoneda.Replace("'", "''") & "', oc_monto=" & monto & ", oc_tc=" & tc & " Where oc_id=" & ocid
        ctrl.actualizaDato(sql)
    End Sub

    ''' <summary>
    ''' Choosing DOLAR fetches the sale rate for the date currently in DtpFecha1, so the date must
    ''' be set before the currency. Any other currency sets a rate of 1.
    ''' </summary>
    Private Sub CboTipoMoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTipoMoneda.SelectedIndexChanged
        Dim fecha As Date = Me.DtpFecha1.Value.Date
        Dim moneda As String = Me.CboTipoMoneda.Text
        Select Case moneda
            Case "DOLAR"
                Me.LblTc.Text = ctrl.buscarDato("Select tc_venta From TipoCambio Where tc_fecha='" & Format(fecha, "yyyyMMdd") & "'")
            Case Else
                Me.LblTc.Text = 1
        End Select
    End Sub

    ''' <summary>
    ''' Clicking the detail grid copies the Ruc of the current header row, not the detail row, into
    ''' LblRuc.
    ''' </summary>
    Private Sub dgvdetalle_Click(sender As Object, e As EventArgs) Handles dgvdetalle.Click
        Me.LblRuc.Text = Me.dgvDatos.Item("Ruc", Me.dgvDatos.CurrentCell.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Copies the current detail row into the line edit boxes and the hidden id labels that
    ''' BtnActualiza2 and VerDetalleCompras read.
    ''' </summary>
    Private Sub CmdEditar2_Click(sender As Object, e As EventArgs) Handles CmdEditar2.Click
        Dim invid As Integer = Me.dgvdetalle.Item("invid", Me.dgvdetalle.CurrentCell.RowIndex).Value
        Dim docid As Integer = Me.dgvdetalle.Item("DocId", Me.dgvdetalle.CurrentCell.RowIndex).Value
        Dim artid As Integer = Me.dgvdetalle.Item("Art_Id", Me.dgvdetalle.CurrentCell.RowIndex).Value
        Me.LblInvId.Text = invid
        Me.LblOcIdInv.Text = docid
        Me.LblArtIdInv.Text = artid
        Me.TxtCant.Text = Me.dgvdetalle.Item("Cant", Me.dgvdetalle.CurrentCell.RowIndex).Value
        Me.TxtArticulo.Text = Me.dgvdetalle.Item("insumo", Me.dgvdetalle.CurrentCell.RowIndex).Value
        Me.TxtPrecio.Text = Me.dgvdetalle.Item("Precio", Me.dgvdetalle.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' Clears the line editor. It runs on a content click in dgvdetalle and at the end of a line
    ''' update.
    ''' </summary>
    Private Sub limpiardetdoc()
        Me.TxtArticulo.Text = ""
        Me.TxtCant.Text = ""
        Me.TxtPrecio.Text = ""
        Me.LblInvId.Text = ""
        Me.LblOcIdInv.Text = ""
        Me.LblArtIdInv.Text = ""
    End Sub
    Private Sub dgvdetalle_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdetalle.CellContentClick
        Call limpiardetdoc()
    End Sub

    Private Sub dgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellContentClick
        Call limpiardoc()
    End Sub

    Private Sub BtnAgregar2_Click(sender As Object, e As EventArgs) Handles BtnAgregar2.Click

    End Sub

    Private Sub BtnEliminar2_Click(sender As Object, e As EventArgs) Handles BtnEliminar2.Click

    End Sub

    Private Sub BtnActualiza2_Click(sender As Object, e As EventArgs) Handles BtnActualiza2.Click
        ' All three id labels must have been filled by CmdEditar2; empty text throws here, before
        ' anything is written.
        Dim invid As Integer = Me.LblInvId.Text
        Dim docid As Integer = Me.LblOcIdInv.Text
        Dim artid As Integer = Me.LblArtIdInv.Text
        Dim cant As Double = Me.TxtCant.Text
        Dim precio As Double = Me.TxtPrecio.Text
        ' The line date comes from the header date picker DtpFecha1.
        Dim fecha As String = Format(DtpFecha1.Value, "yyyyMMdd")
        Dim total As Double = 0
        Dim sql As String = "Update Inventario Set inv_cantidad=" & cant & ", inv_art_id=" & artid & ", inv_precio=" & precio & ", inv_fecha='" & fecha & "' Where inv_id=" & invid
        ctrl.actualizaDato(sql)
        ' The same quantity is written as both requested and purchased on the order line matched
        ' by purchase id and article.
        sql = "Update DTPedidostaller Set dtp_cantsol=" & cant & ", dtp_cantcomp=" & cant & ", dtp_Precio=" & precio & " Where dtp_oc=" & docid & " and dtp_art_id=" & artid
        ctrl.actualizaDato(sql)
        ' The total is the sum of price times purchased quantity over every line of the purchase.
        ' For example, lines of 2 × 10.5 and 3 × 4 give 33, which then overwrites Oc_Monto.
        sql = "Select Sum(dtp_precio * dtp_cantcomp) From DTPedidostaller Where dtp_oc=" & docid
        total = ctrl.actualizaDato2(sql)
        sql = "Update Compras Set Oc_Monto=" & total & " Where Oc_id=" & docid
        ctrl.actualizaDato(sql)
        ' The refresh order matters: VerDetalleCompras still needs LblOcIdInv, so limpiardetdoc
        ' must come after it.
        Call Verdatos()
        Call VerDetalleCompras()
        Call limpiardetdoc()
        Me.TxtTotal.Text = total
    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Starts Excel through COM interop and adds a workbook and sheet. It writes the column names
    ''' of dgvDatos in row 1 and the grid cells from row 2, autofits the columns and leaves Excel
    ''' open for the user. On an error it closes Excel without prompts and shows the message.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim a As Integer
        Dim aplicacion As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()
        Try
            Dim book As Microsoft.Office.Interop.Excel.Workbook = aplicacion.Workbooks.Add
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = book.Worksheets.Add
            ' exportar nombre de columnas 
            Dim iColCount As Integer = dgvDatos.ColumnCount
            Dim iRowCount As Integer = Me.dgvDatos.RowCount
            Me.Cursor = Cursors.WaitCursor
            ' Excel cells are 1-based and grid columns 0-based, hence a - 1 here and j + 1 below.
            ' Grid row i lands on sheet row i + 2.
            For a = 1 To iColCount
                hoja.Cells(1, a) = Me.dgvDatos.Columns(a - 1).Name.ToString
                hoja.Cells(1, a).Font.Bold = 1
                hoja.Cells(1, a).HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            Next
            ' exportar datos 
            ' recorro las filas 
            Dim i = 0
            For i = 0 To iRowCount - 1
                ' me ubico en la columna 0 y pinto los datos 
                For j = 0 To iColCount - 1
                    hoja.Cells(i + 2, j + 1) = Me.dgvDatos.Rows(i).Cells(j).Value
                    ' Offsetting A1 by (i + 1, j) reaches the cell just written, which gets a thin
                    ' border.
                    hoja.Range("A1").Offset(i + 1, j).BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next
            ' Walks column N downward from row 2 until the first empty cell or until the counter
            ' passes 10000.
            a = 1
            Do
                Dim texto As String
                texto = hoja.Range("N1").Offset(a, 0).Value
                If texto = "" Then
                    Exit Do
                End If
                a += 1
            Loop Until a > 10000
            hoja.Columns.AutoFit()
            ' Showing Excel and dropping the references hands the workbook to the user.
            aplicacion.Application.Visible = True
            hoja = Nothing
            book = Nothing
            aplicacion = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' DisplayAlerts off lets Quit close the half-built workbook without a save prompt.
            aplicacion.DisplayAlerts = False
            aplicacion.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub dgvDatos_DoubleClick(sender As Object, e As EventArgs) Handles dgvDatos.DoubleClick
    End Sub

    ''' <summary>
    ''' Checking the radio reloads the detail grid for the current header row, with ValorSoles shown
    ''' in the precio column. Unchecking does nothing, so soles values stay until the detail is
    ''' reloaded.
    ''' </summary>
    Private Sub RdBVerSoles_CheckedChanged(sender As Object, e As EventArgs) Handles RdBVerSoles.CheckedChanged
        If RdBVerSoles.Checked = True Then
            Dim sql As String = "Select inv_id,codigo,Cantidad,Articulo,Marca,ValorSoles as precio,Importe,DocId,art_id from V_Inventario"
            Dim docid As Long = Me.dgvDatos.Item(0, Me.dgvDatos.CurrentCell.RowIndex).Value
            sql &= " Where tipoInventario='Compra Nacional' And doc_id=" & docid
            ctrl.LLenarGridview(Me.dgvdetalle, sql)
        End If

    End Sub
End Class
