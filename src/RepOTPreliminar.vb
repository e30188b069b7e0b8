Imports Microsoft.Reporting.WinForms
Public Class RepOTPreliminar
    ''' <summary>
    ''' Must be assigned before the form loads, since the load handler uses it to filter every table
    ''' and the header query.
    ''' </summary>
    Public nroOT As Long
    Dim cls As New clsBd
    Private Sub RepOTPreliminar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each adapter fills its dataset table with only the rows for this order number, and these
        ' tables feed the report's data regions.
        Me.V_OTActividadesTableAdapter.Fill(Me.DataSetOT.V_OTActividades, nroOT)

        Me.V_OTBusArticulosTableAdapter.Fill(Me.DataSetOT.V_OTBusArticulos, nroOT)

        Me.V_OTServiciosTableAdapter.Fill(Me.DataSetOT.V_OTServicios, nroOT)

        ' Columns are read back by position, so their order here must match the indexes below.
        ' Unidad joins the bus number and plate, for example 12 and ABC-123 give "12|ABC-123".
        Dim pSQl = "Select ID as OT,NroBus+'|'+Placa as Unidad,TManten,FApertura,Conductor,kM,Mecanico,Taller,Comenta,Inversion,Horometro,Cliente from V_OrdenTrabajo Where id=" & nroOT
        Dim dt_ As New DataTable
        dt_ = cls.LlenarDT(pSQl)
        ' When no order matches, the form closes before any parameter is set or the report is
        ' rendered.
        If dt_.Rows.Count = 0 Then
            Close()
            Exit Sub
        End If
        ' Index 0, the order id, is skipped because nroOT already holds it. Fields prefixed with
        ' "" turn a database null into an empty string, while the directly assigned ones need a
        ' non-null value.
        Dim Unidad As String = dt_.Rows(0).Item(1)
        Dim tpmante As String = dt_.Rows(0).Item(2)
        Dim fapertura As String = dt_.Rows(0).Item(3)
        Dim conductor As String = "" & dt_.Rows(0).Item(4)
        Dim kms As String = dt_.Rows(0).Item(5)
        Dim mec As String = dt_.Rows(0).Item(6)
        Dim tal As String = "" & dt_.Rows(0).Item(7)
        Dim obs As String = dt_.Rows(0).Item(8)
        Dim imp As String = dt_.Rows(0).Item(9)
        Dim hr As String = "" & dt_.Rows(0).Item(10)
        Dim cli As String = "" & dt_.Rows(0).Item(11)


        ' Each name must match a parameter defined in the report, or setting it fails.
        Dim rpt1 As ReportParameter = New ReportParameter("nroOT", CStr(nroOT))
        Dim rpt2 As ReportParameter = New ReportParameter("Unidad", Unidad)
        Dim rpt3 As ReportParameter = New ReportParameter("tpmante", tpmante)
        Dim rpt4 As ReportParameter = New ReportParameter("fapertura", fapertura)
        Dim rpt5 As ReportParameter = New ReportParameter("conductor", conductor)
        Dim rpt6 As ReportParameter = New ReportParameter("kms", kms)
        Dim rpt7 As ReportParameter = New ReportParameter("mecanico", mec)
        Dim rpt8 As ReportParameter = New ReportParameter("taller", tal)
        Dim rpt9 As ReportParameter = New ReportParameter("Observacion", obs)
        Dim rpt10 As ReportParameter = New ReportParameter("Inversion", imp)
        Dim rpt11 As ReportParameter = New ReportParameter("Horometro", hr)
        Dim rpt12 As ReportParameter = New ReportParameter("Cliente", cli)


        Me.ReportViewer1.LocalReport.SetParameters(rpt1)
        Me.ReportViewer1.LocalReport.SetParameters(rpt2)
        Me.ReportViewer1.LocalReport.SetParameters(rpt3)
        Me.ReportViewer1.LocalReport.SetParameters(rpt4)
        Me.ReportViewer1.LocalReport.SetParameters(rpt5)
        Me.ReportViewer1.LocalReport.SetParameters(rpt6)
        Me.ReportViewer1.LocalReport.SetParameters(rpt7)
        Me.ReportViewer1.LocalReport.SetParameters(rpt8)
        Me.ReportViewer1.LocalReport.SetParameters(rpt9)
        Me.ReportViewer1.LocalReport.SetParameters(rpt12)
        ' Renders only after the tables are filled and the parameters are set.
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
