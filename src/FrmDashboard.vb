' Builds a dashboard that counts concluded work orders ('OT Concluida' rows of V_OrdenTrabajo).
' Each report button builds a grouped SQL count from the chosen year and month combos and passes
' it with a grid to the clsBd instance. It then copies the grid's rows into the single chart
' series Mant_Time. Time reports read CboAnio1/CboMes1 and use DgvDatos1, while model, Taller and
' Placa reports read CboAnio3/CboMes3 and use DgvDatos3. The chart type is set only by BtnMante
' (Column) and the model/Taller/Placa buttons (Bar), so time reports draw in whichever type was
' set last. Mouse-move handlers open or close the three menu panels and highlight the hovered
' button.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmDashboard
    ''' <summary>
    ''' Database helper that every query in this form goes through, by LlenarCBO or LLenarGridview,
    ''' each given the target control and the SQL text.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Holds only the query text between building it and passing it to cls, and each handler
    ''' overwrites it before use.
    ''' </summary>
    Dim cad As String


    Private Sub FrmDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only years that have at least one concluded order are listed, and the same year query
        ' goes to all three year combos.
        cad = "Select year(FApertura) as Año From V_OrdenTrabajo where Estado='OT Concluida' GROUP BY  year(FApertura) ORDER BY Año"
        cls.LlenarCBO(CboAnio1, cad)
        cls.LlenarCBO(CboAnio2, cad)
        cls.LlenarCBO(CboAnio3, cad)

        ' Month names come from DATENAME on the server, in the server's language, and the later
        ' month filters compare against DATENAME(MONTH,...) with this text, so both sides use that
        ' language. Grouping by both name and number lets ORDER BY NroMes sort January to December
        ' instead of alphabetically.
        cad = "Select datename(Month,FApertura) as Mes,  MONTH(FAPERTURA) AS NroMes  From V_OrdenTrabajo where Estado='OT Concluida' GROUP BY datename(Month,FApertura), MONTH(FAPERTURA) order by NroMes"
        cls.LlenarCBO(CboMes1, cad)
        cls.LlenarCBO(CboMes2, cad)
        cls.LlenarCBO(CboMes3, cad)

    End Sub

    ''' <summary>
    ''' Only CboMes1 is rebuilt when it opens, narrowed to months with concluded orders in the year
    ''' shown in CboAnio1, and the list is queried again on every drop-down.
    ''' </summary>
    Private Sub CboMes_DropDown(sender As Object, e As EventArgs) Handles CboMes1.DropDown
        ' Despite its name, mes holds the year. Val gives 0 for empty or non-numeric text, e.g. ""
        ' gives 0, and then no year filter is added.
        Dim mes As Integer = Val(CboAnio1.Text)

        cad = "Select datename(Month,FApertura) as Mes,  MONTH(FAPERTURA) AS NroMes  From V_OrdenTrabajo where Estado='OT Concluida'" & If(mes = 0, "", " and year(FApertura)=" & mes) & " GROUP BY datename(Month,FApertura), MONTH(FAPERTURA) order by NroMes "
        cls.LlenarCBO(CboMes1, cad)
    End Sub

    ''' <summary>
    ''' Counts concluded orders per month; the month combo is not read here.
    ''' </summary>
    Private Sub BtnManxMes_Click(sender As Object, e As EventArgs) Handles BtnManxMes.Click
        DgvDatos1.DataSource = Nothing
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio1.Text)
        ' With no year (Val gave 0), the rows also carry Año and are ordered by year then month
        ' number, so two years of data give up to 24 rows and each month name labels two chart
        ' points.
        If año = 0 Then
            cad = "Select year(FApertura) as Año,DATENAME(MONTH,FApertura) as Mes,  COUNT(Estado) as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' group by  year( FApertura),MONTH(FAPERTURA),DATENAME(MONTH,FApertura) order by 1, MONTH(FAPERTURA)"
        Else
            cad = "Select DATENAME(MONTH,FApertura) as Mes,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " group by  year( FApertura),MONTH(FAPERTURA),DATENAME(MONTH,FApertura) order by MONTH(FAPERTURA)"
        End If
        ' The chart is filled from the grid's rows after this call, not from the query itself, so
        ' the grid must hold the Mes and Cantidad columns named in the SELECT.
        cls.LLenarGridview(DgvDatos1, cad)

        If DgvDatos1.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos1.Rows
                If dr IsNot Nothing Then
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("Mes").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counts concluded orders per ISO week, with four query variants depending on whether a year
    ''' and a month are chosen.
    ''' </summary>
    Private Sub BtnManxSem_Click(sender As Object, e As EventArgs) Handles BtnManxSem.Click
        DgvDatos1.DataSource = Nothing
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio1.Text)
        ' Single quotes are doubled so the month text can sit inside the quoted SQL literal below;
        ' an empty combo leaves mes empty, and then no month filter is added.
        Dim mes As String = CboMes1.Text.Replace("'", "''")
        If año = 0 Then
            If mes = "" Then
                ' Weeks are grouped under year(FApertura), not the ISO year, so an early-January
                ' day that falls in ISO week 52 or 53 is counted under that week number in the new
                ' year.
                cad = "Select year(FApertura) as Año, DATEPART(ISO_WEEK,FAPERTURA) AS NUMSEM,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  group by  year( FApertura),DATEPART(ISO_WEEK,FAPERTURA) order by 1"
            Else
                cad = "Select year(FApertura) as Año, DATEPART(ISO_WEEK,FAPERTURA) AS NUMSEM,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  and DATENAME(MONTH,FApertura)='" & mes & "'" & " group by  year( FApertura),DATEPART(ISO_WEEK,FAPERTURA) order by 1"
            End If
        Else
            If mes = "" Then
                cad = "Select DATEPART(ISO_WEEK,FAPERTURA) AS NUMSEM,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " group by  year( FApertura),DATEPART(ISO_WEEK,FAPERTURA) order by DATEPART(ISO_WEEK,FAPERTURA)"
            Else
                cad = "Select DATEPART(ISO_WEEK,FAPERTURA) AS NUMSEM,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " and DATENAME(MONTH,FApertura)='" & mes & "'" & " group by  year( FApertura),DATEPART(ISO_WEEK,FAPERTURA) order by DATEPART(ISO_WEEK,FAPERTURA)"
            End If
        End If
        cls.LLenarGridview(DgvDatos1, cad)

        If DgvDatos1.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos1.Rows
                If dr IsNot Nothing Then
                    ' X values are bare week numbers, so with no year chosen the same week number
                    ' from several years becomes several points.
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("NUMSEM").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counts concluded orders per weekday name, again in four variants by year and month.
    ''' </summary>
    Private Sub BtnManxDiaSem_Click(sender As Object, e As EventArgs) Handles BtnManxDiaSem.Click
        DgvDatos1.DataSource = Nothing
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio1.Text)
        Dim mes As String = CboMes1.Text.Replace("'", "''")
        If año = 0 Then
            If mes = "" Then
                ' DATEPART(weekday) numbering depends on the server's first-day-of-week setting
                ' and DATENAME on its language. These no-year variants order only by year, so
                ' weekdays within a year come in no fixed order.
                cad = "Select year(FApertura) as Año,DATENAME(weekday,FApertura) as Dia, DATEPART(weekday,FAPERTURA) AS NumDia,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' group by  year( FApertura),DATENAME(weekday,FApertura),DATEPART(weekday,FAPERTURA) order by 1"
            Else
                cad = "Select year(FApertura) as Año,DATENAME(weekday,FApertura) as Dia, DATEPART(weekday,FAPERTURA) AS NumDia,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  and DATENAME(MONTH,FApertura)='" & mes & "'" & " group by year( FApertura),DATENAME(weekday,FApertura),DATEPART(weekday,FAPERTURA) order by 1"
            End If
        Else
            If mes = "" Then
                ' NumDia is not selected here, but the rows are still ordered by weekday number.
                cad = "Select DATENAME(weekday,FApertura) as Dia,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " group by year( FApertura),DATENAME(weekday,FApertura),DATEPART(weekday,FAPERTURA) order by DATEPART(weekday,FAPERTURA)"
            Else
                cad = "Select DATENAME(weekday,FApertura) as Dia,  COUNT(Estado) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " and DATENAME(MONTH,FApertura)='" & mes & "'" & " group by year( FApertura),DATENAME(weekday,FApertura),DATEPART(weekday,FAPERTURA) order by DATEPART(weekday,FAPERTURA)"
            End If
        End If
        cls.LLenarGridview(DgvDatos1, cad)


        If DgvDatos1.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos1.Rows
                If dr IsNot Nothing Then
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("Dia").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hovering opens this button's panel at 220 wide, collapses the other two to width 0 and
    ''' highlights only this button; the next two handlers do the same for their own panels.
    ''' </summary>
    Private Sub BtnMante_MouseMove(sender As Object, e As MouseEventArgs) Handles BtnMante.MouseMove
        ' RGB builds an OLE colour integer that FromOle turns back into a Color; RGB(0, 0, 0) is
        ' black, the unhighlighted state.
        BtnTipos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnModelos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        PnlTipos.Width = 0
        PnlMUS.Width = 0
        BtnMante.BackColor = ColorTranslator.FromOle(RGB(27, 38, 49))
        PnlTiempo.Width = 220
    End Sub

    Private Sub BtnTipos_MouseMove(sender As Object, e As MouseEventArgs) Handles BtnTipos.MouseMove
        PnlTiempo.Width = 0
        BtnMante.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnModelos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        PnlMUS.Width = 0
        BtnTipos.BackColor = ColorTranslator.FromOle(RGB(27, 38, 49))
        PnlTipos.Width = 220
    End Sub
    Private Sub BtnModelos_MouseMove(sender As Object, e As MouseEventArgs) Handles BtnModelos.MouseMove
        PnlTiempo.Width = 0
        PnlTipos.Width = 0
        BtnMante.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnTipos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnModelos.BackColor = ColorTranslator.FromOle(RGB(27, 38, 49))
        PnlMUS.Width = 220
    End Sub

    ''' <summary>
    ''' Moving over Panel2 clears every highlight but leaves the panel widths unchanged, so an
    ''' opened panel stays open.
    ''' </summary>
    Private Sub Panel2_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel2.MouseMove
        BtnMante.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnTipos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
        BtnModelos.BackColor = ColorTranslator.FromOle(RGB(0, 0, 0))
    End Sub


    ''' <summary>
    ''' Counts concluded orders per Modelo value from the third year/month pair, drawn as bars.
    ''' </summary>
    Private Sub BtnMantxModelo_Click(sender As Object, e As EventArgs) Handles BtnMantxModelo.Click
        DgvDatos3.DataSource = Nothing
        ' Bar stays set on the shared series, so later time reports also draw as bars until
        ' BtnMante is clicked.
        CharDatos.Series("Mant_Time").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio3.Text)
        Dim mes As String = CboMes3.Text.Replace("'", "''")
        If año = 0 Then
            If mes = "" Then
                cad = "Select  Modelo,COUNT (Modelo)  as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' Group by  Modelo order by Modelo"
            Else
                ' With a month but no year the rows are split by year, so a Modelo with orders in
                ' that month in two different years appears twice in the chart.
                cad = "Select  year(FApertura) as Año, DATENAME(MONTH,FApertura) as Mes,Modelo,COUNT (Modelo) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Modelo order by 1"
            End If
        Else
            If mes = "" Then
                ' ORDER BY 1 sorts by the first selected column, Modelo, here and in the next
                ' variant. COUNT(Modelo) skips NULLs, so a NULL Modelo group shows 0.
                cad = "Select  Modelo,COUNT (Modelo) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & "  Group by year(FApertura), Modelo order by 1"
            Else
                cad = "Select  Modelo,COUNT (Modelo) as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Modelo order by 1"
            End If
        End If
        cls.LLenarGridview(DgvDatos3, cad)


        If DgvDatos3.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos3.Rows
                If dr IsNot Nothing Then
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("Modelo").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clicking sets the panel to 200, narrower than the 220 set on hover, and restores Column
    ''' charts for the time reports.
    ''' </summary>
    Private Sub BtnMante_Click(sender As Object, e As EventArgs) Handles BtnMante.Click
        CharDatos.Series("Mant_Time").ChartType = DataVisualization.Charting.SeriesChartType.Column
        PnlTiempo.Width = 200
    End Sub

    Private Sub BtnTipos_Click(sender As Object, e As EventArgs) Handles BtnTipos.Click
        PnlTipos.Width = 200
    End Sub

    Private Sub BtnModelos_Click(sender As Object, e As EventArgs) Handles BtnModelos.Click
        PnlMUS.Width = 200
    End Sub

    Private Sub CharDatos_Click(sender As Object, e As EventArgs) Handles CharDatos.Click

    End Sub

    ''' <summary>
    ''' Same four query shapes as the Modelo report, counting by Taller; ORDER BY 1 sorts by Taller,
    ''' or by year when a month but no year is chosen.
    ''' </summary>
    Private Sub BtnMantxSede_Click(sender As Object, e As EventArgs) Handles BtnMantxSede.Click
        DgvDatos3.DataSource = Nothing
        CharDatos.Series("Mant_Time").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio3.Text)
        Dim mes As String = CboMes3.Text.Replace("'", "''")
        If año = 0 Then
            If mes = "" Then
                cad = "Select  Taller,COUNT (Taller)  as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' Group by Taller order by Taller"
            Else
                cad = "Select  year(FApertura) as Año, DATENAME(MONTH,FApertura) as Mes,Taller,COUNT (Taller) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Taller order by 1"
            End If
        Else
            If mes = "" Then
                cad = "Select  Taller,COUNT (Taller) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & "  Group by year(FApertura), Taller order by 1"
            Else
                cad = "Select  Taller,COUNT (Taller) as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Taller order by 1"
            End If
        End If
        cls.LLenarGridview(DgvDatos3, cad)


        If DgvDatos3.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos3.Rows
                If dr IsNot Nothing Then
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("Taller").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same four shapes again, counting by Placa, so the chart gets one bar per Placa value, or one
    ''' per Placa and year when only a month is chosen.
    ''' </summary>
    Private Sub BtnMantxUnidad_Click(sender As Object, e As EventArgs) Handles BtnMantxUnidad.Click
        DgvDatos3.DataSource = Nothing
        CharDatos.Series("Mant_Time").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        CharDatos.Series("Mant_Time").Points.Clear()
        Dim año As Integer = Val(CboAnio3.Text)
        Dim mes As String = CboMes3.Text.Replace("'", "''")
        If año = 0 Then
            If mes = "" Then
                cad = "Select  Placa,COUNT (Placa)  as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' Group by Placa order by Placa"
            Else
                cad = "Select  year(FApertura) as Año, DATENAME(MONTH,FApertura) as Mes,Placa,COUNT (Placa) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida'  and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Placa order by 1"
            End If
        Else
            If mes = "" Then
                cad = "Select  Placa,COUNT (Placa) as Cantidad  From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & "  Group by year(FApertura), Placa order by 1"
            Else
                cad = "Select  Placa,COUNT (Placa) as Cantidad From V_OrdenTrabajo where Estado='OT Concluida' and year(FApertura)=" & año & " and DATENAME(MONTH,FApertura)='" & mes & "'" & " Group by year(FApertura), DATENAME(MONTH,FApertura),Placa order by 1"
            End If
        End If
        cls.LLenarGridview(DgvDatos3, cad)


        If DgvDatos3.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DgvDatos3.Rows
                If dr IsNot Nothing Then
                    CharDatos.Series("Mant_Time").Points.AddXY(dr.Cells("Placa").Value, dr.Cells("Cantidad").Value)
                End If
            Next
        End If
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
