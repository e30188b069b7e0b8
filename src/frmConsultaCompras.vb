Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Lets the user look up purchases from the V_Compras view by date range and, optionally, by
''' warehouse, then export the results to Excel. On load, the form sets the default dates and fills
''' the warehouse list through the shared database helper. The query button builds the SQL and has
''' the same helper fill the grid. Export reads the grid cell by cell into a new worksheet, so it
''' only reflects the last query run.
''' </summary>
Public Class frmConsultaCompras

    ''' <summary>
    ''' One helper instance serves both the warehouse combo fill on load and every grid fill from
    ''' the query button.
    ''' </summary>
    Dim cls As New clsBd
    Private Sub frmConsultaCompras_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The default window covers the last 30 days up to today.
        Me.DtFechaInicio.Value = Now.Date.AddDays(-30)
        Me.DtFechaFinal.Value = Now.Date
        Dim AntAlma As String = Me.cboAlmacen.Text
        Dim sqlAlma As String = "select distinct loc_Nombre from Locales where loc_TipoArea='Almacen' "
        Call cls.LlenarCBO(Me.cboAlmacen, sqlAlma)
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        ' The dates are written without separators (yyyyMMdd), a form the server reads as a date
        ' regardless of its regional settings.
        Dim FechaInicio As String = Format(Me.DtFechaInicio.Value, "yyyyMMdd")
        Dim FechaFinal As String = Format(Me.DtFechaFinal.Value, "yyyyMMdd")

        Dim Busqueda As String = Me.txtBus.Text
        Dim Almacen As String = Me.cboAlmacen.Text
        Dim sql As String
        If Me.cboAlmacen.Text <> "" And Me.cboAlmacen.Text <> "Todos" Then
            ' Adding 23:59:59 keeps records from any time on the final day; Neto is soles minus
            ' both withholdings, e.g. 1000 - 40 - 30 = 930.
            sql = "select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,MontoSoles,MontoDolares,Detraccion,Retencion,MontoSoles - Detraccion - Retencion as  Neto,Tipomoneda,TC,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen from V_Compras where FechaCompra >= '" & FechaInicio & "' and FechaCompra <='" & FechaFinal & " 23:59:59' and locAlmacen='" & Almacen.Replace("'", "''") & "'"
            Call Me.cls.LLenarGridview(Me.DataGridView1, sql)
        Else
            ' This is the same column list and date window as the filtered query, only without the
            ' locAlmacen condition.
            sql = "select Oc_ID,NroPedido,FechaCompra,RucProv,Proveedor,MontoSoles,MontoDolares,Detraccion,Retencion,MontoSoles - Detraccion - Retencion as  Neto,Tipomoneda,TC,DocSerie,Correlativo,Unidad,Placa,Estado,locAlmacen from V_Compras where FechaCompra >= '" & FechaInicio & "' and FechaCompra <='" & FechaFinal & " 23:59:59'"
            Call Me.cls.LLenarGridview(Me.DataGridView1, sql)
        End If


    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        Call ExportaExcel()
    End Sub

    Private Sub ExportaExcel()
        ' Excel is created before the Try so that the Catch can still reach it and shut it down.
        Dim Exapp As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim Exlibro As Microsoft.Office.Interop.Excel.Workbook = Exapp.Workbooks.Add
            Dim ExHoj As Microsoft.Office.Interop.Excel.Worksheet = Exlibro.Worksheets.Add
            Dim Col, Fila As Integer
            Dim xcolumnas As Integer = DataGridView1.ColumnCount
            Dim xFilas As Integer = DataGridView1.RowCount
            Me.Cursor = Cursors.WaitCursor
            For Col = 1 To xcolumnas
                ' Headers take each column's Name, not its HeaderText, in collection order, which
                ' may differ from the order the user has dragged on screen.
                ExHoj.Cells(1, Col) = Me.DataGridView1.Columns(Col - 1).Name.ToString
                ExHoj.Cells(1, Col).Font.Bold = 1
                ExHoj.Cells(1, Col).HorizontalAlignment = 3
            Next
            For Fila = 0 To xFilas - 1
                For Col = 0 To xcolumnas - 1
                    ' Row 1 holds headers, so grid row 0 lands on sheet row 2; A1 offset by
                    ' (Fila+1, Col) is that same cell.
                    ExHoj.Cells(Fila + 2, Col + 1) = Me.DataGridView1.Rows(Fila).Cells(Col).Value
                    ' Every copied data cell gets its own thin outline, giving the table a full
                    ' grid.
                    ExHoj.Range("A1").Offset(Fila + 1, Col).BorderAround2(1, Excel.XlBorderWeight.xlThin)
                Next
            Next
            ' Formats column F from row 2 down, stopping at the first row with an empty column E,
            ' or after 10000 rows.
            For i = 1 To 10000
                ' An empty cell reads as Nothing, and in VB Nothing compares equal to "", so a
                ' blank cell in column E also ends the loop.
                Dim TESTkey As String = ExHoj.Range("E1").Offset(i, 0).Value
                If TESTkey = "" Then
                    Exit For
                End If
                ExHoj.Range("F1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            ExHoj.Columns.AutoFit()
            ' Excel stays hidden while it is being filled and is only shown at the end. The
            ' references are then dropped, but the application is left open for the user.
            Exapp.Application.Visible = True
            ExHoj = Nothing
            Exlibro = Nothing
            Exapp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Exapp IsNot Nothing Then
                ' Turning off alerts lets Quit close Excel without a save prompt for the partly
                ' filled workbook.
                Exapp.DisplayAlerts = False
                Exapp.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
End Class
