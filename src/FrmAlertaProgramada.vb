''' <summary>
''' Shows preventive-maintenance alerts from the V_AlertaPreventiva view in two grids: one lists
''' items due by date and the other items due by kilometres. The grids can show all vehicles, one
''' plate or one site. Each loading routine fills both grids through the shared clsBd helper, then
''' calls contador, which refreshes the three status-count labels and then has pintarsemaforo colour
''' the kilometre grid. The form-level cad string is reused for every query and is overwritten by
''' each call. The plate button and the site combo instead load rows from the V_AlertasKM view into
''' the date grid.
''' </summary>
Public Class FrmAlertaProgramada
    Dim cls As New clsBd
    Dim cad As String
    Private Sub FrmAlertaProgramada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        veralarmas()
    End Sub
    Private Sub veralarmas()
        ' Only the date part of the picker is used, so earlier times on the chosen day still
        ' match. The date is joined into the SQL as text, so its format follows the current
        ' culture.
        Dim fec = DtpFecha.Value.Date
        cad = "Select Placa,Fec_Rev,Actividad,Sistema,Area,TipoMant From V_AlertaPreventiva where Fec_Rev>='" & fec & "' and  Estado='FINALIZADO' ORDER BY  Fec_Rev asc"
        cls.LLenarGridview(DgvAlertaxFecha, cad)

        ' Only finished plans with a kilometre interval appear. Rows up to 500 km past due
        ' (ProxRevKM down to -500) stay listed, with the most overdue first.
        cad = "Select Placa,ProxRevKM,Actividad,Sistema,Area,TipoMant,ValorSemaforo From V_AlertaPreventiva where Km_Rev<>0 and ProxRevKM>=-500 and Estado='FINALIZADO' ORDER BY ProxRevKM asc"
        cls.LLenarGridview(DgvAlertaxKm, cad)
        contador()
    End Sub
    Private Sub veralarmasplaca(ByVal placa As String)
        Dim fec = DtpFecha.Value.Date
        ' Single quotes are doubled so a plate containing an apostrophe still forms a valid SQL
        ' string literal.
        Dim placaSql As String = Replace(placa, "'", "''")
        cad = "Select Placa,Fec_Rev,Actividad,Sistema,Area,TipoMant From V_AlertaPreventiva where Fec_Rev>='" & fec & "' " & " and Placa='" & placaSql & "' and Estado='FINALIZADO' ORDER BY  Fec_Rev asc"
        cls.LLenarGridview(DgvAlertaxFecha, cad)

        cad = "Select Placa,ProxRevKM,Actividad,Sistema,Area,TipoMant,ValorSemaforo From V_AlertaPreventiva where Km_Rev<>0 and ProxRevKM>=-500  " & " and Placa='" & placaSql & "' " & " and Estado='FINALIZADO' ORDER BY ProxRevKM asc"
        cls.LLenarGridview(DgvAlertaxKm, cad)
        contador()
    End Sub
    Private Sub veralarmassede(ByVal sede As String)
        Dim fec = DtpFecha.Value.Date
        Dim sedeSql As String = Replace(sede, "'", "''")
        cad = "Select Placa,Fec_Rev,Actividad,Sistema,Area,TipoMant From V_AlertaPreventiva where Fec_Rev>='" & fec & "' and Sede='" & sedeSql & "' and Estado='FINALIZADO' ORDER BY  Fec_Rev asc"
        cls.LLenarGridview(DgvAlertaxFecha, cad)

        cad = "Select Placa,ProxRevKM,Actividad,Sistema,Area,TipoMant,ValorSemaforo From V_AlertaPreventiva where Km_Rev<>0 and ProxRevKM>=-500  and Sede='" & sedeSql & "' " & " and Estado='FINALIZADO' ORDER BY ProxRevKM asc"
        cls.LLenarGridview(DgvAlertaxKm, cad)
        contador()
    End Sub

    ''' <summary>
    ''' The counts cover the whole view for ValorSemaforo 1, 2 and 3, whatever plate, site or date
    ''' filter the grids use, and go to the Vigente, Alerta and Urgente labels.
    ''' </summary>
    Private Sub contador()
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertaPreventiva where ValorSemaforo =1"
        LblVigente.Text = cls.buscarDato(cad)
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertaPreventiva where ValorSemaforo =2"
        LblAlerta.Text = cls.buscarDato(cad)
        cad = "SELECT Count(ValorSemaforo) FROM V_AlertaPreventiva where ValorSemaforo =3"
        LblUrgente.Text = cls.buscarDato(cad)
        pintarsemaforo()
    End Sub

    ''' <summary>
    ''' Rows whose ValorSemaforo is 3, 2 or 1 get red, yellow or green backgrounds; any other value
    ''' keeps the grid's default style. It runs after each refill so that newly loaded rows are
    ''' coloured.
    ''' </summary>
    Private Sub pintarsemaforo()
        Dim cell As New DataGridViewImageCell()
        For Each row As DataGridViewRow In DgvAlertaxKm.Rows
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

    Private Sub DgvAlertas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

        ' Matching on DataPropertyName follows the bound field rather than the header text. The
        ' current row's plate is copied to TxtPlaca, where BtnVerPLaca reads it.
        Dim ColumnName As String = DgvAlertaxFecha.Columns(e.ColumnIndex).DataPropertyName
        If ColumnName = "Placa" Then
            TxtPlaca.Text = DgvAlertaxFecha.Rows(DgvAlertaxFecha.CurrentRow.Index).Cells("Placa").Value
        End If

    End Sub

    Private Sub BtnVerPLaca_Click(sender As Object, e As EventArgs) Handles BtnVerPLaca.Click
        Dim pl As String = TxtPlaca.Text
        ' Replaces the date grid's contents with per-plan kilometre rows for one plate, nearest to
        ' due first.
        cad = "SELECT  bus_id, Placa, PlanMante, KMAviso, FechaActual, KmActual, UltimoKmCambio, UltimaFecha, difKM, KMFaltante, ValorSemaforo   FROM V_AlertasKM " & " where placa='" & Replace(pl, "'", "''") & "' ORDER by KMFaltante"
        cls.LLenarGridview(DgvAlertaxFecha, cad)
        pintarsemaforo()
    End Sub

    Private Sub BtnVerTodos_Click(sender As Object, e As EventArgs) Handles BtnVerTodos.Click
        veralarmas()
    End Sub

    ''' <summary>
    ''' The site list is requeried each time the drop-down is pressed, so newly added sites appear
    ''' without reopening the form.
    ''' </summary>
    Private Sub CboSedes_MouseDown(sender As Object, e As MouseEventArgs) Handles CboSedes.MouseDown
        cad = "SELECT  Distinct Sede  FROM V_AlertasKM Where Sede is not null"
        cls.LlenarCBO(CboSedes, cad)
    End Sub

    Private Sub CboSedes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSedes.SelectedIndexChanged
        Dim sede As String = CboSedes.Text
        ' Only rows with ValorSemaforo above 1 are shown for the chosen site, sorted by plate and
        ' then plan.
        cad = "SELECT  bus_id, Placa, PlanMante, KMAviso, FechaActual, KmActual, UltimoKmCambio, UltimaFecha, difKM, KMFaltante, ValorSemaforo   FROM V_AlertasKM " & " where Sede='" & Replace(sede, "'", "''") & "' and valorsemaforo > 1 ORDER by placa,PlanMante"
        cls.LLenarGridview(DgvAlertaxFecha, cad)
        pintarsemaforo()
    End Sub

    ''' <summary>
    ''' Changing the date reloads the unfiltered view, which discards any plate or site filter
    ''' currently shown.
    ''' </summary>
    Private Sub DtpFecha_ValueChanged(sender As Object, e As EventArgs) Handles DtpFecha.ValueChanged
        veralarmas()
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        veralarmasplaca(CboPlaca.Text)
    End Sub
End Class
