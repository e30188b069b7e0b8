' Builds a per-bus fuel control report for the chosen date from two grids. The spCtrlD2 results
' fill dgvCombustible and active buses fill Dgvdatos, and a first pass pairs each bus with up to
' two of its fuel rows to set the period's end, start and gallons. Later passes use those two
' dates to count trips and sum programmed fuel through single-value queries, then compute the
' difference. cmdkms adds GPS kilometres for the same periods, and btnexportar copies the grid
' into a new Excel sheet, so both need btnConsultar to have filled the date columns first.
Imports MeltaRel.wsKonexakm
Imports System.Runtime.InteropServices

Public Class frmControlD2

    ''' <summary>
    ''' This one clsBd instance is shared by every handler, and all SQL in the form goes through its
    ''' LLenarGridview and buscarDato methods.
    ''' </summary>
    Private cls As New clsBd


    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim sql, nbus As String
        Dim fechaini As String = Format(dtFecha.Value, "yyyyMMdd")
        Dim cantcomb As Byte
        Dim glsabast As Double
        Dim glsprog As Double
        Dim fechainicial As String
        Dim fechafinal As String
        sql = "spCtrlD2 '" & fechaini & "'"
        cls.LLenarGridview(Me.dgvCombustible, sql)
        ' Padding before taking four characters makes bus numbers sort numerically: '7' becomes
        ' '0007' and sorts before '0012', where plain text order would put '12' first.
        sql = "Select bus_Placa,bus_nro From t_buses Where bus_estado<>'Inactivo' Order by Right('0000' + bus_nro,4)"
        cls.LLenarGridview(Me.Dgvdatos, sql)
        For Each fila As Windows.Forms.DataGridViewRow In Dgvdatos.Rows
            nbus = CStr(fila.Cells("bus").Value)
            ' cantcomb is reset to 1 for each bus. The first matching fuel row, in dgvCombustible
            ' order, sets FechaFinal and the gallons, and the second sets FechaInicial and stops
            ' the scan. A bus with a single match keeps an empty FechaInicial and is skipped by
            ' every later pass.
            cantcomb = 1
            If nbus <> "" Then
                For Each filacomb As Windows.Forms.DataGridViewRow In dgvCombustible.Rows
                    ' dgvCombustible is read by position: column 0 holds the bus, column 1 the
                    ' date and column 2 the gallons.
                    If filacomb.Cells(0).Value = nbus Then
                        If cantcomb = 1 Then
                            fila.Cells("FechaFinal").Value = filacomb.Cells(1).Value
                            fila.Cells("GlsAbastecidos").Value = filacomb.Cells(2).Value
                            cantcomb = 2
                        Else
                            fila.Cells("FechaInicial").Value = filacomb.Cells(1).Value
                            cantcomb = 1
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' Second pass: counts route sheets whose departure lies strictly between the two dates,
        ' with both bounds excluded.
        For Each fila As Windows.Forms.DataGridViewRow In Dgvdatos.Rows

            nbus = CStr(fila.Cells("bus").Value)
            fechainicial = CStr(fila.Cells("FechaInicial").Value)
            If fechainicial <> "" Then
                ' Dates are rewritten as yyyyMMdd HH:mm:ss text so they can be placed inside the
                ' SQL string literal.
                fechainicial = Format(CDate(fila.Cells("FechaInicial").Value), "yyyyMMdd HH:mm:ss")
                fechafinal = CStr(fila.Cells("FechaFinal").Value)
                If fechafinal <> "" Then
                    fechafinal = Format(CDate(fila.Cells("FechaFinal").Value), "yyyyMMdd HH:mm:ss")

                    ' Single quotes in the bus number are doubled so they stay inside the SQL
                    ' string.
                    sql = "Select count(hr_id) from v_hojaruta Where hr_bus='" & Replace(nbus, "'", "''") & "' And Horasalida>'" & fechainicial & "' And horasalida <'" & fechafinal & "'"
                    fila.Cells("Viajes").Value = cls.buscarDato(sql)
                End If
            End If
        Next
        ' Third pass: sums fuel quantities with both bounds included, unlike the trip count above.
        For Each fila As Windows.Forms.DataGridViewRow In Dgvdatos.Rows

            nbus = CStr(fila.Cells("bus").Value)
            fechainicial = CStr(fila.Cells("FechaInicial").Value)
            If fechainicial <> "" Then
                fechainicial = Format(CDate(fila.Cells("FechaInicial").Value), "yyyyMMdd HH:mm:ss")
                fechafinal = CStr(fila.Cells("FechaFinal").Value)
                If fechafinal <> "" Then
                    fechafinal = Format(CDate(fila.Cells("FechaFinal").Value), "yyyyMMdd HH:mm:ss")

                    sql = "Select sum(cantidad) from v_Combustiblebus Where bus='" & Replace(nbus, "'", "''") & "' And fecha>='" & fechainicial & "' And fecha<='" & fechafinal & "'"
                    fila.Cells("GlsProgramados").Value = cls.buscarDato(sql)
                End If
            End If
        Next

        ' Diferencia is abastecidos minus programados, rounded to two places; for example, 50.5
        ' and 48.237 give 2.263, which becomes 2.26.
        For Each fila As Windows.Forms.DataGridViewRow In Dgvdatos.Rows
            glsabast = CDbl(fila.Cells("GlsProgramados").Value)
            glsprog = CDbl(fila.Cells("GlsAbastecidos").Value)
            fila.Cells("Diferencia").Value = Math.Round(glsprog - glsabast, 2)
        Next

    End Sub

    Private Sub Dgvdatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgvdatos.CellContentClick

    End Sub

    ''' <summary>
    ''' For each bus with both dates, asks the GPS service for kilometres over the period by plate
    ''' and also recounts Viajes. It relies on the dates written by btnConsultar.
    ''' </summary>
    Private Sub cmdkms_Click(sender As Object, e As EventArgs) Handles cmdkms.Click


        Dim sql As String
        ' One service client is created per click and reused for every row.
        Dim dkms As New wsKonexakm.KonexaTrackServiceIntegracionSoapClient()
        Dim lsIden As String = "YOUR_USER_ID"
        Dim lsClave As String = "YOUR_PASSWORD"
        Dim lsIdOrg As String = "YOUR_ORG_ID"

        Dim dt As System.Data.DataTable


        Dim ini As String
        Dim fin As String
        Dim nbus As String
        Dim placa As String
        For Each fila As Windows.Forms.DataGridViewRow In Dgvdatos.Rows
            nbus = CStr(fila.Cells("bus").Value)
            ini = CStr(fila.Cells("FechaInicial").Value)
            placa = CStr(fila.Cells("Placa").Value)
            If ini <> "" Then
                ini = Format(CDate(fila.Cells("FechaInicial").Value), "yyyyMMdd HH:mm:ss")
                fin = CStr(fila.Cells("FechaFinal").Value)
                If fin <> "" Then
                    fin = Format(CDate(fila.Cells("FechaFinal").Value), "yyyyMMdd HH:mm:ss")
                    sql = "Select count(hr_id) from v_hojaruta Where hr_bus='" & Replace(nbus, "'", "''") & "' And Horasalida>'" & ini & "' And horasalida <'" & fin & "'"
                    ' Under Mono a service call made with the window's synchronization context can wait until its timeout
                    Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
                    ' The service gets the same yyyyMMdd HH:mm:ss strings that the SQL uses.
                    dt = dkms.gps_data_kilometraje(lsIden, lsClave, lsIdOrg, placa, ini, fin)
                    If dt.Rows.Count > 0 Then
                        ' The returned table is bound to DataGridView1 so its column 4 can be read
                        ' on the current cell's row.
                        DataGridView1.DataSource = dt
                        fila.Cells("Kms").Value = DataGridView1.Item(4, DataGridView1.CurrentCell.RowIndex).Value
                    End If

                    ' Viajes is recomputed with the same strict-bounds query as btnConsultar.
                    fila.Cells("Viajes").Value = cls.buscarDato(sql)
                End If

            End If

        Next
    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click

        Dim i As Integer

        ' Excel is started at declaration, before the Try, so the Catch can quit this instance.
        Dim oExcel As New Microsoft.Office.Interop.Excel.Application
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

        Try

            oBook = oExcel.Workbooks.Add
            oSheet = oBook.Worksheets.Add
            Dim columnCount As Integer = Dgvdatos.ColumnCount
            Dim rowCount As Integer = Dgvdatos.RowCount

            Cursor = Cursors.WaitCursor

            ' colIndex counts sheet rows rather than columns: row 1 is the header, and grid row n
            ' goes to sheet row n+1.
            Dim colIndex As Integer = 1
            Dim rowindex As Integer = 0
            For Each row As Windows.Forms.DataGridViewRow In Dgvdatos.Rows
                ' The header is written only on the first iteration. With an empty grid, nothing
                ' is written at all.
                If colIndex = 1 Then        'Si es la primera fila, entonces crear la cebecera
                    oSheet.Cells(colIndex, 1) = "Placa"
                    oSheet.Cells(colIndex, 2) = "Bus"
                    oSheet.Cells(colIndex, 3) = "Viajes"
                    oSheet.Cells(colIndex, 4) = "Kms/gps"
                    oSheet.Cells(colIndex, 5) = "GlsAbastecido"
                    oSheet.Cells(colIndex, 6) = "GlsProgramado"
                    oSheet.Cells(colIndex, 7) = "Diferencia"
                    oSheet.Cells(colIndex, 8) = "FechaInicio"
                    oSheet.Cells(colIndex, 9) = "FechaFinal"
                End If
                oSheet.Cells(colIndex + 1, 1) = row.Cells("Placa").Value
                oSheet.Cells(colIndex + 1, 2) = row.Cells("Bus").Value
                oSheet.Cells(colIndex + 1, 3) = row.Cells("Viajes").Value
                oSheet.Cells(colIndex + 1, 4) = row.Cells("Kms").Value
                oSheet.Cells(colIndex + 1, 5) = row.Cells("GlsAbastecidos").Value
                oSheet.Cells(colIndex + 1, 6) = row.Cells("GlsProgramados").Value
                oSheet.Cells(colIndex + 1, 7) = row.Cells("Diferencia").Value
                oSheet.Cells(colIndex + 1, 8) = row.Cells("FechaInicial").Value
                oSheet.Cells(colIndex + 1, 9) = row.Cells("FechaFinal").Value


                colIndex = colIndex + 1
            Next


            oSheet.Rows.Font.Bold = 1
            oSheet.Rows.HorizontalAlignment = 3

            For i = 1 To 10000
                Dim texto As String = CStr(oSheet.Range("H1").Offset(i, 0).Value)
                If texto = "" Then Exit For

                oSheet.Range("H1").Offset(i, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"


                oSheet.Range("H1").Offset(i, 1).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"

                oSheet.Range("H1").Offset(i, 2).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"

            Next


            oSheet.Columns.AutoFit() 'Autoamtico asignar ancho e cada celda

            With oSheet.PageSetup
                .ScaleWithDocHeaderFooter = True
                .AlignMarginsHeaderFooter = True
                .Zoom = 90  'Porcencaje de zoom

            End With

            ' The workbook is left open and visible for the user. Clearing the references
            ' afterwards does not close Excel.
            oExcel.Application.Visible = True 'Esto hace que se visualice el libro

            oSheet = Nothing
            oBook = Nothing
            oExcel = Nothing
            Cursor = Cursors.Default 'cambiar de cursor


        Catch ex As Exception
            ' On any failure, Excel is quit with alerts off so no save prompt blocks the close,
            ' and then the message is shown.
            Cursor = Cursors.Default
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

    ''' <summary>
    ''' Closes only this form.
    ''' </summary>
    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
