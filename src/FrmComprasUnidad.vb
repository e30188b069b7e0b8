''' <summary>
''' Loads active bus units into a combo box when the form opens. On button click, it fills a typed
''' dataset with the chosen unit's purchases between two dates. It then queries the highest plate
''' and total amount for that same range and unit. Finally it passes the dates, unit, plate and
''' total to the local report and redraws it.
''' </summary>
Public Class FrmComprasUnidad
    Dim CLS As New clsBd
    Private Sub FrmComprasUnidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim query As String
        query = "select Unidad From v_buses Where  Estado<>'INACTIVO' Order  by unidad"
        ' Only units whose Estado is not INACTIVO are listed, sorted by unit.
        CLS.LlenarCBO(CboUnidad, query)
        ' Mono's BindingSource drops the DataMember the designer sets while its source initialises.
        VComprasUnidadBindingSource.DataMember = "V_ComprasUnidad"
    End Sub

    Private Sub btnMostrarinf_Click(sender As Object, e As EventArgs) Handles btnMostrarinf.Click
        ' Only the Date part of each picker is passed, so the time of day does not narrow the
        ' range.
        V_ComprasUnidadTableAdapter.Fill(DataSetComprasUnidad.V_ComprasUnidad, dtfecha1.Value.Date, dtfecha2.Value.Date, CboUnidad.Text)

        Dim vFechaDesde As String
        Dim vFechahasta As String
        Dim vPlaca As String
        vFechaDesde = Format(Me.dtfecha1.Value, "yyyyMMdd")
        vFechahasta = Format(Me.dtfecha2.Value, "yyyyMMdd")
        vPlaca = CboUnidad.Text

        Dim consultar As String
        Dim Monto As String


        Dim dtMo As New DataTable
        ' Quotes in the unit text are doubled so it stays one SQL literal. With no matching
        ' purchases, the aggregate still yields one row of 0, 0.
        consultar = "Select isnull(max(placa),0), isnull(sum(Monto),0) from V_Compras Where FechaCompra>='" + vFechaDesde + "' And FechaCompra<='" + vFechahasta + "' And Unidad='" + vPlaca.Replace("'", "''") + "'"
        dtMo = CLS.LlenarDT(consultar)
        Dim Placa As String
        Dim MontoGr As Double

        If dtMo.Rows.Count > 0 Then
            ' Column 0 holds the plate and column 1 the summed amount, matching the select order.
            Placa = dtMo(0)(0)
            MontoGr = dtMo(0)(1)
        Else
            Placa = ""
            MontoGr = 0
        End If


        Dim parFechaini As New Microsoft.Reporting.WinForms.ReportParameter("parFechaini", Me.dtfecha1.Value.Date)
        Dim parFechafin As New Microsoft.Reporting.WinForms.ReportParameter("parFechafin", Me.dtfecha2.Value.Date)
        Dim parPlaca As New Microsoft.Reporting.WinForms.ReportParameter("parPlaca", CboUnidad.Text)
        Dim parBus As New Microsoft.Reporting.WinForms.ReportParameter("parBus", Placa)
        Dim parMonto As New Microsoft.Reporting.WinForms.ReportParameter("parMonto", MontoGr)

        ' Each name must match a parameter declared in the report.
        Me.ReportViewer1.LocalReport.SetParameters(parFechaini)
        Me.ReportViewer1.LocalReport.SetParameters(parFechafin)
        Me.ReportViewer1.LocalReport.SetParameters(parBus)
        Me.ReportViewer1.LocalReport.SetParameters(parPlaca)
        Me.ReportViewer1.LocalReport.SetParameters(parPlaca)
        Me.ReportViewer1.LocalReport.SetParameters(parMonto)

        ' The report redraws with the freshly filled dataset and these parameters.
        Me.ReportViewer1.RefreshReport()


    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub
End Class
