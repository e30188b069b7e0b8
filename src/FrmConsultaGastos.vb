Public Class FrmConsultaGastos
    Dim ctrl As New clsBd
    Private Sub FrmConsultaGastos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sql As String
        sql = "Select Loc_Nombre from Locales where loc_TipoArea='Taller' order by 1"
        ctrl.LlenarCBO(cbolocal, sql)
    End Sub
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim sql As String, f1 As String, f2 As String, local As String
        f1 = Format(dtfecha1.Value, "yyyyMMdd")
        f2 = Format(dtfecha2.Value, "yyyyMMdd")
        ' Single quotes are doubled so a workshop name containing an apostrophe stays inside the
        ' SQL string literal.
        local = cbolocal.Text.Replace("'", "''")
        ' Dates go in as yyyyMMdd text, and the end bound gets " 23:59:59" appended so entries
        ' timed during the last chosen day are still included.
        sql = "Select * from V_Egresos Where (Estado='Registrado' Or Estado='Modificado') And nlocal='" & local & "' And fecha>='" & f1 & "' And fecha<='" & f2 & " 23:59:59'"
        ctrl.LLenarGridview(dgvdatos, sql)
        ' Each total repeats the grid's exact filter so the totals match the listed rows; a change
        ' to the filter must be made in all five queries.
        sql = "Select sum(Monto) from V_Egresos Where (Estado='Registrado' Or Estado='Modificado') And nlocal='" & local & "' And fecha>='" & f1 & "' And fecha<='" & f2 & " 23:59:59'"
        ' Shown with two decimals and grouped digits (the last argument is GroupDigits).
        lblTotal.Text = FormatNumber(ctrl.buscarDato(sql), 2, , , TriState.True)
        sql = "Select sum(Detraccion) from V_Egresos Where (Estado='Registrado' Or Estado='Modificado') And nlocal='" & local & "' And fecha>='" & f1 & "' And fecha<='" & f2 & " 23:59:59'"
        txtTOTDetraccion.Text = FormatNumber(Math.Round(ctrl.buscarDato(sql), 2), 2, , , TriState.True)
        sql = "Select sum(Retencion) from V_Egresos Where (Estado='Registrado' Or Estado='Modificado') And nlocal='" & local & "' And fecha>='" & f1 & "' And fecha<='" & f2 & " 23:59:59'"
        txtTotRetencion.Text = FormatNumber(Math.Round(ctrl.buscarDato(sql), 2), 2, , , TriState.True)
        sql = "Select sum(Neto) from V_Egresos Where (Estado='Registrado' Or Estado='Modificado') And nlocal='" & local & "' And fecha>='" & f1 & "' And fecha<='" & f2 & " 23:59:59'"
        txtEgresoNeto.Text = FormatNumber(Math.Round(ctrl.buscarDato(sql), 2), 2, , , TriState.True)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click
        Call ExportaExcel()
    End Sub

    Private Sub ExportaExcel()
        Dim c As Integer
        'Creamos un Objeto de Excel
        Dim xlsX As New Microsoft.Office.Interop.Excel.Application()
        Try
            'Creamos un Libro de Excel  nuevo
            Dim Libro As Microsoft.Office.Interop.Excel.Workbook
            Dim Va As Microsoft.Office.Interop.Excel.Worksheet
            Libro = xlsX.Workbooks.Add
            'Creamos una Hoja
            Va = CType(Libro.Worksheets.Add(), Microsoft.Office.Interop.Excel.Worksheet)
            Dim ln As Integer
            'Declaramos e inicializamos  variables de las cantidades de columnas y filas 
            'Que  tiene nuestro Datagriview
            Dim Col As Integer = Me.dgvdatos.ColumnCount
            Dim Fil As Integer = Me.dgvdatos.RowCount
            Me.Cursor = Cursors.WaitCursor 'Cambiamos el Mouse a un icono de espera
            'Recorremos todas las filas, y por cada fila todas las columnas
            'Y vamos escribiendo.
            For c = 1 To Col 'Se cargan los encebezados de columna 
                ' Excel cells are 1-based while grid columns are 0-based; row 1 holds the headers,
                ' so data starts at row 2.
                Va.Cells(1, c) = Me.dgvdatos.Columns(c - 1).Name.ToString
                Va.Cells(1, c).Font.Bold = 1 'Damos formato de negrita a la fuente
                Va.Cells(1, c).HorizontalAlignment = 3 'Alineacion al centro de los encabezados
            Next
            'For para la lectura de las filas del Gridview
            For row As Integer = 0 To Fil - 1
                'columnas del Gridview
                For col1 As Integer = 0 To Col - 1
                    Va.Cells(row + 2, col1 + 1) = Me.dgvdatos.Rows(row).Cells(col1).Value
                    ' Offset from A1 by (row + 1, col1) is the same cell written just above.
                    Va.Range("A1").Offset(row + 1, col1).BorderAround2(1, 2)

                Next
                ln = row
            Next
            Dim strLN As String
            c = 1
            Do While True
                ' Walks down column E from row 2 and stops at the first empty cell or after 10000
                ' rows, formatting column F on each row.
                strLN = Va.Range("E1").Offset(c, 0).Value
                If strLN = "" Then
                    Exit Do
                End If
                ' No decimals, negatives in parentheses, zero shown as a dash.
                Va.Range("F1").Offset(c, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                c = c + 1
                If c > 10000 Then
                    Exit Do
                End If
            Loop
            Va.Columns.AutoFit()
            'La hoja de Excel la hacemos visible
            xlsX.Application.Visible = True
            'Libereamos los objetos
            Va = Nothing
            Libro = Nothing
            xlsX = Nothing
            'Restauramos el mouse
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' 16 shows the critical-error icon.
            Me.Cursor = Cursors.Default
            xlsX.DisplayAlerts = False
            xlsX.Quit()
            MsgBox(ex.Message, 16, "Error al exportar a Excel")
        End Try
    End Sub
End Class
