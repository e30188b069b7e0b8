' Lists the maintenance due dates for units on the selected preventive plan, works out the
' kilometres left and a colour-coded status for each row, and can copy the grid into a new Excel
' sheet. Loading the form fills the plan combo with active plans. Choosing "MCP" fills the second
' combo with that plan's activities. The query uses only the first combo, then goes back over the
' grid rows and reads and writes each cell by its column position.
Imports Microsoft.Office.Interop

Public Class FrmConsultaVencimientosvb
    Private ctrl As New clsBd
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim _sql As String
        Dim _planprev, _planprog As String

        _planprev = cbotipoManprev.Text
        _planprog = cbotipomanprog.Text

        ' The column order must stay as it is, because the loop reads Km_Maximo at index 4 and
        ' Recorrido at index 5. It also fills the Diferencia and Semaforo placeholders at 6 and 7.
        ' A null distance becomes 0, and apostrophes in the plan name are doubled inside the
        ' literal.
        _sql = "Select Modelo,TipoPlan,Unidad,UltimoCambio,Km_Maximo,isnull(dbo.fnrecorrido(unidad,UltimoCambio),0) as Recorrido,0 as Diferencia,'' as Semaforo from V_VencimientoMante Where TipoPlan='" & _planprev.Replace("'", "''") & "' order by 3"
        ctrl.LLenarGridview(dgvDatos, _sql)


        Dim rowvencimiento As New DataGridViewRow
        Dim kmmaximo, kmrecorrido, kmdiferencia As Double
        Dim Semaforo As String

        For Each rowvencimiento In dgvDatos.Rows
            kmmaximo = CDbl(rowvencimiento.Cells(4).Value)
            kmrecorrido = CDbl(rowvencimiento.Cells(5).Value)

            ' Example: a maximum of 10000 with 9300 travelled leaves 700, which the case below
            ' marks "Por Vencer".
            kmdiferencia = kmmaximo - kmrecorrido
            rowvencimiento.Cells(6).Value = kmdiferencia
            'Semaforo
            Select Case kmdiferencia

                ' Cases are tried in order, so a negative difference (already past the limit) also
                ' lands here as "Vencido".
                Case Is < 200
                    rowvencimiento.Cells(7).Style.BackColor = Color.Red
                    rowvencimiento.Cells(7).Style.ForeColor = Color.White
                    Semaforo = "Vencido"
                Case Is < 1000
                    Semaforo = "Por Vencer"
                    rowvencimiento.Cells(7).Style.BackColor = Color.Orange
                    rowvencimiento.Cells(7).Style.ForeColor = Color.Black
                Case Else
                    Semaforo = "Vigente"
                    rowvencimiento.Cells(7).Style.BackColor = Color.Green
                    rowvencimiento.Cells(7).Style.ForeColor = Color.White
            End Select
            rowvencimiento.Cells(7).Value = Semaforo

        Next

    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        'Exportar a forma Excel
        Dim Excel As Excel.Application = New Excel.Application
        Try
            Dim LibroTrabajo As Excel.Workbook = Excel.Workbooks.Add
            Dim hojaTrabajo As Excel.Worksheet = LibroTrabajo.Worksheets.Add
            Dim numcolumnas As Integer = dgvDatos.ColumnCount
            Dim numfilas As Integer = dgvDatos.RowCount
            Dim i As Integer
            ' Excel cells are 1-based, so grid column i-1 goes into sheet column i. Headers take
            ' row 1 and data starts at row 2.
            For i = 1 To numcolumnas
                hojaTrabajo.Cells(1, i) = dgvDatos.Columns(i - 1).Name.ToString
            Next
            For fila = 0 To numfilas - 1
                For columna = 0 To numcolumnas - 1
                    hojaTrabajo.Cells(fila + 2, columna + 1) = dgvDatos.Rows(fila).Cells(columna).Value
                Next
            Next
            hojaTrabajo.Rows(1).Font.Bold = 1
            hojaTrabajo.Rows(1).HorizontalAlignment = 3
            hojaTrabajo.Columns.AutoFit()
            ' The workbook is left open and visible for the user. Clearing the variables
            ' afterwards only drops this code's references.
            Excel.Application.Visible = True

            hojaTrabajo = Nothing
            LibroTrabajo = Nothing
            Excel = Nothing
        Catch ex As Exception

            ' On any failure the Excel instance is closed without save prompts before the message
            ' is shown.
            Excel.DisplayAlerts = False
            Excel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub FrmConsultaVencimientosvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim _sql As String
        _sql = "Select pm_nombre FRom PlanMantenimiento where pm_estado='Activo'"
        ctrl.LlenarCBO(cbotipoManprev, _sql)
    End Sub

    Private Sub cbotipoManprev_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbotipoManprev.SelectedIndexChanged
        Dim _sql As String
        ' Only "MCP" loads activities. Any other plan leaves the second combo holding whatever it
        ' had before.
        If cbotipoManprev.Text = "MCP" Then
            _sql = "Select distinct Actividad  from V_PlanManteModelo where PlanM ='MCP'"
            ctrl.LlenarCBO(cbotipomanprog, _sql)
        End If
    End Sub
End Class
