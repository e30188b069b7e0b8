' Shows a local report over V_SalidaRptos for one unit and date range. Loading fills the unit list
' from buses not marked INACTIVO. The show button fills the report's dataset, queries the plate
' and amount total separately, passes these with the dates and unit as report parameters, then
' refreshes the viewer.
Imports Microsoft.Reporting.WinForms
Public Class frmReporteSalidaAlmacen
    Private cls As New clsBd
    Private cad As String
    Private Sub frmReporteSalidaAlmacen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cad = "select Unidad From v_buses Where  Estado<>'INACTIVO' Order  by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        ' Mono's BindingSource drops the DataMember the designer sets while its source initialises.
        VSalidaRptosBindingSource.DataMember = "V_SalidaRptos"
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub btnMostrarinf_Click(sender As System.Object, e As System.EventArgs) Handles btnMostrarinf.Click
        ' Filling must happen before RefreshReport so the viewer renders rows for the same dates
        ' and unit used by the totals query below.
        Me.V_SalidaRptosTableAdapter.Fill(Me.DataSetComprasUnidad.V_SalidaRptos, dtfecha1.Value.Date, dtfecha2.Value.Date, CboUnidad.Text)

        Dim sql As String
        ' The compact yyyyMMdd form is read by SQL Server the same way under any language or date
        ' format setting.
        Dim fecini As String = Format(dtfecha1.Value, "yyyyMMdd")
        Dim fecfin As String = Format(dtfecha2.Value, "yyyyMMdd")
        Dim placa As String = CboUnidad.Text
        Dim bus As String
        Dim monto As Double
        ' An aggregate without GROUP BY returns one row, so when nothing matches, isnull turns
        ' both columns into 0. Doubling quotes stops a quote in the unit text from ending the
        ' literal.
        sql = "Select isnull(max(placa),0), isnull(sum(Importe),0) from V_SalidaRptos Where Fecha>='" & fecini & "' And Fecha<='" & fecfin & "' And Bus='" & placa.Replace("'", "''") & "'"
        Dim dt As New DataTable
        dt = cls.LlenarDT(sql)
        If dt.Rows.Count > 0 Then
            bus = dt(0)(0)
            monto = dt(0)(1)
        Else
            bus = ""
            monto = 0
        End If

        Dim Parameter1 As New ReportParameter("parFechaini", dtfecha1.Value.Date)
        Dim Parameter2 As New ReportParameter("parFechafin", dtfecha2.Value.Date)
        Dim Parameter3 As New ReportParameter("parPlaca", CboUnidad.Text)
        Dim Parameter4 As New ReportParameter("parBus", bus)
        Dim Parameter5 As New ReportParameter("parMonto", monto)

        Me.ReportViewer1.LocalReport.SetParameters(Parameter1)
        Me.ReportViewer1.LocalReport.SetParameters(Parameter2)
        Me.ReportViewer1.LocalReport.SetParameters(Parameter4)
        Me.ReportViewer1.LocalReport.SetParameters(Parameter3)
        Me.ReportViewer1.LocalReport.SetParameters(Parameter3)
        Me.ReportViewer1.LocalReport.SetParameters(Parameter5)

        ' Refreshing only after every parameter is set makes the report render with all of them.
        Me.ReportViewer1.RefreshReport()
    End Sub


    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
