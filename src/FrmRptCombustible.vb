''' <summary>
''' Lets the user filter fuel consumption rows from V_Petroleo by date range, plate and provider,
''' shows them in DgvConsumos, and copies that grid into a new Excel workbook. On load, the plate
''' combo is filled with distinct plates. The query button builds a WHERE clause from three text
''' fragments and hands the SQL to clsBd to fill the grid. The export button starts Excel only when
''' the grid has rows. The shared field cad carries the SQL for both the load and the query calls.
''' </summary>
Public Class FrmRptCombustible
    Private cls As New clsBd
    ''' <summary>
    ''' Holds the most recent SQL text; the load and query handlers each overwrite it before calling
    ''' cls.
    ''' </summary>
    Private cad As String
    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
        Dim Desde = DtpDesde.Value
        Dim Hasta = DtpHasta.Value
        Dim Desde2, Hasta2 As String
        ' Single quotes are doubled so a value such as O'X stays inside the SQL string literal.
        Dim BusPlaca = CboPlaca.Text.Replace("'", "''")
        Dim BusProve = CboBuscaProvedor.Text.Replace("'", "''")
        ' The 8-digit yyyyMMdd text is read by SQL Server as a date whatever the language
        ' settings.
        Desde2 = Format(DtpDesde.Value, "yyyyMMdd")
        Hasta2 = Format(DtpHasta.Value, "yyyyMMdd")
        Dim parte1, parte2, parte3 As String
        '--PARA FECHAS
        If Desde <> "01/01/1900" Or Hasta <> "01/01/1900" Then
            If Desde > Hasta Then
                MsgBox("Corregir Fecha", MsgBoxStyle.Information, "Error de Fecha")
                Exit Sub
            Else
                ' Adding 23:59:59 to the upper bound makes the range cover the whole final day.
                parte1 = " Fecha BETWEEN '" & Desde2 & "' AND '" & Hasta2 & " 23:59:59'"
            End If
        Else
            parte1 = ""
        End If
        '--PARA FILTRAR POR PLACA
        If BusPlaca <> "" Then
            ' A leading AND is added only when a date fragment comes before Placa.
            If parte1 = "" Then
                parte2 = " Placa='" & BusPlaca & "'"
            Else
                parte2 = " AND Placa='" & BusPlaca & "'"
            End If
        Else
            parte2 = ""
        End If
        '--PARA FILTRAR POR PROVEEDOR
        If BusProve <> "" Then
            If parte2 = "" Then
                parte3 = " and Proveedor='" & BusProve & "'"
            Else
                parte3 = " AND Proveedor='" & BusProve & "'"
            End If
        Else
            parte3 = ""
        End If
        ' When all three fragments are empty, no query is sent and the user is prompted instead.
        If parte1 = "" And parte2 = "" And parte3 = "" Then
            MsgBox("Ingrese datos para realizar su consulta", MsgBoxStyle.Information, "Faltan Datos")
        Else
            ' The fragments follow "Where" directly; style 108 turns Hora into hh:mm:ss text.
            cad =
                 "Select pet_id," &
                 "Fecha," &
                 "CONVERT(VARCHAR(10), Hora, 108) as Hora," &
                 "Bus,Placa,TipoDocumento,NumDoc,Cantidad,Precio,Importe,Proveedor,Usuario,CCostos,Km " &
                 "From V_Petroleo Where" & parte1 & parte2 & parte3 & " order by Fecha ASC"
            cls.LLenarGridview(DgvConsumos, cad)
        End If

    End Sub

    Private Sub FrmRptCombustible_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Distinct lists each plate once in the combo.
        cad = "Select Distinct Placa From V_Petroleo"
        cls.LlenarCBO(CboPlaca, cad)
    End Sub
    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        ' This check keeps Excel from starting for an empty grid.
        If DgvConsumos.Rows.Count > 0 Then
            ExportaExcel()
        End If
    End Sub

    Private Sub ExportaExcel()
        Dim Contador As Integer
        ' Excel is created before the Try block so that the Catch can still reach it and quit it.
        Dim App As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application

        Try
            'carga el libro de trabajo 
            Dim libros_trabajo As Microsoft.Office.Interop.Excel.Workbook
            libros_trabajo = App.Workbooks.Add
            'asigno el libro de trabajo a la hoja de calculo que yo quiero 
            Dim NuevaHoja As Microsoft.Office.Interop.Excel.Worksheet
            NuevaHoja = libros_trabajo.Worksheets.Add()
            Dim UltimaFila As Integer

            ' VARIABLE PARA cuenta las columnas y filas del datagridview
            Dim colum As Integer = DgvConsumos.ColumnCount
            Dim fila As Integer = DgvConsumos.RowCount
            Cursor = Cursors.WaitCursor
            ' recorre las columnas del datagrid y se las pasa al libro de excel 
            For Contador = 1 To colum
                ' Sheet cells start at 1 and grid columns start at 0, hence Contador - 1; row 1
                ' holds the headers.
                NuevaHoja.Cells(1, Contador) = DgvConsumos.Columns(Contador - 1).Name.ToString
                NuevaHoja.Cells(1, Contador).Font.Bold = 1
                NuevaHoja.Cells(1, Contador).HorizontalAlignment = 3
            Next Contador

            '' recorre las filas del datagrid y se las pasa al libro de excel
            For Contador1 As Integer = 0 To fila - 1
                For Contador2 As Integer = 0 To colum - 1
                    ' Grid row r goes to sheet row r + 2, below the headers; for example, grid row
                    ' 0 lands in row 2.
                    NuevaHoja.Cells(Contador1 + 2, Contador2 + 1) = DgvConsumos.Rows(Contador1).Cells(Contador2).Value
                    ' Offsetting A1 by (r + 1, c) reaches the cell just written, so each data cell
                    ' gets its own border.
                    NuevaHoja.Range("A1").Offset(Contador1 + 1, Contador2).BorderAround2(1)
                Next
                UltimaFila = Contador1
            Next

            ' Autoajusta las columnas de la hoja de calculo 
            For Contador = 1 To 10000
                Dim Texto As String = NuevaHoja.Range("A1").Offset(Contador, 0).Value
                If Texto = "" Then Exit For
            Next
            NuevaHoja.Columns.AutoFit()

            ' hace visible el libro para el usuario 
            App.Application.Visible = True

            'libero los objetos para ahorrar memoria 
            NuevaHoja = Nothing
            libros_trabajo = Nothing
            ' Clearing these references does not close Excel; the workbook stays open and visible
            ' for the user.
            App = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            If App IsNot Nothing Then
                ' With alerts turned off, Quit closes the unsaved workbook without a save prompt.
                App.DisplayAlerts = False
                App.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

End Class
