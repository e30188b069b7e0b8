' Builds summaries of additional-service amounts for a date range and shows them in
' DgvAdicionales, with a running total in TextBox1 and an export to Excel. Each radio button
' writes its own grouped SQL over V_ServicioAdicional into cad, then hands the text and the grid
' to cls.LLenarGridview, and finally calls Calcular to total the Importe column. The date pickers
' copy their dates into desde and hasta, which every query reads. When xnivel is below 6, Load
' looks up the user's sede into local, and the queries add that sede as a filter. Double-clicking
' a cell drills down by the clicked column's header.
Imports System.Data.SqlClient
Public Class FrmResAdicionales
    ''' <summary>
    ''' Holds the last SQL text built. It is shared by every handler and overwritten on each query.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd
    ''' <summary>
    ''' Kept in step with the pickers by their ValueChanged handlers. Queries read these fields, not
    ''' the pickers.
    ''' </summary>
    Dim desde, hasta As Date
    ''' <summary>
    ''' The user's sede, with single quotes already doubled so it can be placed inside a SQL
    ''' literal. It stays empty unless Load ran with xnivel below 6.
    ''' </summary>
    Dim local As String = ""
    Dim numreg As Integer

    ''' <summary>
    ''' Adds up the Importe column of every grid row. Every query in this form aliases a column as
    ''' Importe, so the lookup by name always has a target.
    ''' </summary>
    Private Sub Calcular()
        numreg = DgvAdicionales.Rows.Count
        Dim i As Integer
        Dim Valor As Double
        Dim Suma As Double
        For i = 0 To numreg - 1
            ' The queries return Importe as text from Format(..., 'G', 'en-us'), which uses a
            ' period as the decimal mark and no grouping. Val reads that form directly, so
            ' "1234.5" becomes 1234.5.
            Valor = Val(DgvAdicionales.Rows(i).Cells("Importe").Value.ToString)
            Suma = Suma + Valor
        Next

        DgvAdicionales.Columns("Importe").DefaultCellStyle.Format = "###,###.00"
        DgvAdicionales.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' Suma starts at zero, so an empty grid shows 0.00. With digit grouping on, amounts of
        ' 1234.5 and 10 show as 1,244.50 under an en-US culture.
        TextBox1.Text = FormatNumber(Suma, 2, , TriState.True, TriState.True)
    End Sub

    ''' <summary>
    ''' Turns a date into an eight-digit year-month-day string with no separators, fixed by the
    ''' invariant culture. This keeps the SQL literal the same whatever the machine's regional
    ''' settings.
    ''' </summary>
    Private Function FechaSql(f As Date) As String
        Return f.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub RdBSede_CheckedChanged(sender As Object, e As EventArgs) Handles RdBSede.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set. This
        ' guard makes only the newly checked option run its query.
        If RdBSede.Checked.Equals(True) Then
            ' Unbinds the previous result before the grid is refilled with a different column set.
            DgvAdicionales.DataSource = Nothing
            ' Below level 6, the same query is restricted to the sede in local. Otherwise it
            ' covers every sede.
            If xnivel < 6 Then
                ' Sums the amounts per sede within the inclusive Between range of desde to hasta.
                cad = "Select SerAdd_sede as Sede,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by SerAdd_sede order by SerAdd_sede"
            Else
                cad = "Select SerAdd_sede as Sede,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by SerAdd_sede order by SerAdd_sede"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdBCliente_CheckedChanged(sender As Object, e As EventArgs) Handles RdBCliente.CheckedChanged
        If RdBCliente.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per client, ordered by client name.
                cad = "Select clicorp_nombre as Cliente,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by clicorp_nombre order by clicorp_nombre"
            Else
                cad = "Select clicorp_nombre as Cliente,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by clicorp_nombre order by clicorp_nombre"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdBSeCli_CheckedChanged(sender As Object, e As EventArgs) Handles RdBSeCli.CheckedChanged
        If RdBSeCli.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per sede and client pair, ordered by both.
                cad = "Select SerAdd_sede as Sede, clicorp_nombre as Cliente, Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by SerAdd_sede,clicorp_nombre Order by SerAdd_sede,clicorp_nombre"
            Else
                cad = "Select SerAdd_sede as Sede, clicorp_nombre as Cliente, Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by SerAdd_sede,clicorp_nombre Order by SerAdd_sede,clicorp_nombre"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdBPersona_CheckedChanged(sender As Object, e As EventArgs) Handles RdBPersona.CheckedChanged
        If RdBPersona.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per staff entry held in Emp_Datos.
                cad = "Select Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by Emp_Datos order by Emp_datos"
            Else
                cad = "Select Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by Emp_Datos order by Emp_datos"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdBCliPer_CheckedChanged(sender As Object, e As EventArgs) Handles RdBCliPer.CheckedChanged
        If RdBCliPer.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per client and staff pair, ordered by client only.
                cad = "Select clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by clicorp_nombre,Emp_Datos order by clicorp_nombre"
            Else
                cad = "Select clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by clicorp_nombre,Emp_Datos order by clicorp_nombre"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdBSePer_CheckedChanged(sender As Object, e As EventArgs) Handles RdBSePer.CheckedChanged
        If RdBSePer.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per sede and staff pair, ordered by sede.
                cad = "Select SerAdd_sede as Sede,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by  SerAdd_sede,Emp_Datos order by SerAdd_sede"
            Else
                cad = "Select SerAdd_sede as Sede,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by  SerAdd_sede,Emp_Datos order by SerAdd_sede"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub
    Private Sub RdbSeCliPer_CheckedChanged(sender As Object, e As EventArgs) Handles RdbSeCliPer.CheckedChanged
        If RdbSeCliPer.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Sums the amounts per sede, client and staff member. No Order by is given, so row
                ' order is left to the database.
                cad = "Select SerAdd_sede as Sede,clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by  SerAdd_sede,clicorp_nombre,Emp_Datos"
            Else
                cad = "Select SerAdd_sede as Sede,clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by  SerAdd_sede,clicorp_nombre,Emp_Datos"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub

    Private Sub RdBDetalle_CheckedChanged(sender As Object, e As EventArgs) Handles RdBDetalle.CheckedChanged
        If RdBDetalle.Checked.Equals(True) Then
            DgvAdicionales.DataSource = Nothing
            If xnivel < 6 Then
                ' Adds the service date to the grouping, which gives one row per sede, client,
                ' staff member and date.
                cad = "Select SerAdd_sede as Sede,clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe ,SerAdd_fecha as Fecha  from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by  SerAdd_sede,clicorp_nombre,Emp_Datos,SerAdd_fecha"
            Else
                cad = "Select SerAdd_sede as Sede,clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe ,SerAdd_fecha as Fecha  from V_ServicioAdicional Where SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by  SerAdd_sede,clicorp_nombre,Emp_Datos,SerAdd_fecha"
            End If
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub

    Private Sub FrmResAdicionales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fecha As Date
        ' Sets the default range to the current month. The first day is built here, and the last
        ' day is found below by moving one month ahead and stepping back one day.
        fecha = New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)
        ' Assigning the pickers raises ValueChanged when the value actually changes, and that is
        ' what stores desde and hasta. If a picker already held this value, no event fires and the
        ' field keeps its earlier value.
        DtpDesde.Value = fecha
        Dim ff As Date
        ff = fecha.AddMonths(1).AddDays(-1)
        DtpHasta.Value = ff
        ' Only users below level 6 get an automatic first load. Other users see an empty grid
        ' until they pick a radio option.
        If xnivel < 6 Then
            Dim codigo As Integer
            ' Maps xus_id to an employee id, doubling quotes so the value stays inside the
            ' literal.
            cad = "Select emp_id from T_PRIVEMPLEADO where privemp_id='" & Replace(CStr(xus_id), "'", "''") & "'"
            codigo = cls.buscarCodigo(cad)
            cad = "Select Nomlocal from V_Empleados where emp_id=" & codigo
            ' Reads the employee's sede and doubles its quotes before storing it. Every later
            ' query embeds local directly.
            local = Replace(cls.buscarDatostr(cad), "'", "''")
            DgvAdicionales.DataSource = Nothing
            ' Builds the same per-sede summary as the Sede option, so the first view matches that
            ' choice.
            cad = "Select SerAdd_sede as Sede,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where  SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' and SerAdd_sede= '" & local & "' Group by SerAdd_sede order by SerAdd_sede"
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Calcular()
        End If
    End Sub

    Private Sub DtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles DtpDesde.ValueChanged
        ' Drops the time of day so the date fits FechaSql's date-only literal.
        desde = DtpDesde.Value.Date
    End Sub

    Private Sub DtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles DtpHasta.ValueChanged
        hasta = DtpHasta.Value.Date
    End Sub

    ''' <summary>
    ''' Drills down from the double-clicked cell. The header text of that cell's column picks the
    ''' next query, and the cell's value becomes the filter.
    ''' </summary>
    Private Sub DgvAdicionales_DoubleClick(sender As Object, e As EventArgs) Handles DgvAdicionales.DoubleClick
        If DgvAdicionales.CurrentCell Is Nothing Then Exit Sub
        ' Se manda obtener el nombre de la columma recogiendo el indice de la columna de donde ocurre el DoubleClick
        Dim columna = DgvAdicionales.CurrentCellAddress.X
        Dim celda As String = DgvAdicionales.Columns(columna).HeaderText
        ' The clicked value is put into SQL text, so its quotes are doubled first.
        Dim fila As String = Replace(CStr(DgvAdicionales.CurrentCell.Value), "'", "''")
        ' Clicking a sede lists that sede's clients. No level filter is added here; the filter is
        ' the clicked sede itself.
        If celda = "Sede" Then
            DgvAdicionales.DataSource = Nothing
            cad = "Select clicorp_nombre as Cliente,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where SerAdd_sede ='" & fila & "' and SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by clicorp_nombre order by clicorp_nombre"
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End If
        ' Clicking a client lists its amounts per staff member. Below level 6, the results stay
        ' limited to the user's own sede.
        If celda = "Cliente" Then
            DgvAdicionales.DataSource = Nothing
            cad = "Select clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe from V_ServicioAdicional Where clicorp_nombre='" & fila & "'" & If(xnivel < 6, " and SerAdd_sede= '" & local & "'", "") & " and SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by clicorp_nombre,Emp_Datos order by clicorp_nombre"
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End If
        ' Clicking a staff entry shows dated detail rows for that person, with the same sede limit
        ' below level 6.
        If celda = "Personal" Then
            DgvAdicionales.DataSource = Nothing
            cad = "Select SerAdd_sede as Sede,clicorp_nombre as Cliente,Emp_Datos as Personal,Format(Sum(SerAdd_importe), 'G', 'en-us') as Importe ,SerAdd_fecha as Fecha  from V_ServicioAdicional Where  Emp_Datos='" & fila & "'" & If(xnivel < 6, " and SerAdd_sede= '" & local & "'", "") & " and  SerAdd_Fecha Between '" & FechaSql(desde) & " ' and '" & FechaSql(hasta) & "' Group by  SerAdd_sede,clicorp_nombre,Emp_Datos,SerAdd_fecha"
            cls.LLenarGridview(DgvAdicionales, cad)
            DgvAdicionales.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End If
        ' Runs even when the header matched no branch, such as Importe or Fecha. In that case the
        ' unchanged grid is simply totalled again.
        Calcular()
    End Sub

    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Copies the current grid into a new Excel workbook through COM interop, adds a total line,
    ''' then shows Excel to the user.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim i As Integer
        'Lanza Exportación a Excel
        Dim exApp As New Microsoft.Office.Interop.Excel.Application

        Try
            'Añadimos el libro al programa
            Dim exLibro As Microsoft.Office.Interop.Excel.Workbook = exApp.Workbooks.Add
            'Creamos una nueva hoja
            Dim exExcel As Microsoft.Office.Interop.Excel.Worksheet = exLibro.Worksheets.Add()
            Dim ColumnCount As Integer = DgvAdicionales.ColumnCount
            Dim RowCount As Integer = DgvAdicionales.RowCount
            Dim lin As Integer
            'ponemos el cursos en modo espera
            Me.Cursor = Cursors.WaitCursor
            ' Row 1 holds the grid column names (Name, not HeaderText) in bold. Excel cells are
            ' indexed from 1, which is why i - 1 is used to read the grid.
            For i = 1 To ColumnCount

                exExcel.Cells(1, i) = DgvAdicionales.Columns(i - 1).Name.ToString
                exExcel.Cells(1, i).Font.Bold = 1
                exExcel.Cells(1, i).HorizontalAlignment = 3
            Next
            Dim NFila As Integer
            For NFila = 0 To RowCount - 1

                For NCol = 0 To ColumnCount - 1

                    ' Grid row NFila goes to sheet row NFila + 2, below the header. The Offset on
                    ' A1 on the next line addresses that same cell to put a border around it.
                    exExcel.Cells(NFila + 2, NCol + 1) = DgvAdicionales.Rows(NFila).Cells(NCol).Value
                    exExcel.Range("A1").Offset(NFila + 1, NCol).BorderAround2(Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)

                Next
                ' Ends as RowCount - 1. With no rows it stays at zero.
                lin = NFila
            Next
            ' Walks down column B from row 2 and stops at the first empty cell. An empty cell
            ' returns Nothing, which VB treats as equal to "". Columns B to E of each such row get
            ' an accounting number format, with at most 10000 rows checked.
            For NFila = 1 To 10000

                Dim Valor As String = exExcel.Range("B1").Offset(NFila, 0).Value
                If Valor = "" Then Exit For

                exExcel.Range("B1").Offset(NFila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                exExcel.Range("C1").Offset(NFila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                exExcel.Range("D1").Offset(NFila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                exExcel.Range("E1").Offset(NFila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next

            ' Places the total two blank rows under the data. With 3 rows, lin is 2, the data
            ' fills rows 2 to 4, and the offset lin + 4 from A1 puts "Total :" on row 7.
            exExcel.Range("A1").Offset(lin + 4, 0).Value = "Total :"
            ' Reads back the formatted total from TextBox1 and writes it next to the label.
            exExcel.Range("B1").Offset(lin + 4, 0).Value = FormatNumber(TextBox1.Text, 2, , TriState.True, )

            exExcel.Columns.AutoFit()

            'Mostramos la Hoja Excel
            exApp.Application.Visible = True

            exExcel = Nothing
            exLibro = Nothing
            exApp = Nothing
            'dejamos el cursor en su estado habitual
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, vbCritical, "Error al exportar a Excel")
            ' Closes the Excel instance on failure. DisplayAlerts is turned off so Quit does not
            ' stop to ask about saving the unsaved workbook.
            If exApp IsNot Nothing Then
                exApp.DisplayAlerts = False
                exApp.Quit()
            End If
        End Try

    End Sub

End Class
