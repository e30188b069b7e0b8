''' <summary>
''' Lists maintenance alerts from the V_AlertasKM view in a grid. Rows come in through clsBd: by
''' default only levels above 1 are shown, and BtnVerPLaca shows all levels for one plate. After
''' each load, pintarsemaforo refreshes the per-level counts in the labels and colours each row by
''' its ValorSemaforo. Clicking a Placa cell copies that plate into TxtPlaca, ready for BtnVerPLaca.
''' The shared field cad holds whichever query ran last.
''' </summary>
Public Class FrmControlMante
    Private cls As New clsBd
    Private cad As String

    Private Sub FrmControlMante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        veralarmas()
    End Sub
    Private Sub veralarmas()
        ' Only levels 2 and 3 pass this filter, so no green rows appear in the default view.
        cad = "SELECT  bus_id, Placa, PlanMante, KMAviso, FechaActual, KmActual, UltimoKmCambio, UltimaFecha, difKM, KMFaltante, ValorSemaforo   FROM V_AlertasKM  where valorsemaforo > 1 ORDER by placa,PlanMante"
        cls.LLenarGridview(DgvAlertas, cad)
        pintarsemaforo()
    End Sub
    ''' <summary>
    ''' The counts cover the whole view and ignore the grid filter, so they stay fleet-wide after
    ''' filtering by plate.
    ''' </summary>
    Private Sub contador()
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertasKM where ValorSemaforo =1"
        LblVigente.Text = cls.buscarDato(cad)
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertasKM where ValorSemaforo =2"
        LblAlerta.Text = cls.buscarDato(cad)
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertasKM where ValorSemaforo =3"
        LblUrgente.Text = cls.buscarDato(cad)
    End Sub
    Private Sub pintarsemaforo()
        Dim foto As New DataGridViewImageCell
        contador()

        For Each row As DataGridViewRow In DgvAlertas.Rows
            ' Level 3 turns red, 2 yellow and 1 green; any other value keeps the grid's default
            ' style.
            If "" & row.Cells("ValorSemaforo").Value = 3 Then
                row.DefaultCellStyle.BackColor = Color.Red
                row.DefaultCellStyle.ForeColor = Color.White
            ElseIf "" & row.Cells("ValorSemaforo").Value = 2 Then
                row.DefaultCellStyle.BackColor = Color.Yellow
                row.DefaultCellStyle.ForeColor = Color.Black
            ElseIf "" & row.Cells("ValorSemaforo").Value = 1 Then
                row.DefaultCellStyle.BackColor = Color.Green
                row.DefaultCellStyle.ForeColor = Color.White
            End If
        Next
    End Sub

    Private Sub DgvAlertas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAlertas.CellContentClick
        ' The check matches the column's bound property, not its header text.
        Dim cadena As String = DgvAlertas.Columns(e.ColumnIndex).DataPropertyName
        If cadena = "Placa" Then
            TxtPlaca.Text = DgvAlertas.Rows(DgvAlertas.CurrentRow.Index).Cells("Placa").Value
        End If
    End Sub

    Private Sub BtnVerPLaca_Click(sender As Object, e As EventArgs) Handles BtnVerPLaca.Click
        Dim placa As String = Me.TxtPlaca.Text

        ' Doubling single quotes keeps the plate inside the SQL literal. Every level is listed
        ' here, with the smallest remaining km first.
        cad = "SELECT  bus_id, Placa, PlanMante, KMAviso, FechaActual, KmActual, UltimoKmCambio, UltimaFecha, difKM, KMFaltante, ValorSemaforo   FROM V_AlertasKM  where placa='" & placa.Replace("'", "''") & "' ORDER by KMFaltante"
        cls.LLenarGridview(DgvAlertas, cad)
        pintarsemaforo()
    End Sub

    Private Sub BtnVerTodos_Click(sender As Object, e As EventArgs) Handles BtnVerTodos.Click
        veralarmas()
    End Sub
End Class
