' When a row of DgvRegMov is selected, the form clears its order fields, fills them from that
' row's cells, and loads the order's lines into DgvDetPedidos2. The export button runs a query by
' the "OS" order number, fills DgvDetConsulta with it, and then copies that grid into a new Excel
' sheet, so the fill must come before exporta. Both queries are built in the shared field cad and
' handed to cls.LLenarGridview. LostFocus handlers check the exchange rate and the number of
' instalments and move focus on.
Imports System.Data.SqlClient
Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form

    Private Sub DgvRegMov_SelectionChanged(sender As Object, e As EventArgs) Handles DgvRegMov.SelectionChanged
        Try
            ' Clearing first means nothing from the previous order stays in the fields that
            ' Limpiar resets. TxtDescribe and lblusuario are not reset there, and they are filled
            ' only when their columns exist.
            Limpiar()
            Dim unidadmed As String
            ' These cells are assigned without the "" & prefix used below. A DBNull here fails the
            ' string conversion and is handled by the Catch.
            TxtIdOC.Text = DgvRegMov.Item(0, DgvRegMov.CurrentCell.RowIndex).Value
            TxtNroPedido.Text = DgvRegMov.Item("Nro Pedido", DgvRegMov.CurrentCell.RowIndex).Value
            CboProveedor.Text = "" & DgvRegMov.Item("Proveedor", DgvRegMov.CurrentCell.RowIndex).Value
            TxtRuc.Text = "" & DgvRegMov.Item("RucProv", DgvRegMov.CurrentCell.RowIndex).Value
            TxtNroC.Text = DgvRegMov.Item("Nro Oc", DgvRegMov.CurrentCell.RowIndex).Value
            unidadmed = DgvRegMov.Item("Tipomoneda", DgvRegMov.CurrentCell.RowIndex).Value
            If DgvRegMov.Columns.Contains("usuariolog") Then TxtDescribe.Text = "" & DgvRegMov.Item("usuariolog", DgvRegMov.CurrentCell.RowIndex).Value
            ' TxtTC is set again further down from the row's TC column, so that value is the one
            ' that stays.
            If unidadmed = "SOLES" Then
                OptSoles.Checked = True
                TxtTC.Text = 1
            Else
                OptDolar.Checked = True
            End If
            ' Reads "Nro Oc" from the current row itself, so CurrentCell must still be set.
            cargardgvdetpedido()
            TxtTotalOC.Text = "" & DgvRegMov.Item("Monto", DgvRegMov.CurrentCell.RowIndex).Value
            TxtDetFrmPago.Text = "" & DgvRegMov.Item("DTFormapago", DgvRegMov.CurrentCell.RowIndex).Value
            TxtCotizaProv.Text = "" & DgvRegMov.Item("Cot_Prov", DgvRegMov.CurrentCell.RowIndex).Value
            TxtTC.Text = "" & DgvRegMov.Item("TC", DgvRegMov.CurrentCell.RowIndex).Value
            TxtAdministrador.Text = "" & DgvRegMov.Rows(DgvRegMov.CurrentCell.RowIndex).Cells("locallog").Value
            CboFormaPago.Text = "" & DgvRegMov.Item("FormaPago", DgvRegMov.CurrentCell.RowIndex).Value
            ' Val turns an empty or non-numeric cell into 0, so the box shows "0".
            TxtNroCuotas.Text = Val("" & DgvRegMov.Item("NroCuotas", DgvRegMov.CurrentCell.RowIndex).Value)
            TxtSerie.Text = "" & DgvRegMov.Item("Serie", DgvRegMov.CurrentCell.RowIndex).Value
            lblestado.Text = "" & DgvRegMov.Item("estado", DgvRegMov.CurrentCell.RowIndex).Value
            lblformapago.Text = "" & DgvRegMov.Item("FormaPago", DgvRegMov.CurrentCell.RowIndex).Value
            If DgvRegMov.Columns.Contains("UsuarioAutoriza") Then lblusuario.Text = "" & DgvRegMov.Item("UsuarioAutoriza", DgvRegMov.CurrentCell.RowIndex).Value
            If DgvRegMov.Columns.Contains("Nro Correlativo") Then TxtCorreOC.Text = "" & DgvRegMov.Item("Nro Correlativo", DgvRegMov.CurrentCell.RowIndex).Value
        Catch ex As Exception
            ' While the grid has no current cell, for example during a refill, the row reads
            ' throw, and the message is shown only when a cell is current.
            If DgvRegMov.CurrentCell IsNot Nothing Then MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al cargar la Orden")
        End Try
    End Sub
    Private Sub cargardgvdetpedido()
        Dim numoc As Int64
        ' The cell value is converted to Int64, so a value of 125 gives the filter NroOC=125.
        numoc = DgvRegMov.Item("Nro Oc", DgvRegMov.CurrentCell.RowIndex).Value
        ' FORMAT with 'N' and en-us yields text with thousands commas and two decimals. For
        ' example, cantsol 3 and Precio 1250.5 give Importe "3,751.50".
        cad = "Select dtp_id,cantsol,Articulo,format(Precio,'N','en-us') as Precio,format((cantsol * Precio),'N','en-us') as Importe,estadodetalle from v_Dtpedidos where NroOC=" & numoc
        cls.LLenarGridview(DgvDetPedidos2, cad)
    End Sub
    Private Sub Limpiar()
        TxtNroPedido.Text = ""
        ' The placeholder text stands in for the order number until one exists.
        TxtNroC.Text = "(Automático)"
        CboProveedor.Text = ""
        TxtRuc.Text = ""
        OptSoles.Checked = False
        OptDolar.Checked = False
        TxtTC.Text = ""
        TxtTotalOC.Text = ""
        TxtCotizaProv.Text = ""
        CboFormaPago.Text = ""
        TxtNroCuotas.Text = ""
        TxtDetFrmPago.Text = ""
        TxtCorreOC.Text = ""
        TxtAdministrador.Text = ""
        PnlFechaCambio.Visible = False
    End Sub
    Private Sub BtnExp_Click(sender As Object, e As EventArgs) Handles BtnExp.Click
        ' Val drops leading zeros and text, so "00045" becomes 'OS45' and an empty box becomes
        ' 'OS0'.
        cad = "SELECT NroPedido,NroOrden,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NomTaller,CCostos,Unidad," &
        "Placa,Empsol,RucProv,Proveedor,Estado,FormaPago ,FormaPago1 ,TPedido,Articulo,Cantidad,Tipomoneda,TC,Precio_Dolar,Importe_Dolar,Precio_Soles,Importe_Soles," &
        "Guia,Factura FROM V_DetalleCompras where NroOrden= 'OS" & Val(TxtCorreOC.Text) & "'"
        cls.LLenarGridview(DgvDetConsulta, cad)
        exporta()
    End Sub

    Private Sub exporta()
        Dim fila As Integer
        ' Excel is created before the Try so that the Catch can still close it.
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim libro As Microsoft.Office.Interop.Excel.Workbook = excel.Workbooks.Add
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
            hoja = libro.Worksheets.Add
            Dim colectotal, i As Integer
            Dim colum As Integer = DgvDetConsulta.ColumnCount
            Dim Filas As Integer = DgvDetConsulta.RowCount
            Me.Cursor = Cursors.WaitCursor

            ' Row 1 gets the grid's column Name values, not their header text.
            For fila = 1 To colum
                hoja.Cells(1, fila) = DgvDetConsulta.Columns(fila - 1).Name.ToString
                hoja.Cells(1, fila).Font.Bold = 1 'todo negrita
                hoja.Cells(1, fila).HorizontalAlignment = 3 'alineado centro horizontaal
            Next
            ' Data begins on row 2. Offset(j + 1, k) from A1 is the same cell as Cells(j + 2, k +
            ' 1).
            For j = 0 To Filas - 1
                colectotal = colum - 1
                For k = 0 To colectotal
                    hoja.Cells(j + 2, k + 1) = DgvDetConsulta.Rows(j).Cells(k).Value
                    'borda celda
                    hoja.Range("A1").Offset(j + 1, k).BorderAround2(LineStyle:=1, ColorIndex:=Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Weight:=Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next
            ' If the grid keeps the SELECT order, N is Estado, S is Cantidad, U is TC, and V–Y are
            ' the dollar and soles prices and amounts. The loop stops at the first empty Estado
            ' cell below the header, or after 10000 rows.
            For fila = 1 To 10000
                ' An empty cell's Value is Nothing, and Nothing = "" is True in VB.
                Dim xley As String = hoja.Range("N1").Offset(fila, 0).Value
                If xley = "" Then
                    Exit For
                Else
                    ' Cantidad gets whole numbers, TC three decimals, and the price and amount
                    ' columns two decimals.
                    hoja.Range("S1").Offset(fila, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                    hoja.Range("U1").Offset(fila, 0).NumberFormat = "_(* #,##0.000_);_(* (#,##0.000);_(* ""-""??_);_(@_)"
                    hoja.Range("V1").Offset(fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                    hoja.Range("W1").Offset(fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                    hoja.Range("X1").Offset(fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                    hoja.Range("Y1").Offset(fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                End If

            Next
            hoja.Columns.AutoFit()
            ' The workbook is left open and unsaved for the user, and only the references are
            ' released.
            excel.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            excel = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' With alerts off, Quit closes Excel without asking to save the new workbook.
            excel.DisplayAlerts = False
            excel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub TxtTC_LostFocus(sender As Object, e As EventArgs) Handles TxtTC.LostFocus
        Dim tc As Double
        tc = Val(TxtTC.Text)
        ' Val reads only a period as decimal separator, so "3,75" becomes 3. Any rate below 1 is
        ' rejected, and a rate of 1 is accepted only for soles.
        If tc < 1 OrElse (tc = 1 AndAlso Not OptSoles.Checked) Then MsgBox("Registre Ingrese Tipo de Cambio", MsgBoxStyle.Information, "Tipo de Cambio") : TxtTC.Focus() Else CboFormaPago.Focus()
    End Sub

    Private Sub TxtNroCuotas_LostFocus(sender As Object, e As EventArgs) Handles TxtNroCuotas.LostFocus
        Dim ncuotas As Double
        ncuotas = Val(TxtNroCuotas.Text)
        ' Val makes an empty box 0, so anything below one instalment keeps the focus here.
        If ncuotas >= 1 Then TxtDetFrmPago.Focus() Else MsgBox("Ingrese Nro de Cuotas al Credito" & vbCrLf & "o Nro de Letras", MsgBoxStyle.Information, "Nro de Cuotas") : TxtNroCuotas.Focus()
    End Sub

    Private Sub TxtTC_TextChanged(sender As Object, e As EventArgs) Handles TxtTC.TextChanged

    End Sub

    Private Sub DtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles DtpDesde.ValueChanged
        ' Each change of the start date moves the end date to the same day, giving a one-day range
        ' that the user can then widen.
        DtpHasta.Value = DtpDesde.Value
    End Sub


End Class
