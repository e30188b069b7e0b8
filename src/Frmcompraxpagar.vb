''' <summary>
''' Purchases still pending payment (Compras.oc_estadopago='Pendiente'). The chosen one fills the
''' reference, amount, cost centre and document of FrmNuevoEgreso.
''' </summary>
Public Class Frmcompraxpagar
    Private Sub Frmcompraxpagar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerCompras()
    End Sub

    Private Sub VerCompras() Handles TxtBuscar.TextChanged
        ' VerCompras also runs on every keystroke in TxtBuscar. The text goes in as parameter @p
        ' wrapped in %, so it matches anywhere in the supplier name. An empty box lists all
        ' pending, non-annulled purchases, oldest first.
        DgvCompras.DataSource = LlenarTabla("Select Oc_id,FechaCompra,Proveedor,RucProv,Factura,Tipomoneda,Monto,MontoSoles,CCostos From V_Compras" &
            " Where Oc_id In (Select oc_id From Compras Where oc_estadopago='Pendiente') And Estado Not Like 'ANULADO%' And Proveedor Like @p Order by FechaCompra",
            "@p", "%" & TxtBuscar.Text & "%")
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click, DgvCompras.DoubleClick
        If DgvCompras.CurrentRow Is Nothing Then Exit Sub
        Dim r As DataGridViewRow = DgvCompras.CurrentRow
        ' Prefixing "" turns a null Factura cell into an empty string, so the splits below always
        ' work on text.
        Dim doc As String = "" & r.Cells("Factura").Value
        With FrmNuevoEgreso
            .txtRefdoc.Text = "" & r.Cells("Oc_id").Value
            ' InvariantCulture writes the amount with a dot as decimal separator, whatever the
            ' regional settings are.
            .txtmonto.Text = Convert.ToString(r.Cells("MontoSoles").Value, Globalization.CultureInfo.InvariantCulture)
            .txtdescrip.Text = "OC " & r.Cells("Oc_id").Value & " " & r.Cells("Proveedor").Value
            .cboccostos.Text = "" & r.Cells("CCostos").Value
            ' A document like F001-123 gives serie and number.
            .txtSerie.Text = If(doc.Contains("-"), doc.Substring(0, doc.IndexOf("-")), "")
            ' With no hyphen, IndexOf gives -1, so Substring(0) keeps the whole document as the
            ' number and the serie stays empty.
            .txtnrodoc.Text = doc.Substring(doc.IndexOf("-") + 1)
        End With
        Close()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
