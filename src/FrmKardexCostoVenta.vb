''' <summary>
''' Builds a cost-of-sales report. On load it writes a fixed header into ListHistorico and fills the
''' warehouse combo from v_kardex. The query button turns the chosen warehouse name into its Loc_id
''' and runs spKardexCostoVenta over the two picked dates into DgvSaldos. The export button copies
''' the header lines and the grid, as they stand at that moment, into a new Excel workbook. Both
''' load and query go through the shared cls helper.
''' </summary>
Public Class FrmKardexCostoVenta
    'Declarar la clase.
    Dim cls As New clsBd

    Private Sub FrmRptCostoVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DgvTitulos.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        encabezado()
        cls.LlenarCBO(CboAlmacen, "Select Distinct Almacen From v_kardex")
    End Sub
    Private Sub encabezado()
        ' These five lines become cells A1 to A5 on export, which is why the exported column names
        ' start on row 6.
        ListHistorico.Items.Add(vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "REPORTE COSTO DE VENTA")
        ListHistorico.Items.Add(vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Generado el " & Format(Now, "dd/MM/yyyy HH:mm:ss"))
        ListHistorico.Items.Add("RAZON SOCIAL" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : EMPRESA EJEMPLO S.A.C.")
        ListHistorico.Items.Add("RUC" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : 20000000001")
        ListHistorico.Items.Add("DIRECCION" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : Av. Ejemplo 123 - Distrito Ejemplo - Ciudad Ejemplo")
    End Sub
    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
        Dim sql, fecha1, fecha2, almacen As String
        ' Both dates are sent as yyyyMMdd text, so 5 March 2024 becomes '20240305'.
        fecha1 = Format(dtfecha1.Value, "yyyyMMdd")
        fecha2 = Format(dtfecha2.Value, "yyyyMMdd")
        ' Single quotes in the name are doubled so it stays one SQL literal: A'B is sent as
        ' 'A''B'.
        almacen = cls.buscarCodigo("Select Loc_id From Locales Where Loc_Nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'")
        sql = "spKardexCostoVenta '" & fecha1 & "','" & fecha2 & "'," & almacen

        cls.LLenarGridview(DgvSaldos, sql)
        DgvSaldos.RowsDefaultCellStyle.BackColor = Color.Lavender
        DgvSaldos.AlternatingRowsDefaultCellStyle.BackColor = Color.White
    End Sub
    Private Sub ExportaExcel()
        Dim xlL, xlC, i, XL1, Col As Integer
        Dim xLibro As Microsoft.Office.Interop.Excel.Workbook
        Dim xHoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim xApp As Microsoft.Office.Interop.Excel.Application
        Dim fila As String
        Dim R As Object
        ' Excel is started before the Try block so that the Catch block can still close it.
        xApp = New Microsoft.Office.Interop.Excel.Application()
        Try
            xLibro = xApp.Workbooks.Add
            xHoja = xLibro.Worksheets.Add    ' Add one worksheets
            xlC = DgvSaldos.ColumnCount ' nro columnas 
            xlL = DgvSaldos.RowCount ' nro filas 
            Cursor = Cursors.WaitCursor
            Col = 0
            ' Each header line goes one row lower in column A.
            For Each R In ListHistorico.Items
                xLibro.Sheets(1).Range("A1").Offset(Col, 0).Value = R
                Col += 1
            Next

            For Col = 1 To xlC
                xHoja.Cells(6, Col) = DgvSaldos.Columns(Col - 1).Name.ToString
                xHoja.Cells(6, Col).Font.Bold = 1
                xHoja.Cells(6, Col).HorizontalAlignment = 3
            Next

            ' Grid row i goes to sheet row i+7, below the header and the column-name row. The
            ' Offset(i+6, j) from A1 points at the same cell, so for i=0 and j=0 both writes
            ' target A7.
            For i = 0 To xlL - 1
                For j As Integer = 0 To xlC - 1
                    xHoja.Cells(i + 7, j + 1) = DgvSaldos.Rows(i).Cells(j).Value
                    'Esta instrucción agrega bordes interiores a partir de la 2da fila en adelante
                    xHoja.Range("A1").Offset(i + 6, j).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            ' This walks column A from row 2 and stops at the first empty cell, or after 10000
            ' rows. On each row it applies the two-decimal accounting format to columns E, G, I, K
            ' and M.
            For XL1 = 1 To 10000
                fila = xHoja.Range("A1").Offset(XL1, 0).Value
                If fila = "" Then
                    Exit For
                End If
                xHoja.Range("E1").Offset(XL1, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xHoja.Range("G1").Offset(XL1, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xHoja.Range("I1").Offset(XL1, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xHoja.Range("K1").Offset(XL1, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xHoja.Range("M1").Offset(XL1, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            xHoja.Columns.AutoFit()
            xApp.Application.Visible = True
            ' The workbook is left open and visible for the user. Only the references are dropped
            ' here.
            xHoja = Nothing : xLibro = Nothing : xApp = Nothing
        Catch ex As Exception
            ' On failure, Excel quits without prompting to save.
            If xApp IsNot Nothing Then
                xApp.DisplayAlerts = False
                xApp.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The export copies whatever DgvSaldos holds now. Without a query first, the sheet gets only
    ''' the header lines and column names.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ExportaExcel()
    End Sub
End Class
