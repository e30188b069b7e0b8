' On load, the form fills a list of credit accounts and a warehouse combo. Processing walks every
' credit account and each of its debit accounts, summing outgoing prices for the chosen warehouse
' and date range into grid rows. For each account pair, the grid gets one credit row per cost
' centre, then a debit row with the total and class name when that total is positive. Export
' copies the grid, headers first, into a new Excel worksheet and leaves Excel open.
Imports System.Data.SqlClient

Public Class frmCargaSistcont
    Private ctrl As New clsBd()
    Private Sub frmCargaSistcont_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ListCtaHaber drives the outer loop of btnprocesar_Click, so each distinct credit account
        ' is processed once, highest first.
        ctrl.LlenarLST(ListCtaHaber, "Select distinct clas_ctaHaber   from ClasesArt order by 1 desc")

        ctrl.LlenarCBO(CboAlmacen, "Select Distinct Almacen From v_kardex")

    End Sub
    Private Sub btnprocesar_Click(sender As Object, e As EventArgs) Handles btnprocesar.Click
        ' The time of day is dropped and yyyyMMdd strings are used for the BETWEEN filters below,
        ' so both ends of the range are the picked days.
        Dim fecha1 As String = Format(dtfecha1.Value.Date, "yyyyMMdd")
        Dim fecha2 As String = Format(dtfecha2.Value.Date, "yyyyMMdd")
        Dim ctahaber, Sql, ctadebe As String
        Dim Precio As Double
        Dim NOmClase As String
        Dim Codigo As String
        ' The warehouse name is quote-escaped for this lookup, but the returned Codigo is
        ' concatenated unquoted into the Loc_id filters.
        Codigo = ctrl.buscarCodigo("Select Loc_id From Locales Where Loc_Nombre='" & CboAlmacen.Text.Replace("'", "''") & "'")

        DgvDatos.Rows.Clear()
        ' Grid rows are added one at a time and then addressed by index, so n must always equal
        ' the number of rows added so far.
        Dim n As Integer = 0
        For i = 0 To ListCtaHaber.Items.Count - 1
            ctahaber = ListCtaHaber.Items(i).ToString()
            Sql = "Select clas_ctadebe FRom ClasesArt Where clas_ctaHaber='" & ctahaber & "'"
            ' listctaDebe is refilled for each credit account, so the inner loop sees only the
            ' debit accounts paired with the current ctahaber.
            ctrl.LlenarLST(listctaDebe, Sql)
            For k = 0 To listctaDebe.Items.Count - 1
                ctadebe = listctaDebe.Items(k).ToString()
                Sql = "Select sum(PrecioSal) as Precio from V_SistContable Where Loc_id=" & Codigo & " and fecha Between '" & fecha1 & "' and '" & fecha2 & "' and Clas_ctaHaber='" & ctahaber & "' And clas_ctaDebe='" & ctadebe & "'"
                ' This total filters by date, account pair and Loc_id, so it covers the same
                ' warehouse as the cost-centre rows above it.
                Precio = ctrl.buscarDato(Sql)
                Sql = "Select top 1 NombreClase from V_SistContable Where " & _
                        " fecha Between '" & fecha1 & "' and '" & fecha2 & "' and Clas_ctaHaber='" & ctahaber & "' And clas_ctaDebe='" & ctadebe & "'"
                NOmClase = ctrl.buscarDatostr(Sql)
                ' The first selected column just echoes the credit account, so in dt, Item(1) is
                ' the cost centre and Item(2) is its summed price.
                Sql = "Select '" & ctahaber & "',  bus_ccbus, sum(PrecioSal) as Precio from V_SistContable " & _
                                " Where Loc_id=" & Codigo & " and  fecha Between '" & fecha1 & "' and '" & fecha2 & "' and   Clas_ctaHaber='" & ctahaber & "' And clas_ctaDebe='" & ctadebe & "'"
                Sql = Sql & " Group by  bus_ccbus Order by bus_ccbus"

                Dim da As New SqlDataAdapter(Sql, cadenasql)
                Dim dt As New DataTable
                da.Fill(dt)
                For j = 0 To dt.Rows.Count - 1
                    DgvDatos.Rows.Add()
                    DgvDatos.Rows(n).Cells(0).Value = ctahaber
                    DgvDatos.Rows(n).Cells(1).Value = dt(j).Item(1)
                    DgvDatos.Rows(n).Cells(2).Value = dt(j).Item(2)
                    n = n + 1
                Next
                ' A total of zero or less adds no debit row, but any cost-centre rows already
                ' added for this pair remain in the grid.
                If Precio > 0 Then
                    DgvDatos.Rows.Add()
                    DgvDatos.Rows(n).Cells(0).Value = ctadebe
                    DgvDatos.Rows(n).Cells(3).Value = Precio
                    DgvDatos.Rows(n).Cells(4).Value = NOmClase
                    n = n + 1
                End If
            Next
        Next
    End Sub
    Private Sub ExportaExcel()
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim CICLO As Integer
        Try
            Dim libro As Microsoft.Office.Interop.Excel.Workbook
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
            libro = excel.Workbooks.Add()
            hoja = libro.Worksheets.Add()
            Dim NCol, nRow As Integer
            NCol = DgvDatos.ColumnCount
            nRow = DgvDatos.RowCount

            Me.Cursor = Cursors.WaitCursor

            For ICOL As Integer = 0 To NCol - 1
                ' Excel cells are 1-based and row 1 holds the headers, so grid row IROW is written
                ' to sheet row IROW + 2.
                hoja.Cells(1, ICOL + 1) = DgvDatos.Columns(ICOL).HeaderText.ToString()
                hoja.Cells(1, ICOL + 1).Font.Bold = 1
                hoja.Cells(1, ICOL + 1).HorizontalAlignment = 3
            Next

            ' Recorremos todas las filas, y todas las columnas de la grilla
            For IROW As Integer = 0 To nRow - 1
                For ICOL As Integer = 0 To NCol - 1
                    hoja.Cells(IROW + 2, ICOL + 1) = DgvDatos.Rows(IROW).Cells(ICOL).Value
                    ' Offsetting A1 by (IROW + 1, ICOL) reaches the same cell as Cells(IROW + 2,
                    ' ICOL + 1), so each data cell gets a thin border.
                    hoja.Range("A1").Offset(IROW + 1, ICOL).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, _
                                      Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

                Next ICOL
            Next IROW
            For CICLO = 1 To 10000
                Dim xds As String
                xds = hoja.Range("N1").Offset(CICLO, 0).Value
                If xds = "" Then Exit For
            Next

            hoja.Columns.AutoFit()
            ' Excel is left running and visible for the user; only the local references are
            ' cleared.
            excel.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            excel = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Alerts are turned off so Quit closes the partly filled workbook without a save
            ' prompt.
            excel.DisplayAlerts = False
            excel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ExportaExcel()
    End Sub
End Class
