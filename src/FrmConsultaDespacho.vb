' Loads either a date-range query or a monthly summary into the same grid through clsBd, then
' copies that grid into a new Excel worksheet. The export writes whichever result was loaded last.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmConsultaDespacho
    Dim Ctrl As New clsBd
    Dim cad As String
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim fecha1, fecha2 As String
        fecha1 = Format(dtfecha1.Value, "yyyyMMdd")
        fecha2 = Format(dtfecha2.Value, "yyyyMMdd")

        ' This local hides the class-level cad, which only the summary handler uses.
        Dim cad As String
        ' Appending " 23:59" to the end date keeps rows from the last selected day up to that
        ' minute.
        cad = "Select * from V_SalidaRptos Where  fecha>='" & fecha1 & "' And Fecha<='" & fecha2 & " 23:59'"
        Me.Ctrl.LLenarGridview(Me.dgvdatos, cad)
    End Sub

    Private Sub btnconsultaresumen_Click(sender As Object, e As EventArgs) Handles btnconsultaresumen.Click
        Dim ano As Integer
        Dim mes1, mes2 As Byte
        ano = Convert.ToInt32(spinaño.Value)
        mes1 = Convert.ToByte(spinmes1.Value)
        mes2 = Convert.ToByte(spinmes2.Value)

        ' Year and both months are passed as comma-separated arguments to the stored procedure.
        cad = "spGastosBus_mes " & ano & "," & mes1 & "," & mes2
        Me.Ctrl.LLenarGridview(Me.dgvdatos, cad)
    End Sub

    Private Sub btncerarr_Click(sender As Object, e As EventArgs) Handles btncerarr.Click
        Me.Close()
    End Sub

    Private Sub ExportaExcel()
        Dim oExcel As New Excel.Application
        Dim oBooK As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        Try
            oBooK = oExcel.Workbooks.Add
            oSheet = oBooK.Worksheets.Add()
            Dim TotRows As Integer
            Dim Totalcolum As Integer
            Totalcolum = Me.dgvdatos.ColumnCount
            TotRows = Me.dgvdatos.RowCount
            Me.Cursor = Cursors.WaitCursor
            Dim l As Integer
            For l = 1 To Totalcolum
                ' Sheet columns start at 1 and grid columns at 0, hence l - 1.
                oSheet.Cells(1, l) = Me.dgvdatos.Columns(l - 1).Name.ToString
                oSheet.Cells(1, l).Font.Bold = 1
                oSheet.Cells(1, l).HorizontalAlignment = 3
            Next
            Dim j As Integer
            For j = 0 To TotRows - 1
                For i As Integer = 0 To Totalcolum - 1
                    ' Grid row j lands on sheet row j + 2 because row 1 holds the headers.
                    oSheet.Cells(j + 2, i + 1) = Me.dgvdatos.Rows(j).Cells(i).Value
                    ' Offset(j + 1, i) from A1 is the same cell as Cells(j + 2, i + 1), so each
                    ' data cell gets a thin border.
                    oSheet.Range("A1").Offset(j + 1, i).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            ' Walks column E from row 2 and stops at the first empty cell or after 10000 rows,
            ' applying a thousands format to column F of each row it passes.
            For l = 1 To 10000
                Dim variable As String = oSheet.Range("E1").Offset(l, 0).Value
                If variable = "" Then
                    Exit For
                End If
                oSheet.Range("F1").Offset(l, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            oSheet.Columns.AutoFit()
            oExcel.Application.Visible = True
            oSheet = Nothing
            oBooK = Nothing
            oExcel = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Turning alerts off lets Quit close Excel without a save prompt.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' This handler runs the Excel export.
        ExportaExcel()
    End Sub
End Class
