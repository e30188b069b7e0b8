' Builds an on-screen valued inventory ledger for one article and warehouse, and exports it to
' Excel. The article record is picked from a combo and stored in LblExistencia as pipe-separated
' text, which btnObtenr parses. btnObtenr writes header lines into ListHistorico and loads
' dgvKardex from V_Kardex, placing a computed opening-balance row ahead of the period rows. Grid
' edits pass from EditingControlShowing to CellEndEdit to the save routine, which writes to
' inventario or Kardex and sets rKardex, so the next btnObtenr click rebuilds the Kardex rows
' first. ExportaExcel copies the header and grid, and BtnExportaTodo writes one block per article
' of a category.
Imports Microsoft.Office.Interop
Public Class FrmKardex
    ''' <summary>
    ''' Every query and update in the form goes through this one instance.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared SQL text for the load, edit and save routines; btnObtenr and BtnExportaTodo declare
    ''' their own local cad instead.
    ''' </summary>
    Dim cad As String
    Dim miDataTable2 As New DataTable
    ''' <summary>
    ''' Set to True after any saved grid edit; btnObtenr reads it, rebuilds the stored Kardex rows,
    ''' and clears it again.
    ''' </summary>
    Dim rKardex As Boolean = False
    ''' <summary>
    ''' The text box the grid is editing at the moment, captured in EditingControlShowing; the save
    ''' routine reads the typed value from it after the edit ends.
    ''' </summary>
    Dim dText As DataGridViewTextBoxEditingControl = Nothing
    Private Sub btnObtenr_Click(sender As Object, e As EventArgs) Handles btnObtenr.Click
        ' Fields follow the concatenation in CboExistencia_SelectedIndexChanged: 0 art_id, 1
        ' Codigo, 2 Articulo, 3 ClaseCatego, 4 UMedida, 5 both accounts, 6 CodTrib. An empty label
        ' gives a one-element array.
        Dim dts As String() = LblExistencia.Text.Split(CChar("|"))
        Dim cad As String
        Dim fecini, fecfin As String
        ' Val skips the leading spaces that STR puts before the id; with an empty label the id
        ' becomes 0.
        Dim ArtId As Integer = Val(dts(0))
        ' The warehouse id is looked up by the combo's display name, with single quotes doubled to
        ' keep the literal intact.
        Dim almId As String = cls.buscarCodigo("Select Loc_id From Locales Where Loc_Nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'")

        ' Pending edits are applied before reading: stored rows from the start date on are
        ' deleted, then sprKardex regenerates them.
        If rKardex Then
            Dim fecinv As Date = dtfecha1.Value.Date
            ' Rows of every type except 16 are removed from the start date inclusive.
            cad = "delete KArdex where kard_tipoInv_id <>16 and kard_prod_id =" & ArtId & " and kard_fecha>='" & Format(fecinv, "yyyyMMdd") & "'"
            cls.actualizaDato(cad)
            ' Type-16 rows are removed only strictly after the start date, so a type-16 row dated
            ' exactly on the start date survives the rebuild.
            cad = "delete Kardex Where kard_tipoInv_id=16 and kard_prod_id =" & ArtId & " and kard_fecha>'" & Format(fecinv, "yyyyMMdd") & "'"
            cls.actualizaDato(cad)
            ' The procedure gets the article and the day before the start. For example, a start on
            ' the 10th passes the 9th.
            cls.GuardarDatos("sprKardex " & ArtId & "," & Format((fecinv.AddDays(-1)), "yyyyMMdd"))
            rKardex = False
        End If
        ListHistorico.Items.Clear()
        ' With fewer than six label fields, dts(5) below throws; the message is shown, and the
        ' grid is still loaded afterwards.
        Try
            ListHistorico.Items.Add("FORMATO 13.1: REGISTRO DE INVENTARIO PERMANENTE VALORIZADO - DETALLE DEL INVENTARIO VALORIZADO")
            ListHistorico.Items.Add("")
            ' The month name comes from the current culture's formatting.
            ListHistorico.Items.Add("PERIODO" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & Format(dtfecha1.Value, "MMMM yyyy"))
            ListHistorico.Items.Add("NRO. RUC" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & "20000000001")
            ListHistorico.Items.Add("APELLIDOS Y NOMBRES, DENOMINACION O RAZON SOCIAL" & vbTab & vbTab & " : " & "EMPRESA MODELO S.A.C.")
            ListHistorico.Items.Add("ESTABLECIMIENTO(1)" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & "01")
            ' Seven fields means a complete article record; otherwise only the captions are
            ' listed.
            If dts.Length = 7 Then
                ListHistorico.Items.Add("CODIGO DE LA EXISTENCIA" & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & dts(1).ToString)
                ListHistorico.Items.Add("TIPO(TABLA 5)" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & dts(3).ToString & vbTab & "Cod. Tributario (" & dts(6).ToString & ")")
                ListHistorico.Items.Add("DESCRIPCION" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & dts(2).ToString)
                ListHistorico.Items.Add("CODIGO DE LA UNIDAD DE MEDIDA(TABLA 6)" & vbTab & vbTab & vbTab & vbTab & " : " & dts(4).ToString)

            Else
                ListHistorico.Items.Add("CODIGO DE LA EXISTENCIA")
                ListHistorico.Items.Add("TIPO(TABLA 5)")
                ListHistorico.Items.Add("DESCRIPCION")
                ListHistorico.Items.Add("CODIGO DE LA UNIDAD DE MEDIDA(TABLA 6)")
            End If
            ListHistorico.Items.Add("METODO DE VALUACION" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : PROMEDIO")
            ' Field 5 holds the debit and credit accounts joined by a backslash, so it stays one
            ' pipe-separated field.
            ListHistorico.Items.Add("CUENTAS  CONTABLE" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " : " & dts(5).ToString)
        Catch ex As Exception
            MsgBox("Verificar Registro de Existencia Faltan Datos", MsgBoxStyle.Information, "Error Registro Datos")
        End Try
        Dim saldoinic, costoini, CostoTotini As Double
        Dim miDataTable1 As New DataTable
        fecini = Format(dtfecha1.Value, "yyyyMMdd")
        ' One day is added and kept out of the range, so rows with a time part on the end date
        ' still fall inside. For example, an end on the 31st reads up to the 1st of the next month.
        fecfin = Format(dtfecha2.Value.AddDays(1), "yyyyMMdd")

        Dim fecInicio As String = Format(dtfecha1.Value.AddDays(-1), "dd/MM/yyyy")
        ' The latest movement before the start date gives the opening balance. kard_id desc breaks
        ' ties between rows on the same date, so the last-inserted movement of that day wins.
        cad = "Select top 1 CantTotal,PrecioProm,TotalProm from V_Kardex where art_id=" & ArtId & " and Loc_id=" & almId & " and Fecha<'" & fecini & "' order by Fecha desc,kard_id desc"
        miDataTable1 = cls.LlenarDT(cad)
        ' An article with no earlier movement in this warehouse opens at zero quantity and zero
        ' cost.
        If miDataTable1.Rows.Count = 0 Then
            saldoinic = 0
            costoini = 0
            CostoTotini = 0
        Else
            ' Column order is CantTotal, PrecioProm, TotalProm, matching the select above.
            saldoinic = CType(miDataTable1(0)(0), Double)
            costoini = CType(miDataTable1(0)(1), Double)
            CostoTotini = CType(miDataTable1(0)(2), Double)
        End If
        ' A one-row synthetic line, dated the day before the start, carries the opening balances
        ' into the grid. Its kard_id and TipoMov come from whichever row the unfiltered V_Kardex
        ' returns first.
        cad = "Select top 1 0 as nro,'" & fecInicio & "' AS fecha ,'' AS tpdocSunat,'' as Documento,'' as tpOperacion,'Saldo al: " & fecInicio & "' as Descripcion,0 as CantE,0 as PrecioUe,0 as TotalEnt,0 as CantSal,0 as PrecioSal,0 as TotalSal," & saldoinic & " as CantTotal," & costoini & " as PrecioProm," & CostoTotini & " as TotalProm,kard_id,TipoMov from V_Kardex UNION "
        ' ROW_NUMBER numbers the period rows from 1, and the opening row is 0. The final Order by
        ' Fecha sorts the whole union.
        cad = cad & " Select ROW_NUMBER() OVER (Order by art_id) as nro,Fecha,tpdocSunat,Documento,tpOperacion ,Descripcion,CantE,PrecioUe,TotalEnt,CantSal,PrecioSal,TotalSal,CantTotal,PrecioProm,TotalProm,kard_id,TipoMov from V_Kardex where art_id=" & ArtId & "and Fecha >= '" & fecini & "' and Fecha < '" & fecfin & "' and Loc_id=" & almId & " Order by Fecha"
        cls.LLenarGridview(dgvKardex, cad)
        dgvKardex.RowsDefaultCellStyle.BackColor = Color.Lavender
        dgvKardex.AlternatingRowsDefaultCellStyle.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Recomputes the running balance down the grid by weighted average. Each row reads the
    ''' previous row, which this same forward pass has already updated, and row 0 is the
    ''' opening-balance row.
    ''' </summary>
    Private Sub CalculaSaldos()
        If dgvKardex.Rows.Count > 0 Then
            For f As Integer = 0 To dgvKardex.Rows.Count - 1
                If Not dgvKardex.Rows(f) Is Nothing Then
                    ' Example for a sale: previous row 15 units at 6.00, selling 4 gives PrecioSal
                    ' 6.00, TotalSal 24.00, CantTotal 11.00 and TotalProm 66.00.
                    If dgvKardex.Rows(f).Cells("Descripcion").Value = "Ventas" Then
                        Dim SaldoAnt As Double = Val(dgvKardex.Rows(f - 1).Cells("CantTotal").Value.ToString)
                        Dim PrecioProm As Double = Val(dgvKardex.Rows(f - 1).Cells("PrecioProm").Value.ToString)
                        Dim cantE As Double = Val(dgvKardex.Rows(f).Cells("CantSal").Value.ToString)
                        dgvKardex.Rows(f).Cells("PrecioSal").Value = FormatNumber(PrecioProm, 2)
                        dgvKardex.Rows(f).Cells("TotalSal").Value = FormatNumber(PrecioProm * cantE, 2)
                        dgvKardex.Rows(f).Cells("CantTotal").Value = FormatNumber(SaldoAnt - cantE, 2)
                        dgvKardex.Rows(f).Cells("PrecioProm").Value = FormatNumber(PrecioProm, 2)
                        dgvKardex.Rows(f).Cells("TotalProm").Value = FormatNumber((SaldoAnt - cantE) * PrecioProm, 2)
                    End If
                    ' Example for a purchase: previous row 10 units totalling 50, entry total 40
                    ' for 5 units gives CantTotal 15.00, PrecioProm 90/15 = 6.00 and TotalProm
                    ' 90.00.
                    If dgvKardex.Rows(f).Cells("Descripcion").Value = "Compras" Then
                        Dim SaldoAnt As Double = Val(dgvKardex.Rows(f - 1).Cells("CantTotal").Value.ToString)
                        Dim totalPromAnte As Double = Val(dgvKardex.Rows(f - 1).Cells("TotalProm").Value.ToString)
                        Dim PrecioEant As Double = Val(dgvKardex.Rows(f).Cells("PrecioUe").Value.ToString)
                        Dim cantE As Double = Val(dgvKardex.Rows(f).Cells("CantE").Value.ToString)
                        ' The stored entry total is read before the next line overwrites TotalEnt,
                        ' so the new average uses the stored total rather than cantE × PrecioEant.
                        Dim totalEact As Double = Val(dgvKardex.Rows(f).Cells("TotalEnt").Value.ToString)
                        dgvKardex.Rows(f).Cells("TotalEnt").Value = FormatNumber(cantE * PrecioEant, 2)
                        dgvKardex.Rows(f).Cells("CantTotal").Value = FormatNumber(SaldoAnt + cantE, 2)
                        dgvKardex.Rows(f).Cells("PrecioProm").Value = FormatNumber((totalPromAnte + totalEact) / (SaldoAnt + cantE), 2)
                        dgvKardex.Rows(f).Cells("TotalProm").Value = FormatNumber((SaldoAnt + cantE) * ((totalPromAnte + totalEact) / (SaldoAnt + cantE)), 2)
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Fills the article, category and warehouse combos with the distinct values found in the
    ''' views.
    ''' </summary>
    Private Sub FrmKardex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "select Distinct Articulo  from v_kardex"
        cls.LlenarCBO(CboExistencia, cad)
        cad = "select Distinct ClaseCatego from V_Articulos"
        cls.LlenarCBO(CboCategoria, cad)
        cad = "Select Distinct Almacen From v_kardex"
        cls.LlenarCBO(CboAlmacen, cad)
    End Sub

    Private Sub CboExistencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboExistencia.SelectedIndexChanged
        ' Builds the pipe record that btnObtenr splits. STR pads the id with leading spaces, and
        ' the accounts are joined with a backslash so they form a single field.
        Dim st As String = cls.buscarDatostr("select STR(art_id)+'|'+Codigo+'|'+Articulo+'|'+ClaseCatego+'|'+UMedida+'|'+CtaDebe+'\'+CtaHaber+'|'+CodTrib from V_Articulos Where Articulo='" & Replace(CboExistencia.Text, "'", "''") & "'")
        LblExistencia.Text = st
    End Sub


    ''' <summary>
    ''' Writes ListHistorico lines from A1 down, then the grid column names in row 15 and the grid
    ''' rows from row 17.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim fila As Integer
        Dim ObjetoExcel As New Microsoft.Office.Interop.Excel.Application, LibroTrabajo As Microsoft.Office.Interop.Excel.Workbook
        Dim HojaTrabajo As Microsoft.Office.Interop.Excel.Worksheet, NColumnas As Integer
        Dim NfILAS As Integer, i As Integer, infila As Integer, InColumna As Integer


        Try
            LibroTrabajo = ObjetoExcel.Workbooks.Add   'Crea Libro
            ' Worksheets.Add with no arguments inserts the new sheet before the active one, so
            ' Sheets(1) below refers to this same sheet.
            HojaTrabajo = LibroTrabajo.Worksheets.Add  'Creamos la hoja de trabajo
            NColumnas = dgvKardex.ColumnCount
            NfILAS = dgvKardex.RowCount
            Cursor = Cursors.WaitCursor
            Dim filaIni As Integer = 0
            For Each lVdP In ListHistorico.Items
                ' Each ListHistorico line goes to column A, one row per line. There are twelve
                ' lines, which stay above the column-name row.
                LibroTrabajo.Sheets(1).Range("A1").Offset(filaIni, 0).Value = lVdP
                filaIni = filaIni + 1

            Next
            For i = 1 To NColumnas
                HojaTrabajo.Cells.Item(15, i) = dgvKardex.Columns(i - 1).Name.ToString()
                HojaTrabajo.Cells.Item(15, i).Font.Bold = 1
                HojaTrabajo.Cells.Item(15, i).HorizontalAlignment = 3
            Next
            For filaG As Integer = 0 To NfILAS - 1
                ' This loop variable named cls hides the form's cls field inside the loop.
                For cls As Integer = 0 To NColumnas - 1
                    ' Both addresses point to the same cell: for filaG 0, Cells(17, c) and
                    ' A1.Offset(16, c - 1) are both row 17. Each cell gets a thin border.
                    HojaTrabajo.Cells.Item(filaG + 17, cls + 1) = dgvKardex.Rows(filaG).Cells(cls).Value
                    HojaTrabajo.Range("A1").Offset(filaG + 16, cls).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
                infila = filaG
            Next
            ' Scans column N from N2 down and stops at the first empty cell, or after 10000 rows.
            For f As Integer = 1 To 10000
                If CStr(HojaTrabajo.Range("N1").Offset(f, 0).Value) = "" Then
                    Exit For
                End If
            Next

            HojaTrabajo.Columns.AutoFit()    'Ancho de las columnas se ajuste al texto
            ' Excel is left open for the user. Only the local references are dropped.
            ObjetoExcel.Application.Visible = True
            HojaTrabajo = Nothing
            LibroTrabajo = Nothing
            ObjetoExcel = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Alerts are turned off so that Quit closes the unsaved workbook without asking to
            ' save it.
            ObjetoExcel.DisplayAlerts = False
            ObjetoExcel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub BtnExportaXls_Click(sender As Object, e As EventArgs) Handles BtnExportaXls.Click
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Exports every non-service article of the selected category to one sheet through late-bound
    ''' Excel, one header block followed by the article's movements.
    ''' </summary>
    Private Sub BtnExportaTodo_Click(sender As Object, e As EventArgs) Handles BtnExportaTodo.Click
        Dim Categoria As String = CboCategoria.Text
        Dim ObjetoExcel, LibroTrabajo, HojaTrabajo As Object
        ObjetoExcel = CreateObject("Excel.Application") 'Iniciar instancia a Excel
        LibroTrabajo = ObjetoExcel.Workbooks.Add    'Crea Libro Excel 
        Dim fecInicio, fecfin As String
        fecInicio = Format(dtfecha1.Value, "yyyyMMdd")
        fecfin = Format(dtfecha2.Value.AddDays(1), "yyyyMMdd")
        Dim cad As String
        ' Column indexes used below: 0 art_id, 1 Codigo, 2 Articulo, 3 ClaseCatego, 4 UMedida, 5
        ' accounts joined with '/', 6 CodTrib.
        cad = "select art_id,Codigo,Articulo,ClaseCatego,UMedida,CtaDebe+'/'+CtaHaber,CodTrib AS Cuenta from V_Articulos where Familia <> 'SERVICIOS' and ClaseCatego='" & Replace(Categoria, "'", "''") & "'"
        Dim miDataTable As New DataTable
        Dim artId As Integer
        miDataTable = cls.LlenarDT(cad)


        Dim miDataTable2 As DataTable
        Dim almId As String = cls.buscarCodigo("Select Loc_id From Locales Where Loc_Nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'")
        HojaTrabajo = LibroTrabajo.Worksheets(1)
        ' fila is incremented before each block. The first block starts at row 2, and each later
        ' block starts one blank row after the previous data.
        Dim fila As Long = 1
        Dim ultFila As Long = miDataTable.Rows.Count - 1
        For i As Integer = 0 To ultFila
            artId = miDataTable(i)(0)
            fila += 1

            ' Header captions go in column A, and the values start seven columns to the right
            ' (offset 7).
            HojaTrabajo.range("A" & fila).offset(0, 0).value = "FORMATO 13.1: REGISTRO DE INVENTARIO PERMANENTE VALORIZADO - DETALLE DEL INVENTARIO VALORIZADO"
            HojaTrabajo.range("A" & fila).offset(0, 0).font.bold = True
            HojaTrabajo.range("A" & fila).offset(2, 0).value = " RUC :"
            HojaTrabajo.range("A" & fila).offset(2, 7).value = "20000000001"
            HojaTrabajo.range("A" & fila).offset(3, 0).value = " APELLIDOS Y NOMBRES, DENOMINACION O RAZON SOCIAL :"
            HojaTrabajo.range("A" & fila).offset(3, 7).value = "EMPRESA MODELO"
            HojaTrabajo.range("A" & fila).offset(4, 0).value = " ESTABLECIMIENTO(01):"
            HojaTrabajo.range("A" & fila).offset(4, 7).value = "01"
            HojaTrabajo.range("A" & fila).offset(5, 0).value = " CODIGO DE LA EXISTENCIA :"
            HojaTrabajo.range("A" & fila).offset(5, 7).value = miDataTable(i)(1)
            HojaTrabajo.range("A" & fila).offset(6, 0).value = "TIPO(TABLA 5)"
            HojaTrabajo.range("A" & fila).offset(6, 7).value = miDataTable(i)(3)
            HojaTrabajo.range("A" & fila).offset(6, 14).value = "(" & miDataTable(i)(6) & ")"
            HojaTrabajo.range("A" & fila).offset(7, 0).value = "Descripcion"
            HojaTrabajo.range("A" & fila).offset(7, 7).value = miDataTable(i)(2)
            HojaTrabajo.range("A" & fila).offset(8, 0).value = "CODIGO DE LA UNIDAD DE MEDIDA(TABLA 6)"
            HojaTrabajo.range("A" & fila).offset(8, 7).value = miDataTable(i)(4)
            HojaTrabajo.range("A" & fila).offset(9, 0).value = "METODO DE VALUACION"
            HojaTrabajo.range("A" & fila).offset(9, 7).value = "PROMEDIO"
            HojaTrabajo.range("A" & fila).offset(10, 0).value = "CUENTAS CONTABLE"
            HojaTrabajo.range("A" & fila).offset(10, 7).value = miDataTable(i)(5)
            HojaTrabajo.range("A" & fila).offset(11, 0).value = "DOCUMENTO DE TRASLADO,COMPROBANTE DE PAGO,DOCUMENTO INTERNO O SIMILAR"
            HojaTrabajo.range("A" & fila & ":D" & fila).select
            HojaTrabajo.range("A" & fila).offset(11, 4).value = "TIPO DE OPERACIÓN"
            HojaTrabajo.range("A" & fila).offset(11, 5).value = "ENTRADAS"
            HojaTrabajo.range("A" & fila).offset(11, 8).value = "SALIDAS"
            HojaTrabajo.range("A" & fila).offset(11, 11).value = "SALDO FINAL"
            HojaTrabajo.range("A" & fila).offset(12, 0).value = "Fecha"
            HojaTrabajo.range("A" & fila).offset(12, 1).value = "TIPO"
            HojaTrabajo.range("A" & fila).offset(12, 2).value = "SERIE"
            HojaTrabajo.range("A" & fila).offset(12, 3).value = "NUMERO"
            HojaTrabajo.range("A" & fila).offset(12, 5).value = "CANTIDAD"
            HojaTrabajo.range("A" & fila).offset(12, 6).value = "C. UNIT."
            HojaTrabajo.range("A" & fila).offset(12, 7).value = "COSTO TOTAL"
            HojaTrabajo.range("A" & fila).offset(12, 8).value = "CANTIDAD"
            HojaTrabajo.range("A" & fila).offset(12, 9).value = "C. UNIT."
            HojaTrabajo.range("A" & fila).offset(12, 10).value = "COSTO TOTAL"
            HojaTrabajo.range("A" & fila).offset(12, 11).value = "CANTIDAD"
            HojaTrabajo.range("A" & fila).offset(12, 12).value = "C. UNIT."
            HojaTrabajo.range("A" & fila).offset(12, 13).value = "COSTO TOTAL"
            ' The header occupies offsets 0 to 12. With the first block at row 2, captions fill
            ' rows 2 to 14 and data starts at row 15.
            fila += 13

            ' The opening row here is a V_Kardex row dated exactly the day before the start, with
            ' no warehouse filter. If no movement exists on that day, the block begins directly
            ' with the period rows.
            cad = "Select top 1 0 as nro,Fecha,'','','','Saldo Inical',0,0,0,0,0,0,CantTotal,PrecioProm,TotalProm from V_Kardex   where art_id=" & artId & "and Fecha='" & Format(dtfecha1.Value.AddDays(-1), "yyyyMMdd") & "' UNION "
            ' As on screen, the end bound is one day past dtfecha2, kept out of the range, and only
            ' the chosen warehouse is read.
            cad = cad & "Select ROW_NUMBER() OVER (Order by art_id) as nro,Fecha,tpdocSunat,Documento,tpOperacion ,Descripcion,CantE,PrecioUe,TotalEnt,CantSal,PrecioSal,TotalSal,CantTotal,PrecioProm,TotalProm from V_Kardex where art_id=" & artId & " and Fecha >= '" & fecInicio & "' and Fecha < '" & fecfin & "' and Loc_id=" & almId
            miDataTable2 = New DataTable
            miDataTable2 = cls.LlenarDT(cad)
            ' Result columns 1 to 14 go to columns A to N. Column 0, the row number, is not
            ' written.
            For u As Integer = 0 To miDataTable2.Rows.Count - 1
                HojaTrabajo.range("A" & fila).offset(0, 0).value = miDataTable2(u)(1)
                HojaTrabajo.range("A" & fila).offset(0, 1).value = miDataTable2(u)(2)
                HojaTrabajo.range("A" & fila).offset(0, 2).value = miDataTable2(u)(3)
                HojaTrabajo.range("A" & fila).offset(0, 3).value = miDataTable2(u)(4)
                HojaTrabajo.range("A" & fila).offset(0, 4).value = miDataTable2(u)(5)
                HojaTrabajo.range("A" & fila).offset(0, 5).value = miDataTable2(u)(6)
                HojaTrabajo.range("A" & fila).offset(0, 6).value = miDataTable2(u)(7)
                HojaTrabajo.range("A" & fila).offset(0, 7).value = miDataTable2(u)(8)
                HojaTrabajo.range("A" & fila).offset(0, 8).value = miDataTable2(u)(9)
                HojaTrabajo.range("A" & fila).offset(0, 9).value = miDataTable2(u)(10)
                HojaTrabajo.range("A" & fila).offset(0, 10).value = miDataTable2(u)(11)
                HojaTrabajo.range("A" & fila).offset(0, 11).value = miDataTable2(u)(12)
                HojaTrabajo.range("A" & fila).offset(0, 12).value = miDataTable2(u)(13)
                HojaTrabajo.range("A" & fila).offset(0, 13).value = miDataTable2(u)(14)

                fila += 1
            Next
        Next
        ' The workbook is shown and left open, unsaved.
        ObjetoExcel.Visible = True

    End Sub

    ''' <summary>
    ''' Saves one edited cell according to its column index and the row's tipomov and TipOperaccion.
    ''' Columns 6 and 7 of entry rows (tipomov 1, operation not 16) update inventario quantity or
    ''' price. Column 9 of exit rows (tipomov 2) updates quantity. Columns 12 to 14 of type-16 entry
    ''' rows update Kardex balance fields.
    ''' </summary>
    Private Sub dgvKardex_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        ' Runs when an edit ends (CellEndEdit). Edits are saved only when xnivel exceeds 8.
        If xnivel > 8 Then
            Try
                Dim currentRowIndex As Integer = dgvKardex.CurrentRow.Index
                Dim colIndex As Integer = dgvKardex.CurrentCell.ColumnIndex
                ' The row is matched to storage through the grid's kardid column, which is used as
                ' inv_kard_id or kard_id.
                Dim kardId As Integer = Val(dgvKardex.Rows(currentRowIndex).Cells("kardid").Value.ToString)
                Dim tpmov As Integer = Val(dgvKardex.Rows(currentRowIndex).Cells("tipomov").Value.ToString)
                Dim toperacc As Integer = Val(dgvKardex.Rows(currentRowIndex).Cells("TipOperaccion").Value.ToString)
                If (colIndex = 6 Or colIndex = 7) And tpmov = 1 And Not toperacc = 16 Then 'cantidad,Precio
                    If colIndex = 6 Then
                        ' The value comes from the editing text box, not the cell, and is passed
                        ' through SqlNumero for a '.' decimal.
                        cad = "update inventario set inv_cantidad=" & SqlNumero(dText.EditingControlFormattedValue) & " where inv_kard_id=" & kardId
                    ElseIf colIndex = 7 Then
                        cad = "update inventario set inv_precio=" & SqlNumero(dText.EditingControlFormattedValue) & " where inv_kard_id=" & kardId
                    End If
                    cls.actualizaDato(cad)
                    ' The stored Kardex no longer matches the edit, so the next btnObtenr click
                    ' rebuilds it.
                    rKardex = True
                ElseIf colIndex = 9 And tpmov = 2 Then 'cantidadSalida
                    cad = "update inventario set inv_cantidad=" & SqlNumero(dText.EditingControlFormattedValue) & " where inv_kard_id=" & kardId
                    cls.actualizaDato(cad)
                    rKardex = True
                ElseIf (colIndex = 12 Or (colIndex = 13 Or colIndex = 14)) And tpmov = 1 And toperacc = 16 Then
                    If (colIndex = 12) Then
                        cad = "update KArdex set kard_saldo =" & SqlNumero(dText.EditingControlFormattedValue) & " where kard_id=" & kardId
                    ElseIf (colIndex = 13) Then
                        cad = " update KArdex set kard_ultimocoto =" & SqlNumero(dText.EditingControlFormattedValue) & " where kard_id=" & kardId
                    ElseIf (colIndex = 14) Then
                        cad = " update KArdex set kard_costopromedio =" & SqlNumero(dText.EditingControlFormattedValue) & " where kard_id=" & kardId
                    End If
                    cls.actualizaDato(cad)
                    rKardex = True
                Else
                    ' Nothing is written for any other column or row type. The typed text still
                    ' remains in the grid cell.
                    MsgBox("No puede Editar Este Dato", vbOKCancel, "Mensaje")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al Guardar")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The grid reuses its editing control across edits, so the KeyPress handler added here is
    ''' removed in CellEndEdit to keep it from being attached more than once.
    ''' </summary>
    Private Sub dataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvKardex.EditingControlShowing
        Dim idx As Integer = dgvKardex.CurrentCell.ColumnIndex
        ' The cast assumes a text-box column, and the editor is kept in dText for the save
        ' routine.
        dText = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
        AddHandler dText.KeyPress, AddressOf dText_KeyPress
    End Sub

    Private Sub dataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvKardex.CellEndEdit
        Dim idx As Integer = dgvKardex.CurrentCell.ColumnIndex
        ' The handler is removed before saving. dText still refers to the editor, so the save
        ' routine can read its value.
        RemoveHandler dText.KeyPress, AddressOf dText_KeyPress
        dgvKardex_CellContentClick(sender, e)
    End Sub

    Private Sub dText_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Every typed character is uppercased. Digits and separators pass through unchanged.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The invariant culture always writes a '.' decimal, whatever the Windows locale. Non-numeric
    ''' input returns empty, which makes the update fail inside the caller's Try, which shows the error.
    ''' </summary>
    Private Function SqlNumero(valor As Object) As String
        ' IsNumeric and CDbl read the text in the current culture, so in a comma-decimal locale
        ' "12,5" becomes "12.5".
        If IsNumeric(valor) Then Return CDbl(valor).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Return ""
    End Function
End Class
