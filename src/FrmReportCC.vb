' A Windows Forms report screen that lists the goods issued to one bus plate over a date range and
' can export that listing to Excel. On load it writes a text header into ListHistorico, fills the
' plate autocomplete from T_BUSES, and sets the date range from the period picker. Processing
' fills the grid and total from V_Kardex, always using DtpDesde and DtpHasta, whichever radio
' button is checked. Exporting copies the header lines and the current grid contents into a new
' workbook.
Imports System.Windows.Forms
Imports System
Imports System.Data
Public Class FrmReportCC
    Dim cls As New clsBd
    Private Sub FrmReportCC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        encabezado()
        autocompletar()
        SincronizarFechas()
    End Sub

    ''' <summary>
    ''' Every plate in T_BUSES becomes a suggestion for TxtPlaca. An empty table simply leaves the
    ''' suggestion list empty.
    ''' </summary>
    Private Sub autocompletar()
        Dim dts As DataTable = New DataTable()
        Dim query As String
        Dim items = New AutoCompleteStringCollection()
        query = "SELECT bus_placa  FROM T_BUSES"
        dts = cls.LlenarDT(query)
        For i As Integer = 0 To dts.Rows.Count - 1
            items.Add(dts(i)("bus_placa").ToString())
        Next
        TxtPlaca.AutoCompleteCustomSource = items
    End Sub

    Private Sub encabezado()
        ' These lines are later copied verbatim into the Excel export, one per row. The tabs only
        ' align them inside the list box.
        ListHistorico.Items.Add(vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "REPORTE CENTRO DE COSTO" & vbTab & vbTab & "Generado el " & Format(Now, "dd/MM/yyyy HH:mm:ss"))
        ListHistorico.Items.Add("")
        ListHistorico.Items.Add("RAZON SOCIAL" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : EMPRESA EJEMPLO S.A.C.")
        ListHistorico.Items.Add("RUC" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : 20000000001")
        ListHistorico.Items.Add("DIRECCION" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : Av. Ejemplo 123 - Ciudad Ejemplo - Perú")
    End Sub

    Private Sub BtnProcesar_Click(sender As Object, e As EventArgs) Handles BtnProcesar.Click
        Dim sql As String
        Dim Monto As Double
        Dim Placa As String = TxtPlaca.Text
        ' The dates are formatted as yyyyMMdd so both ends of the BETWEEN are compact strings,
        ' e.g. 20240301 to 20240331.
        Dim Fecha1 As String = Format(DtpDesde.Value, "yyyyMMdd")
        Dim Fecha2 As String = Format(DtpHasta.Value, "yyyyMMdd")


        ' An empty plate exits before either query runs, leaving the grid and total as they were.
        If Placa = "" Then
            Exit Sub
        End If

        ' Doubling each apostrophe keeps a plate that contains one inside the quoted SQL literal.
        sql = "Select CodArt,Articulo,Fecha, Documento,CantSal CANT,TotalSal TOTAL from  V_Kardex Where TpOperacion =10 And Placa='" & Placa.Replace("'", "''") & "' and Fecha between '" & Fecha1 & "' and '" & Fecha2 & "' order by 1"
        cls.LLenarGridview(DvgReportCCostos, sql)
        ' This repeats the grid query's filter, so the total covers exactly the rows shown.
        sql = "Select Sum(TotalSal)  from  V_Kardex Where TpOperacion =10 And Placa='" & Placa.Replace("'", "''") & "' and Fecha between '" & Fecha1 & "' and '" & Fecha2 & "' order by 1"
        Monto = cls.buscarDato(sql)
        TxtTotConsulta.Text = Monto
        DvgReportCCostos.RowsDefaultCellStyle.BackColor = Color.Lavender
        DvgReportCCostos.AlternatingRowsDefaultCellStyle.BackColor = Color.White

    End Sub

    Private Sub DtpPeriodo_ValueChanged(sender As Object, e As EventArgs) Handles DtpPeriodo.ValueChanged
        SincronizarFechas()
    End Sub

    Private Sub SincronizarFechas()
        ' Any day of the chosen month maps to its first and last day. For example, 15 March gives
        ' 1 March, and 1 April minus one day gives 31 March.
        Dim fechaDesde As Date = New Date(DtpPeriodo.Value.Year, DtpPeriodo.Value.Month, 1)
        DtpDesde.Value = fechaDesde

        Dim ultimoDiaMes As Date = fechaDesde.AddMonths(1).AddDays(-1)
        DtpHasta.Value = ultimoDiaMes

        ' Snapping the picker to day 1 raises ValueChanged once more. That second pass assigns
        ' identical values, so it raises no further event and the recursion stops.
        DtpPeriodo.Value = fechaDesde
    End Sub

    Private Sub RdbRango_CheckedChanged(sender As Object, e As EventArgs) Handles RdbRango.CheckedChanged
        ' Only the newly checked button acts, so each change enables exactly one of the two date
        ' groups.
        If RdbRango.Checked = True Then
            GrpFechas.Enabled = True
            GrpPeriodo.Enabled = False
        End If
    End Sub

    Private Sub RdBPeriodo_CheckedChanged(sender As Object, e As EventArgs) Handles RdBPeriodo.CheckedChanged
        If RdBPeriodo.Checked = True Then
            GrpFechas.Enabled = False
            GrpPeriodo.Enabled = True
        End If
    End Sub

    Private Sub ExportaExcel()
        Dim a As Integer
        Dim Excel As New Microsoft.Office.Interop.Excel.Application
        Dim Libro As Microsoft.Office.Interop.Excel.Workbook
        Dim Hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim i, JIndex, iIndex, Fila As Integer
        Try
            Libro = Excel.Workbooks.Add
            Hoja = Libro.Worksheets.Add

            'Recorremos todas las filas, y por cada fila todas las columnas
            'y vamos escribiendo.
            'leer columnas
            JIndex = Me.DvgReportCCostos.ColumnCount
            'leer filas
            iIndex = Me.DvgReportCCostos.RowCount
            Me.Cursor = Cursors.WaitCursor

            ' One row per list item from A1 down, so the five header lines fill rows 1 to 5.
            Fila = 0
            For Each linea As Object In ListHistorico.Items
                Libro.Sheets(1).Range("A1").Offset(Fila, 0).Value = linea 'Aquí los inserto
                Fila += 1
            Next

            For a = 1 To JIndex
                ' Grid column names become bold, centred headings on row 15.
                Hoja.Cells(15, a) = DvgReportCCostos.Columns(a - 1).Name.ToString
                Hoja.Cells(15, a).Font.Bold = 1
                Hoja.Cells(15, a).HorizontalAlignment = 3
            Next


            For i = 0 To iIndex - 1
                For j As Integer = 0 To JIndex - 1
                    ' Grid row i goes to sheet row i+17, leaving row 16 blank. The bordered cell,
                    ' offset i+16 rows from A1, is that same cell.
                    Hoja.Cells(i + 17, j + 1) = DvgReportCCostos.Rows(i).Cells(j).Value
                    Hoja.Range("A1").Offset(i + 16, j).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next

            a = 1
            While a <= 10000
                Dim celda As String = Hoja.Range("N1").Offset(a, 0).Value
                If celda = "" Then
                    Exit While
                Else
                    a = a + 1
                End If
            End While

            'Ajustar en columnas y filas su tamaño óptimo
            Hoja.Columns.AutoFit()


            'Hacer visible el libro
            Excel.Application.Visible = True

            Hoja = Nothing
            Libro = Nothing
            Excel = Nothing
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' On failure the cursor is restored, and Excel is closed without save prompts before
            ' the message is shown.
            Me.Cursor = Cursors.Default
            If Excel IsNot Nothing Then
                Excel.DisplayAlerts = False
                Excel.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        ExportaExcel()
    End Sub

    Private Sub DvgReportCCostos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DvgReportCCostos.CellContentClick

    End Sub
End Class
