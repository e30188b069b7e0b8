''' <summary>
''' Lists the active and inactive premises records in a grid and lets the user add, edit, mark as
''' deleted or export them to Excel. Each list query and update is passed to the shared clsBd
''' instance. Editing copies the selected row's columns into the FrmLocales dialog before showing
''' it. Deleting sets the record's state to 'Anulado' and reloads the grid.
''' </summary>
Public Class FrmConsultaLocales
    Dim cad As String
    Dim ctrl As New clsBd

    Public Sub llenardatos()
        ' Rows set to 'Anulado' by BtnEliminar are filtered out here, so they vanish after the
        ' reload. The aliases are the column names that BtnEditar and BtnEliminar look up.
        cad = "Select Loc_id as Reg,Loc_Nombre as Nombre,Loc_Terminal as Localidad,Loc_TipoArea as Alcance,Loc_Actividad as Area,Loc_Vinculacion as Dependencia,Loc_COperaciones as COperaciones,Loc_estado as Estado From Locales Where Loc_Estado='Activo' or Loc_Estado='Inactivo' "
        ctrl.LLenarGridview(DgvLocales, cad)
    End Sub
    Private Sub FrmConsultaLocales_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        llenardatos()
    End Sub

    Private Sub BtnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles BtnNuevo.Click
        ' editor = False tells FrmLocales the dialog is for a new record.
        FrmLocales.editor = False
        FrmLocales.StartPosition = FormStartPosition.CenterScreen
        FrmLocales.ShowDialog()
    End Sub

    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditar.Click

        Try
            FrmLocales.editor = True
            ' With no current cell, CurrentCell is Nothing and the exception is caught below. Any
            ' other exception here shows the same message.
            FrmLocales.TxtNroReg.Text = DgvLocales.Item("Reg", DgvLocales.CurrentCell.RowIndex).Value
            ' Prefixing "" makes a null cell become an empty string instead of failing the
            ' assignment.
            FrmLocales.TxtNombre.Text = "" & DgvLocales.Item("Nombre", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboLocalidad.Text = "" & DgvLocales.Item("Localidad", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboAlcance.Text = "" & DgvLocales.Item("Alcance", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboArea.Text = "" & DgvLocales.Item("Area", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboDependencia.Text = "" & DgvLocales.Item("Dependencia", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboCOperaciones.Text = "" & DgvLocales.Item("COperaciones", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.CboEstado.Text = "" & DgvLocales.Item("Estado", DgvLocales.CurrentCell.RowIndex).Value
            FrmLocales.ShowDialog()

        Catch ex As Exception
            MsgBox("Seleccione un Registro para Editarlo", MsgBoxStyle.Information, "Selección Incorrecta")
        End Try

    End Sub

    Private Sub BtnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEliminar.Click
        Dim reg As Integer
        If DgvLocales.CurrentCell Is Nothing Then
            MsgBox("Seleccione un Registro para Eliminarlo", MsgBoxStyle.Information, "Selección Incorrecta")
            Exit Sub
        End If
        ' Reads the Reg id of the selected row, which is the key for the update.
        reg = DgvLocales.Item("Reg", DgvLocales.CurrentCell.RowIndex).Value
        ' The record is not removed, only marked 'Anulado'.
        cad = "UPDATE Locales Set Loc_Estado='Anulado' Where Loc_id=" & reg
        ctrl.actualizaDato(cad)
        ' Reload so the marked row leaves the grid.
        llenardatos()
    End Sub

    Private Sub BtnSalir_Click(sender As System.Object, e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnExportar_Click(sender As System.Object, e As System.EventArgs) Handles BtnExportar.Click
        ExportaExcel()
    End Sub
    Private Sub ExportaExcel()
        Dim aplicacion As New Microsoft.Office.Interop.Excel.Application()
        Try
            Dim libro As Microsoft.Office.Interop.Excel.Workbook = aplicacion.Workbooks.Add
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = libro.Worksheets.Add
            Dim j, i As Integer
            Dim col As Integer = DgvLocales.ColumnCount
            Dim row As Integer = DgvLocales.RowCount
            Me.Cursor = Cursors.WaitCursor
            ' Row 1 holds bold, centred headers taken from the grid column names.
            For j = 1 To col
                hoja.Cells.Item(1, j) = DgvLocales.Columns(j - 1).Name.ToString
                With hoja.Cells.Item(1, j)
                    .Font.Bold = 1
                    .HorizontalAlignment = 3
                End With
            Next
            For i = 0 To row - 1
                For j = 0 To col - 1
                    ' Data starts on sheet row 2. Grid row 0, column 0 goes to A2, which is also
                    ' A1.Offset(1,0), the cell that gets the border.
                    hoja.Cells.Item(i + 2, j + 1) = DgvLocales.Rows(i).Cells(j).Value
                    hoja.Range("A1").Offset(i + 1, j).BorderAround2(ColorIndex:=Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Weight:=Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next
            Dim cont As Integer
            Dim valor As String
            ' Scans column E from E2 downward and stops at the first empty cell, or after 10000
            ' rows. Each row found gets the accounting number format in column F.
            For cont = 1 To 10000
                valor = hoja.Range("E1").Offset(cont, 0).Value
                If valor = "" Then
                    Exit For
                Else : hoja.Range("F1").Offset(cont, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                End If
            Next
            hoja.Columns.AutoFit()
            ' Excel is left open and visible with the unsaved workbook.
            aplicacion.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            aplicacion = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On error, turning off alerts lets Quit close Excel without asking to save.
            aplicacion.DisplayAlerts = False
            aplicacion.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
End Class
