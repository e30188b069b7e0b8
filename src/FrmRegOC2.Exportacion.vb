' Exports the order-detail lines for a range of order numbers from the database to a new Excel
' workbook, and handles several events on the purchase-order form. The export first refills
' DgvDetallePedido from a query and then copies that grid into Excel, so the grid decides what
' gets exported. The other handlers fill the authorized-order panel, keep the order-number box
' numeric, and look up one order's state before showing it. They share the form-level query text
' cad and the helper cls.
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Public Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    Private Sub BtnExporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExporta.Click
        Dim inicio As Integer
        Dim fin As Integer
        ' Val gives 0 for empty or non-numeric text. BETWEEN is inclusive, so 100 and 105 select
        ' orders 100 through 105.
        inicio = Val(TxtInicio.Text)
        fin = Val(TxtFin.Text)
        cad = "Select * From V_PedidoDetallado WHERE Pedido BETWEEN " & inicio & " AND " & fin
        cls.LLenarGridview(DgvDetallePedido, cad)
        ' If nothing matches, the handler returns before Excel is started.
        If DgvDetallePedido.RowCount = 0 Then
            Exit Sub
        End If

        Dim excelaplicacion As Excel.Application = New Excel.Application
        Try

            Dim excellibro As Excel.Workbook = excelaplicacion.Workbooks.Add()
            Dim excelhoja As Excel.Worksheet = excellibro.Worksheets.Add

            Dim filas As Integer
            Dim columnas As Integer
            Dim i As Integer
            Dim j As Integer
            Dim cont As Integer
            Dim filaslong As Integer

            columnas = DgvDetallePedido.ColumnCount
            filas = DgvDetallePedido.RowCount

            Cursor = Cursors.WaitCursor

            ' Excel cells are 1-based and grid columns are 0-based, so sheet column 1 takes grid
            ' column 0.
            For cont = 1 To columnas
                excelhoja.Cells.Item(1, cont) = DgvDetallePedido.Columns(cont - 1).Name.ToString
                excelhoja.Cells.Item(1, cont).Font.Bold = 1
                excelhoja.Cells.Item(1, cont).HorizontalAlignment = 3
            Next
            ' Row 1 holds the headers, so grid row i goes to sheet row i+2. Offset(i+1, j) from A1
            ' is the same cell; for example, i=0 and j=0 gives A2.
            For i = 0 To filas - 1
                For j = 0 To columnas - 1
                    excelhoja.Cells.Item(i + 2, j + 1) = DgvDetallePedido.Rows(i).Cells(j).Value
                    excelhoja.Range("A1").Offset(i + 1, j).BorderAround2()
                Next
                filaslong = i
            Next
            For cont = 1 To 10000
                Dim valueString As String = excelhoja.Range("L1").Offset(cont, 0).Value
                If valueString = "" Then
                    Exit For
                End If
                excelhoja.Range("H1").Offset(cont, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                excelhoja.Range("I1").Offset(cont, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            excelhoja.Columns.AutoFit()
            ' Excel stays open and visible for the user; the variables are only cleared.
            excelaplicacion.Application.Visible = True
            excelhoja = Nothing
            excellibro = Nothing
            excelaplicacion = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            If excelaplicacion IsNot Nothing Then
                ' Turning off alerts lets Quit close the unsaved workbook without prompting.
                excelaplicacion.DisplayAlerts = False
                excelaplicacion.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub panelautorizado()
        ' A grid with exactly one row clears the label.
        If DgvCAutorizada.Rows.Count = 1 Then
            LblcomID.Text = ""
        End If
        ' A date of 1900-01-01 is treated as unset and replaced with today.
        If DTFechaOC.Value = CDate("#01/01/1900#") Then
            DTFechaOC.Value = Now.Date()
        End If

        ' Any exception, such as having no current cell, is swallowed. The remaining steps are
        ' then skipped.
        Try
            ' Prefixing "" turns a Nothing cell value into empty text.
            TxtObservOC.Text = "" & DgvCAutorizada.Item("usuariolog2", DgvCAutorizada.CurrentCell.RowIndex).Value
            TxtAdministrador.Text = "" & DgvCAutorizada.Item("Locallog2", DgvCAutorizada.CurrentCell.RowIndex).Value
            TxtNroPedido.Text = LblpedID.Text

            cargardgvdetcompras2()
            pintarimportancia()
            grpOC.Visible = False
            calculartotal()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub DgvCompras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvCompras.CellContentClick

    End Sub

    Private Sub DgvCompras_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgvCompras.SelectionChanged
        panelcompras()
    End Sub

    ''' <summary>
    ''' Backspace (character 8) passes through. Any other non-digit key is discarded by setting
    ''' Handled.
    ''' </summary>
    Private Sub TxtVerPed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVerPed.KeyPress
        If (e.KeyChar = Convert.ToChar(8)) Then
            Return
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        Else

        End If
    End Sub

    Private Sub BtnVerPed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVerPed.Click
        ' The order's state is read first and passed with its number to VerPedido2. buscaunica is
        ' set only after VerPedido2 returns.
        pedunico = Val(TxtVerPed.Text)
        cad = "select estado " & " from V_Pedidos" & " where ped_id=" & pedunico
        estunico = cls.buscarDatostr(cad)
        VerPedido2(estunico, pedunico)
        buscaunica = True
    End Sub

    Private Sub DgvPedidos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick

    End Sub

    Private Sub TxtCanCom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCanCom.TextChanged

    End Sub

End Class
