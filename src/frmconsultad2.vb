' Queries mileage records from the V_Kilometraje view into a grid and can copy that grid into a
' new Excel workbook. On load, the local combo is filled through clasegen. The Consult button
' builds a filtered query from the date range, local and unit controls, and clasegen loads the
' result into DataGridView1. Export reads whatever the grid currently holds, so it reflects the
' last query run.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Public Class frmconsultad2
    Dim clasegen As New clsBd
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim sql As String
        Dim fechainicio As String
        Dim fechafin As String
        Dim NomLocal As String
        Dim Unidad As String
        ' Both dates become digit text ordered year, month, day, and the range includes both ends.
        fechainicio = Format(DtFechaInicio.Value, "yyyyMMdd")
        fechafin = Format(DTFechaFinal.Value, "yyyyMMdd")
        ' Single quotes are doubled so the text stays inside the SQL literal; for example, A'B
        ' becomes A''B.
        NomLocal = Replace(Me.cboLocal.Text, "'", "''")
        Unidad = Replace(Me.txtunidad.Text, "'", "''")
        ' When chktodos is checked, the local filter is dropped; when chkunidades is checked, the
        ' unit filter is dropped. With both checked, only the date range filters.
        If chktodos.Checked Then
            If chkunidades.Checked Then
                sql = "Select * from V_Kilometraje Where Fecha>='" & fechainicio & "' And Fecha<='" & fechafin & "'"
            Else
                sql = "Select * from V_Kilometraje Where Unidad='" & Unidad & "' And Fecha>='" & fechainicio & "' And Fecha<='" & fechafin & "'"
            End If
        Else
            If chkunidades.Checked Then
                sql = "Select * from V_Kilometraje Where Fecha>='" & fechainicio & "' And Fecha<='" & fechafin & "' And NomLocal='" & NomLocal & "'"
            Else
                sql = "Select * from V_Kilometraje Where Unidad='" & Unidad & "' And Fecha>='" & fechainicio & "' And Fecha<='" & fechafin & "' And nomlocal='" & NomLocal & "'"
            End If

        End If
        clasegen.LLenarGridview(DataGridView1, sql)

    End Sub
    Private Sub FrmConsultaKms_Load(sender As Object, e As EventArgs) Handles Me.Load
        clasegen.LlenarTaller(cboLocal)
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click
        Dim xlsApp As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim xlsLibro As Microsoft.Office.Interop.Excel.Workbook = xlsApp.Workbooks.Add
            Dim xlsHoja As Microsoft.Office.Interop.Excel.Worksheet = xlsLibro.Worksheets.Add
            Dim iColumnas As Integer = DataGridView1.ColumnCount
            Dim iFilas As Integer = DataGridView1.RowCount
            'Recorremos las columnas para obtener el nombre de las columnas
            For i As Integer = 1 To iColumnas
                ' Sheet cells are 1-based and grid columns are 0-based, so sheet column i takes
                ' grid column i-1.
                xlsHoja.Cells(1, i) = DataGridView1.Columns(i - 1).Name.ToString
            Next
            'recorremos las filas para obtener los valores de las filas
            For iFila As Integer = 0 To iFilas - 1
                'buscamos las celdas que van en cada fila
                For iCelda As Integer = 0 To iColumnas - 1
                    ' Data starts below the header, so grid row 0 lands on sheet row 2.
                    xlsHoja.Cells(iFila + 2, iCelda + 1) = DataGridView1.Rows(iFila).Cells(iCelda).Value
                Next
            Next
            'Aplicamos algunas propiedades a la primera fila ( Títulos de las columnas )
            xlsHoja.Rows(1).Font.Bold = 1
            xlsHoja.Rows(1).HorizontalAlignment = 3
            'Ajustamos las columnas al contenido
            xlsHoja.Columns.AutoFit()
            'Abrimos el libro de Excel
            xlsApp.Application.Visible = True
            'Terminamos
            xlsHoja = Nothing
            xlsLibro = Nothing
            xlsApp = Nothing
        Catch ex As Exception
            'Excepción
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
            ' On failure, Excel is closed without save prompts; on success, it is left open and
            ' visible for the user.
            If xlsApp IsNot Nothing Then
                xlsApp.DisplayAlerts = False
                xlsApp.Quit()
            End If
        End Try
    End Sub
End Class
