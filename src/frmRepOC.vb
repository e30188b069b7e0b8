''' <summary>
''' Shows a purchase-order report in a ReportViewer for the order whose id the caller puts in oc_id
''' before the form loads. On load it fills the report's detail dataset, reads the order's header
''' row from V_ComprasProv and closes at once if there is none. The order number, payment condition
''' and total come partly from text boxes on the FrmRegOC default instance, so that form must
''' already hold this order's values. Net amount, tax and the total in words are derived from that
''' total. All values reach the report as named parameters before it is refreshed.
''' </summary>
Public Class frmRepOC
    Public oc_id As Long
    ''' <summary>
    ''' Passed to the report unchanged as parContacto.
    ''' </summary>
    Public contacto As String
    Dim cls As New clsBd

    Private Sub frmRepOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Fills the dataset the report's detail table is bound to.
        Me.V_DTPedidosTableAdapter.FillOC(Me.DataSetOC.V_DTPedidos, oc_id)


        Dim cad, prov, ruc, fecha, ccosto, nped, serie, moneda, solicita, sede, placa, unidad, cotiza, losocs1, local, forpago As String
        Dim dt As New DataTable
        ' The Item indexes read below follow this column order, so adding or reordering columns
        ' shifts every field.
        cad = "Select Proveedor,RucProv,FechaAutoriza,FechaOrden,CCostos,NomTaller" _
            & ",NroPedido,Tipomoneda,EmpSol,Placa,Unidad,LocalAutoriza,Correlativo,FormaPago,Sede,Oc_id,Serie,NroOt" _
            & " from V_ComprasProv Where Oc_id=" & oc_id
        dt = cls.LlenarDT(cad)

        ' With no header row the form closes before any parameter is set.
        If dt.Rows.Count = 0 Then
            Me.Close()
            Exit Sub

        End If

        ' Fields prefixed with "" & are made into text, so a DBNull becomes an empty string; the
        ' rest are assigned as they come.
        prov = dt.Rows(0).Item(0)
        ruc = dt.Rows(0).Item(1)
        fecha = dt.Rows(0).Item(3)
        ccosto = dt.Rows(0).Item(4)
        sede = "" & dt.Rows(0).Item(14)
        nped = dt.Rows(0).Item(6)
        moneda = dt.Rows(0).Item(7)
        solicita = "" & dt.Rows(0).Item(8)
        placa = dt.Rows(0).Item(9)
        unidad = dt.Rows(0).Item(10)
        cotiza = "" & dt.Rows(0).Item(11)
        local = "" & dt.Rows(0).Item(12)
        forpago = "" & dt.Rows(0).Item(13)
        losocs1 = dt.Rows(0).Item(15)
        Dim noc As String
        Dim serie1 As String = dt.Rows(0).Item(16)
        Dim nrot As String = dt.Rows(0).Item(17)

        ' The value at index 12 (Correlativo) decides the number: "0" takes the number typed in
        ' FrmRegOC, otherwise it is series and correlativo joined, e.g. "001" and "45" give
        ' "001-45".
        If local = "0" Then

            noc = FrmRegOC.TxtNroC.Text
        Else
            noc = serie1 & "-" & local
        End If

        ' Any payment form other than exactly "Credito" is shown as a single space.
        If forpago <> "Credito" Then
            forpago = " "

        End If
        Dim condpago As String = FrmRegOC.TxtDetFrmPago.Text
        Dim total, igv, subtotal As Double
        Dim enletras As String
        ' Val reads only the leading numeric part of the text, so a blank or non-numeric box gives
        ' 0.
        total = Val(FrmRegOC.TxtTotalOC.Text)
        enletras = Letras(total)

        ' The total is taken as tax-inclusive at 18%: a total of 118 gives a subtotal of 100.00
        ' and IGV of 18.00.
        subtotal = Math.Round(total / 1.18, 2)
        igv = Math.Round(subtotal * 0.18, 2)


        Dim orden As New Microsoft.Reporting.WinForms.ReportParameter("parOC", noc)
        Dim proveedor As New Microsoft.Reporting.WinForms.ReportParameter("parProv", prov)
        Dim rucproveedor As New Microsoft.Reporting.WinForms.ReportParameter("parRuc", ruc)
        Dim fechaorden As New Microsoft.Reporting.WinForms.ReportParameter("parFecha", fecha)
        Dim centrocosto As New Microsoft.Reporting.WinForms.ReportParameter("parCcostos", ccosto)
        Dim sedes As New Microsoft.Reporting.WinForms.ReportParameter("parSede", sede)
        Dim cotizado As New Microsoft.Reporting.WinForms.ReportParameter("parCotiza", cotiza)

        Dim monedas As New Microsoft.Reporting.WinForms.ReportParameter("parMoneda", moneda)
        Dim solicitante As New Microsoft.Reporting.WinForms.ReportParameter("parSolicita", solicita)
        Dim pl As New Microsoft.Reporting.WinForms.ReportParameter("parPlaca", placa)
        Dim und As New Microsoft.Reporting.WinForms.ReportParameter("parUnidad", unidad)
        Dim pedido As New Microsoft.Reporting.WinForms.ReportParameter("parPedido", nped)
        Dim losOcs As New Microsoft.Reporting.WinForms.ReportParameter("parOcs", losocs1)
        Dim cnt As New Microsoft.Reporting.WinForms.ReportParameter("parContacto", contacto)
        Dim cp1 As New Microsoft.Reporting.WinForms.ReportParameter("parCondi1", condpago)
        Dim cp As New Microsoft.Reporting.WinForms.ReportParameter("parFPago", forpago)
        ' Only the total is formatted, with two decimals and digit grouping; subtotal and IGV go
        ' in as plain numeric text.
        Dim tt As New Microsoft.Reporting.WinForms.ReportParameter("parTotal", FormatNumber(total, 2, TriState.True, TriState.True))
        Dim letr As New Microsoft.Reporting.WinForms.ReportParameter("parSubtotal", subtotal)
        Dim ig As New Microsoft.Reporting.WinForms.ReportParameter("parIgv", igv)

        Dim leyenda As New Microsoft.Reporting.WinForms.ReportParameter("parLetra", UCase(enletras))
        Dim serie2 As New Microsoft.Reporting.WinForms.ReportParameter("parSerie", serie1)
        Dim nrot2 As New Microsoft.Reporting.WinForms.ReportParameter("parNroOt", nrot)

        ' Every name passed here has to exist as a parameter in the report definition.
        Me.ReportViewer1.LocalReport.SetParameters(orden)
        Me.ReportViewer1.LocalReport.SetParameters(cnt)
        Me.ReportViewer1.LocalReport.SetParameters(cp1)
        Me.ReportViewer1.LocalReport.SetParameters(cp)
        Me.ReportViewer1.LocalReport.SetParameters(proveedor)
        Me.ReportViewer1.LocalReport.SetParameters(rucproveedor)
        Me.ReportViewer1.LocalReport.SetParameters(fechaorden)
        Me.ReportViewer1.LocalReport.SetParameters(centrocosto)
        Me.ReportViewer1.LocalReport.SetParameters(sedes)
        Me.ReportViewer1.LocalReport.SetParameters(cotizado)

        Me.ReportViewer1.LocalReport.SetParameters(monedas)
        Me.ReportViewer1.LocalReport.SetParameters(solicitante)
        Me.ReportViewer1.LocalReport.SetParameters(pl)
        Me.ReportViewer1.LocalReport.SetParameters(und)
        Me.ReportViewer1.LocalReport.SetParameters(pedido)
        Me.ReportViewer1.LocalReport.SetParameters(losOcs)
        Me.ReportViewer1.LocalReport.SetParameters(tt)
        Me.ReportViewer1.LocalReport.SetParameters(letr)
        Me.ReportViewer1.LocalReport.SetParameters(ig)
        Me.ReportViewer1.LocalReport.SetParameters(leyenda)
        Me.ReportViewer1.LocalReport.SetParameters(nrot2)


        ' Renders the report with the parameters above and the dataset filled on load.
        ReportViewer1.RefreshReport()

    End Sub
End Class
