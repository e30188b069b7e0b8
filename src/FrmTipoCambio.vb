' Windows form for the TipoCambio exchange-rate table: it lists stored rates for a date range and
' fetches one date's rate from the service at the UrlTipoCambio setting, inserting it unless that
' date already has a row. Both buttons build SQL in the shared cad field, run it through cls and
' refill DgvTc.
Imports Newtonsoft.Json.Linq
Public Class FrmTipoCambio

    Dim cad As String
    Dim cls As New clsBd
    Private Sub BtnConsultar_Click(sender As Object, e As EventArgs) Handles BtnConsultar.Click
        ' Dates become yyyyMMdd text, and Between includes both ends, so 20240105 to 20240110
        ' gives six days, newest first.
        cad = "Select tc_fecha,tc_compra,tc_venta From TipoCambio Where tc_fecha Between '" & Format(DtpDesde.Value.Date, "yyyyMMdd") & "' and '" & Format(DtpHasta.Value.Date, "yyyyMMdd") & "' Order by tc_fecha desc"
        cls.LLenarGridview(DgvTc, cad)
    End Sub

    Private Sub BtnGetTc_Click(sender As Object, e As EventArgs) Handles BtnGetTc.Click
        Dim fecGet As String = Format(DtpFechaGetTc.Value, "yyyy-MM-dd")

        ' Sets TLS 1.2 for the whole process before the download.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

        Dim compra As String
        Dim venta As String

        Dim oClient = New System.Net.WebClient()

        Dim result = oClient.DownloadString(Configuration.ConfigurationManager.AppSettings("UrlTipoCambio") & "?fecha=" & fecGet)

        Dim resultObject As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(result)

        ' Invariant culture keeps a dot separator in the SQL, so 3.75 never becomes 3,75 under a
        ' comma culture.
        compra = resultObject("compra").Value(Of Decimal)().ToString(Globalization.CultureInfo.InvariantCulture)
        venta = resultObject("venta").Value(Of Decimal)().ToString(Globalization.CultureInfo.InvariantCulture)
        ' The inserted date is the one the service returns, and the duplicate check below uses
        ' the same date.
        fecGet = resultObject("fecha").ToString

        cad = "select count(tc_id ) from TipoCambio where tc_fecha='" & Replace(fecGet, "'", "''") & "'"

        Dim tc As Integer = cls.buscarCodigo(cad)
        If tc >= 1 Then
            MsgBox("Tipo de Cambio para:" & fecGet & vbNewLine & "Ya esta Registrado", vbInformation, "Tipo de Cambio")
        Else
            ' Values without a column list depends on the table's column order.
            cad = "Insert TipoCambio Values('" & Replace(fecGet, "'", "''") & "'," & compra & "," & venta & ")"
            cls.actualizaDato(cad)
        End If

        ' Both branches reload every row, ignoring the range pickers.
        cad = "Select tc_fecha,tc_compra,tc_venta From TipoCambio ORDER BY tc_fecha desc"
        cls.LLenarGridview(DgvTc, cad)

    End Sub

    Private Sub FrmTipoCambio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fetch and range pickers only accept dates from 1 January 2022 up to the form's load
        ' time.
        DtpFechaGetTc.MaxDate = Now
        DtpFechaGetTc.MinDate = CDate("01/01/2022")


        DtpDesde.MinDate = CDate("01/01/2022")
        DtpHasta.MinDate = CDate("01/01/2022")

        DtpDesde.MaxDate = Now
        DtpHasta.MaxDate = Now

    End Sub
End Class
