''' <summary>
''' Loads spare-part outputs for the date and warehouse picked on the form into a dataset and shows
''' them in a report viewer. Both load and the process button fill with the date as dd/MM/yyyy text
''' and the combo's text; the button also hands both to the report as parameters.
''' </summary>
Public Class FrmSalidarepuestos
    Dim ctrl As New clsBd
    Dim cad As String

    Private Sub FrmSalidarepuestos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Fecha As String = Format(dtfecha.Value.Date, "dd/MM/yyyy")
        Dim Almacen As String = cboAlmacen.Text


        ' The same date string fills the first and third query parameters.
        Me.V_SalidaRepuestosTableAdapter.Fill(Me.DSetSalidaRptos.V_SalidaRepuestos, Fecha, Almacen, Fecha)
    End Sub

    Private Sub cboAlmacen_DropDown(sender As Object, e As EventArgs) Handles cboAlmacen.DropDown
        cad = "Select Distinct Almacen  From V_SalidaRepuestos "
        ' The list is rebuilt from distinct warehouses each time it opens.
        ctrl.LlenarCBO(cboAlmacen, cad)
    End Sub

    Private Sub btnprocesar_Click(sender As Object, e As EventArgs) Handles btnprocesar.Click
        Dim Fecha As String = Format(dtfecha.Value.Date, "dd/MM/yyyy")
        Dim Almacen As String = cboAlmacen.Text

        Me.V_SalidaRepuestosTableAdapter.Fill(Me.DSetSalidaRptos.V_SalidaRepuestos, Fecha, Almacen, Fecha)

        ' These names must match parameters defined in the local report.
        Dim par1 As New Microsoft.Reporting.WinForms.ReportParameter("parFecha", Fecha)
        Dim par2 As New Microsoft.Reporting.WinForms.ReportParameter("parAlmacen", Almacen)

        Me.ReportViewer1.LocalReport.SetParameters(par1)
        Me.ReportViewer1.LocalReport.SetParameters(par2)
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
