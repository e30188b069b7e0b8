' Looks up a vehicle's maintenance records by plate and can copy them into a new Excel workbook.
' Two query buttons fill the work-order grid or the activity grid; these share one place on
' screen, so each button shows its own grid and hides the other. The general export then reads
' whichever grid is visible, so a query must run first. A stored procedure returns four result
' sets, which fill both a list box and DgvDatos with the same sections, and a second export copies
' DgvDatos. The plate is placed inside SQL string literals with its single quotes doubled.
Imports System.Data.SqlClient
Public Class frmHistoricoBus
    ''' <summary>
    ''' One instance is shared by btnOts_Click and btnMp_Click, which pass it a target control and a
    ''' finished SQL string.
    ''' </summary>
    Private cls As New clsBd

    ''' <summary>
    ''' Builds the work-order query from three cases: a date range only (box checked, plate blank),
    ''' plate and date range (box checked), or plate only (box unchecked). With the box unchecked
    ''' and a blank plate, the filter becomes placa='', which matches only rows whose plate is
    ''' empty.
    ''' </summary>
    Private Sub btnOts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOts.Click
        Dim sSql As String

        Dim placa As String = txtplaca.Text
        Dim DtFI As Date = DtFInicio.Value.Date
        Dim DtFF As Date = DtFFin.Value.Date

        ' The workshop combo is refilled on every click with distinct workshop names starting with
        ' "Taller". This happens before and apart from the plate and date filters.
        sSql = ("Select Distinct Taller from V_OT where Taller Like 'Taller%'")
        cls.LlenarCBO(CboTaller, sSql)


        sSql = ("Select NroOt,Placa,FechaIng,Km,tipoman,Diagnostico,Taller,estado,comentario from V_OT")
        ' The date pickers are read only here. That is why ChkFecha_CheckedChanged only needs to
        ' enable or disable them.
        If ChkFecha.Checked = True Then
            If placa.Trim = "" Then
                ' The dates are written as yyyyMMdd, which the server reads the same way whatever
                ' the machine's culture. The 00:00 and 23:59 suffixes
                ' stretch the range over whole days.
                sSql = sSql & " Where FechaIng Between '" & Format(DtFI, "yyyyMMdd") & " 00:00' and '" & Format(DtFF, "yyyyMMdd") & " 23:59'  Order by NroOT"
            Else
                ' Doubling quotes keeps a plate such as O'1 as one literal: it is sent as 'O''1'.
                sSql = sSql & " Where placa='" & placa.Replace("'", "''") & "' and FechaIng Between '" & Format(DtFI, "yyyyMMdd") & " 00:00' and '" & Format(DtFF, "yyyyMMdd") & " 23:59'  Order by NroOT"
            End If
        Else
            sSql = sSql & " Where placa='" & placa.Replace("'", "''") & "' Order by NroOT"
        End If

        ' Swapping visibility here decides which grid ExportaExcel will copy.
        DataOts.Visible = True
        DgvActividad.Visible = False

        cls.LLenarGridview(DataOts, sSql)

    End Sub

    ''' <summary>
    ''' Lists the activities for the plate with no date filter, then makes DgvActividad the visible
    ''' grid, so the next export copies it.
    ''' </summary>
    Private Sub btnMp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMp.Click
        Dim sSql As String
        Dim placa As String = txtplaca.Text

        sSql = ("Select OT,FechaOT,FechaTermino,TipoPlan,Sistema,Actividad,Estado from V_OtActividades ")
        sSql = sSql & " Where Placa='" & placa.Replace("'", "''") & "' Order by OT"

        DataOts.Visible = False
        DgvActividad.Visible = True
        cls.LLenarGridview(DgvActividad, sSql)

    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' The export reads whichever of DataOts and DgvActividad is on screen.
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Copies the visible grid into a new workbook and leaves Excel open for the user. Row 1 holds
    ''' the grid's column Names, not their header texts, and grid rows start at sheet row 2.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim i As Integer
        ' Excel is created before the Try, so the Catch can still reach it and quit it.
        Dim aplicacion_excel As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()

        Try
            Dim libros_trabajo As Microsoft.Office.Interop.Excel.Workbook = aplicacion_excel.Workbooks.Add
            Dim hoja_trabajo As Microsoft.Office.Interop.Excel.Worksheet = libros_trabajo.Worksheets.Add()
            Dim JJ As Integer
            Dim Columnas As Integer
            Dim Renglones As Integer

            Dim RW As Integer

            Dim J As Integer
            Dim fecha As String
            ''-----------------

            Dim GridExport As DataGridView = If(DgvActividad.Visible, DgvActividad, DataOts)
            Columnas = GridExport.ColumnCount
            Renglones = GridExport.RowCount

            Me.Cursor = Cursors.WaitCursor

            ' Excel cells are numbered from 1 and grid columns from 0, hence the i - 1.
            For i = 1 To Columnas
                hoja_trabajo.Cells(1, i) = GridExport.Columns(i - 1).Name.ToString()
                hoja_trabajo.Cells(1, i).Font.Bold = 1
                hoja_trabajo.Cells(1, i).HorizontalAlignment = 3
            Next i

            For JJ = 0 To Renglones - 1
                For x = 0 To Columnas - 1
                    ' Cells(JJ + 2, x + 1) and Range("A1").Offset(JJ + 1, x) name the same cell:
                    ' for JJ = 0 and x = 0, both are A2. The border therefore goes on the cell
                    ' just written.
                    hoja_trabajo.Cells(JJ + 2, x + 1) = GridExport.Rows(JJ).Cells(x).Value
                    hoja_trabajo.Range("A1").Offset(JJ + 1, x).BorderAround2(1, 2)
                Next
                RW = JJ
            Next

            ' Scans column N from row 2 down and stops at its first empty cell. For each filled
            ' row it formats column M of that row. Grid values fill only columns 1 to Columnas, so
            ' when the grid has fewer than 14 columns, N2 is empty and the loop ends on its first
            ' pass. An empty cell's value is Nothing, and in VB that compares equal to "".
            For J = 1 To 10000
                fecha = hoja_trabajo.Range("N1").Offset(J, 0).Value
                If fecha = "" Then
                    Exit For
                Else
                    hoja_trabajo.Range("M1").Offset(J, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                End If
            Next

            hoja_trabajo.Columns.AutoFit()
            ' Showing the application hands the unsaved workbook to the user. Clearing the
            ' references below only drops the .NET side; it does not close Excel.
            aplicacion_excel.Application.Visible = True

            hoja_trabajo = Nothing
            libros_trabajo = Nothing
            aplicacion_excel = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' With alerts off, Quit closes Excel without asking to save the half-built workbook.
            aplicacion_excel.DisplayAlerts = False
            aplicacion_excel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub ChkFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFecha.CheckedChanged
        If ChkFecha.Checked = True Then
            DtFInicio.Enabled = True
            DtFFin.Enabled = True
        Else
            DtFInicio.Enabled = False
            DtFFin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends only the start date and the plate to spHistoricoBus; the end date is not used here.
    ''' The results go to two views of the same data: tab-separated lines in ListHistorico and rows
    ''' in DgvDatos.
    ''' </summary>
    Private Sub btnHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorico.Click
        Dim DtFI As String = Format(DtFInicio.Value, "yyyyMMdd")
        Dim placa As String = txtplaca.Text
        Dim I As Integer

        ' The date comes out as yyyyMMdd. For example, 5 March 2024 becomes '20240305'. The plate
        ' gets its single quotes doubled, so the text becomes the procedure's two quoted
        ' arguments.
        Dim parametros As String = ("'" & DtFI & "','" & placa.Replace("'", "''") & "'")

        ' A command text of just the procedure name followed by arguments runs it as an EXEC. The
        ' adapter opens and closes its connection itself during Fill.
        Dim dat As New SqlDataAdapter("spHistoricoBus " + parametros, cadenasql)
        Dim ds = New DataSet
        ' Each result set becomes its own table, read below by position: 0 holds work orders, 1
        ' activities, 2 external services and 3 spare parts. The procedure must return at least
        ' four sets, or the index lookups below throw.
        dat.Fill(ds, "Tablas")

        grupoHistorico.Visible = True

        Dim dtbHistorico As New DataTable
        dtbHistorico = ds.Tables(0)
        Dim dtbMp As New DataTable
        dtbMp = ds.Tables(1)
        Dim dtbServicio As New DataTable
        dtbServicio = ds.Tables(2)
        Dim dtbRepuestos As New DataTable
        dtbRepuestos = ds.Tables(3)

        ' The list box is cleared so repeated clicks replace the history instead of adding to it.
        ' Each section is a title line, a header line, one line per row with the first column
        ' shown as dd/MM/yyyy, and a dash line between sections.
        ListHistorico.Items.Clear()
        ListHistorico.Items.Add("-----REGISRO DE OT'S -----UNIDAD : " & placa)
        ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "MODELO " & Chr(9) & "TALLER" & Chr(9) & Chr(9) & "MOTIVO DE OT ")
        For I = 0 To dtbHistorico.Rows.Count - 1
            ListHistorico.Items.Add(Format(dtbHistorico.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dtbHistorico.Rows(I).Item(1) & Chr(9) & Chr(9) & dtbHistorico.Rows(I).Item(2) & Chr(9) & Chr(9) & dtbHistorico.Rows(I).Item(3) & Chr(9) & dtbHistorico.Rows(I).Item(4))
        Next
        ListHistorico.Items.Add("-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "--------------------------")

        ListHistorico.Items.Add("-----REGISRO DE ACTIVIDADES ----- : " & placa)
        ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "Nº OT" & Chr(9) & Chr(9) & "TIPO PLAN" & Chr(9) & "Nomb Actividad ")
        For I = 0 To dtbMp.Rows.Count - 1
            ListHistorico.Items.Add(Format(dtbMp.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dtbMp.Rows(I).Item(1) & Chr(9) & Chr(9) & dtbMp.Rows(I).Item(2) & Chr(9) & Chr(9) & dtbMp.Rows(I).Item(3) & Chr(9) & Chr(9) & dtbMp.Rows(I).Item(4))
        Next
        ListHistorico.Items.Add("-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "--------------------------")

        ListHistorico.Items.Add("-----SERVICIOS EXTERNOS ----- : " & placa)
        ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "NºPEDIDO" & Chr(9) & "CLIENTE " & Chr(9) & "DESC. DE SERVICIO ")
        For I = 0 To dtbServicio.Rows.Count - 1
            ListHistorico.Items.Add(Format(dtbServicio.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dtbServicio.Rows(I).Item(1) & Chr(9) & Chr(9) & dtbServicio.Rows(I).Item(2) & Chr(9) & Chr(9) & dtbServicio.Rows(I).Item(3) & Chr(9) & Chr(9) & dtbServicio.Rows(I).Item(4))
        Next
        ListHistorico.Items.Add("-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "-----------------------------------------------------------------------------------------" &
                             "--------------------------")

        ListHistorico.Items.Add("-----REPUESTOS CAMBIADOS ----- : " & placa)
        ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "CANTIDAD " & Chr(9) & "REPUESTO ")
        ' Item 3 is printed under CANTIDAD and item 2 under REPUESTO. This is the reverse of the
        ' column order in the result set, and DgvDatos below does the same.
        For I = 0 To dtbRepuestos.Rows.Count - 1
            ListHistorico.Items.Add(Format(dtbRepuestos.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dtbRepuestos.Rows(I).Item(1) & Chr(9) & Chr(9) & dtbRepuestos.Rows(I).Item(3) & Chr(9) & Chr(9) & dtbRepuestos.Rows(I).Item(2))
        Next
        '---------------------------------Fin de llenado de objeto ListHistorico
        'LLenar objeto de GridView DgvDatos

        DgvDatos.Columns.Clear()
        ' Columns are rebuilt on each click, and the sections go in as plain rows in fixed order:
        ' title, header, data, separator. The real header text sits in data rows, so the grid's
        ' own headers are mostly blank.
        DgvDatos.Columns.Add("fec", "")
        DgvDatos.Columns.Add("placa", "")
        DgvDatos.Columns.Add("camp1", "")
        DgvDatos.Columns.Add("camp2", "UNIDAD :")
        DgvDatos.Columns.Add("camp3", "HISTORICO")

        DgvDatos.Rows.Add("-------", "REGISTRO DE OT'S", "-----", "--", "UNIDAD : " & placa)
        DgvDatos.Rows.Add("FECHA   ", "PLACA ", "MODELO ", "TALLER", "MOTIVO DE OT ")
        For I = 0 To dtbHistorico.Rows.Count - 1
            DgvDatos.Rows.Add(Format(dtbHistorico.Rows(I).Item(0), "dd/MM/yyyy"), dtbHistorico.Rows(I).Item(1), dtbHistorico.Rows(I).Item(2), dtbHistorico.Rows(I).Item(3), dtbHistorico.Rows(I).Item(4))
        Next
        DgvDatos.Rows.Add("----------", "-------------", "---------------", "-------------", "----------------------------------------------------------------")


        ''-------------------------------
        '''' TABLA 2--ACTIVIDADES
        DgvDatos.Rows.Add("-------", "REGISTRO DE ACTIVIDADES", "-----", "--", "UNIDAD : " & placa)
        DgvDatos.Rows.Add("FECHA   ", "PLACA ", "Nº OT", "TIPO PLAN", "Nomb Actividad ")
        For I = 0 To dtbMp.Rows.Count - 1
            DgvDatos.Rows.Add(Format(dtbMp.Rows(I).Item(0), "dd/MM/yyyy"), dtbMp.Rows(I).Item(1), dtbMp.Rows(I).Item(2), dtbMp.Rows(I).Item(3), dtbMp.Rows(I).Item(4))
        Next
        DgvDatos.Rows.Add("----------", "-------------", "---------------", "------------", "-----------------------------------------------------------------")


        ''-------------------------------
        '''' TABLA 3--SERVICIOS EXTERNOS
        DgvDatos.Rows.Add("-------", "SERVICIOS EXTERNOS", "-----", "--", "UNIDAD : " & placa)
        DgvDatos.Rows.Add("FECHA   ", "PLACA ", "Nº PEDIDO", "OT", "NOMB ACTIVIDAD ")
        For I = 0 To dtbServicio.Rows.Count - 1
            DgvDatos.Rows.Add(Format(dtbServicio.Rows(I).Item(0), "dd/MM/yyyy"), dtbServicio.Rows(I).Item(1), dtbServicio.Rows(I).Item(2), dtbServicio.Rows(I).Item(3), dtbServicio.Rows(I).Item(4))
        Next
        DgvDatos.Rows.Add("----------", "-------------", "---------------", "--------------", "---------------------------------------------------------------")


        ''-------------------------------
        '''' TABLA 4--CAMBIOS DE REPUESTOS
        DgvDatos.Rows.Add("-------", "CAMBIO DE REPUESTOS", "-----", "UNIDAD : " & placa)
        ' The spare-parts rows supply only four values, so the fifth cell of each stays empty.
        DgvDatos.Rows.Add("FECHA   ", "PLACA ", "CANTIDAD", "NOMB REPUESTO ")
        For I = 0 To dtbRepuestos.Rows.Count - 1
            DgvDatos.Rows.Add(Format(dtbRepuestos.Rows(I).Item(0), "dd/MM/yyyy"), dtbRepuestos.Rows(I).Item(1), dtbRepuestos.Rows(I).Item(3), dtbRepuestos.Rows(I).Item(2))
        Next

    End Sub

    ''' <summary>
    ''' Only hides the history panel; the list and DgvDatos keep their contents until the next
    ''' history query.
    ''' </summary>
    Private Sub btnCerrarH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarH.Click
        grupoHistorico.Visible = False
    End Sub

    ''' <summary>
    ''' Follows the same steps as ExportaExcel but always reads DgvDatos and names the sheet. Sheet
    ''' row 1 gets the column Names fec, placa, camp1 to camp3. The section titles and headers
    ''' arrive as ordinary data rows from row 2 on.
    ''' </summary>
    Private Sub btnexportarH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexportarH.Click
        Dim i As Integer
        Dim aplicacion_excel As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()

        Try
            Dim libros_trabajo As Microsoft.Office.Interop.Excel.Workbook = aplicacion_excel.Workbooks.Add
            Dim hoja_trabajo As Microsoft.Office.Interop.Excel.Worksheet = libros_trabajo.Worksheets.Add()
            Dim JJ As Integer
            Dim Columnas As Integer
            Dim Renglones As Integer

            Dim RW As Integer

            Dim J As Integer
            Dim fecha As String
            ''-----------------
            hoja_trabajo.Name = "Historico Unidad"
            ' DgvDatos always has exactly the five columns added in btnHistorico_Click. Column N
            ' is therefore never filled, and the formatting loop below ends on its first pass.
            Columnas = DgvDatos.ColumnCount
            Renglones = DgvDatos.RowCount

            Me.Cursor = Cursors.WaitCursor

            For i = 1 To Columnas
                hoja_trabajo.Cells(1, i) = DgvDatos.Columns(i - 1).Name.ToString()
                hoja_trabajo.Cells(1, i).Font.Bold = 1
                hoja_trabajo.Cells(1, i).HorizontalAlignment = 3
            Next i

            For JJ = 0 To Renglones - 1
                For x = 0 To Columnas - 1
                    hoja_trabajo.Cells(JJ + 2, x + 1) = DgvDatos.Rows(JJ).Cells(x).Value
                    hoja_trabajo.Range("A1").Offset(JJ + 1, x).BorderAround2(1, 2)
                Next
                RW = JJ
            Next

            For J = 1 To 10000
                fecha = hoja_trabajo.Range("N1").Offset(J, 0).Value
                If fecha = "" Then
                    Exit For
                Else
                    hoja_trabajo.Range("M1").Offset(J, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                End If
            Next

            hoja_trabajo.Columns.AutoFit()
            aplicacion_excel.Application.Visible = True

            hoja_trabajo = Nothing
            libros_trabajo = Nothing
            aplicacion_excel = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The workbook is unsaved, so alerts are turned off first; this stops Quit from
            ' waiting on a save prompt.
            aplicacion_excel.DisplayAlerts = False
            aplicacion_excel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub


End Class
