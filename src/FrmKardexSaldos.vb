''' <summary>
''' Shows a warehouse's stock balances as of a chosen date and exports them to Excel. On load, a
''' header is written into the list box and the warehouse combo is filled from v_kardex. The query
''' button resolves the selected warehouse name to its Loc_id, runs spKardexSaldo, fills the grid
''' and rebuilds the header. The export copies the header lines, the column names and the grid cells
''' into a new workbook, then shows Excel.
''' </summary>
Public Class FrmKardexSaldos
    Dim cls As clsBd = New clsBd
    Private Sub FrmKardexSaldos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        encabezado()
        cls.LlenarCBO(CboAlmacen, "Select Distinct Almacen From v_kardex")
    End Sub
    Private Sub encabezado()
        ' Runs from Load and after each query, so the title shows the date of the queried stock.
        ListHistorico.Items.Add(vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "REPORTE STOCK AL" & DtpHasta.Value.Date & vbTab & vbTab & "Generado el " & Format(Now(), "dd/MM/yyyy HH:mm:ss"))
        ListHistorico.Items.Add("")
        ListHistorico.Items.Add("RAZON SOCIAL" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : COMERCIAL EJEMPLO S.A.C.")
        ListHistorico.Items.Add("RUC" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : 20000000000")
        ListHistorico.Items.Add("DIRECCION" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : Av. Principal 100 - Ciudad Ejemplo")
    End Sub

    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
            Dim Sql As String = ""
            Dim fec_Con As String = Format(DtpHasta.Value, "yyyyMMdd")
            ' Apostrophes in the name are doubled, so a name like O'Hara stays inside the SQL
            ' literal.
            Dim almacen As String = cls.buscarCodigo("Select Loc_id From Locales Where Loc_Nombre='" & CboAlmacen.Text.Replace("'", "''") & "'")
            ' The date goes in as eight unquoted digits (year, month, day), followed by the
            ' warehouse id.
            Sql = "spKardexSaldo " & fec_Con & "," & almacen
            cls.LLenarGridview(DgvSaldos, Sql)
            ' encabezado only appends, so without this clear each query would stack another copy
            ' of the header.
            ListHistorico.Items.Clear()
            encabezado()
            DgvSaldos.RowsDefaultCellStyle.BackColor = Color.Lavender
            DgvSaldos.AlternatingRowsDefaultCellStyle.BackColor = Color.White

    End Sub

    Private Sub ExportaExcel()
        Dim datex As Integer
        'Instanciamos la primera instancia
        Dim objeto As New Microsoft.Office.Interop.Excel.Application
        'Agregamos el libro
        Dim libro As Microsoft.Office.Interop.Excel.Workbook
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet

        Try
            libro = objeto.Workbooks.Add
            hoja = CType(libro.Worksheets.Add(), Microsoft.Office.Interop.Excel.Worksheet)
            Dim col As Integer = DgvSaldos.ColumnCount
            Dim fil As Integer = DgvSaldos.RowCount
            Me.Cursor = Cursors.WaitCursor
            Dim lineanumerica = 0
            For Each elemento In ListHistorico.Items
                ' Each list line goes one row lower from A1, so the five header lines (one blank)
                ' fill rows 1 to 5.
                libro.Sheets(1).Range("A1").Offset(lineanumerica, 0).Value = elemento
                lineanumerica = lineanumerica + 1
            Next
            'Generamos los encabezados de columna
            For c As Integer = 1 To col
                ' Grid columns are zero-based and Excel cells are one-based, hence c - 1.
                hoja.Cells(15, c) = DgvSaldos.Columns(c - 1).Name.ToString
                hoja.Cells(15, c).Font.Bold = 1
                hoja.Cells(15, c).HorizontalAlignment = 3
            Next
            'Recorremos el dgv
            For i As Integer = 0 To fil - 1
                For j As Integer = 0 To col - 1
                    ' Grid row i goes to sheet row i + 17, leaving row 16 empty below the header
                    ' row.
                    hoja.Cells(i + 17, j + 1) = DgvSaldos.Rows(i).Cells(j).Value
                    ' Offset(i + 16, j) from A1 is the same cell just filled: i = 0, j = 0 gives
                    ' A17.
                    hoja.Range("A1").Offset(i + 16, j).BorderAround2(, , Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            For d = 1 To 10000
                If hoja.Range("N1").Offset(d, 0).Value = "" Then
                    datex = d
                    Exit For
                End If
            Next

            hoja.Columns.AutoFit()

            objeto.Application.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error al exportar a Excel")
            ' Turning alerts off lets Quit close the unsaved workbook without a save prompt.
            objeto.DisplayAlerts = False
            objeto.Quit()
        End Try
        hoja = Nothing
        libro = Nothing
        objeto = Nothing
        ' This sits outside the Try block, so the cursor is reset after both success and error.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ExportaExcel()
    End Sub
End Class
