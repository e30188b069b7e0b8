''' <summary>
''' Holds application-wide values shared by the forms, among them cadenasql, the connection string
''' every BdParam helper opens, plus two utilities. Letras writes an amount in Spanish words with
''' its cents as a fraction, first rounding to whole cents and then building the words recursively
''' through EnLetras, Resto and Apocope. ActualizarTC stores today's exchange rate at most once per
''' day. It fetches the rate as JSON from the address configured under UrlTipoCambio.
''' </summary>
Module modgen
    Public cadenasql As String
    Public baseDatos As String = "BDTallerTemp"
    Public empresa As String = My.Application.Info.CompanyName
    Public Xus As String
    Public xus_id As Integer
    Public xloc_id As Integer
    Public xlocal As String = ""
    Public xnivel As Integer
    Public xnivel2 As Object
    Public registrosGrilla As Integer

    Public Function Letras(ByVal numero As Double) As String
        ' Math.Round rounds halves to even. For 1234.5 this gives 123450 cents, which reads MIL
        ' DOSCIENTOS TREINTA Y CUATRO CON 50/100.
        Dim centimos As Long = Math.Round(numero * 100)
        Return EnLetras(centimos \ 100) & " CON " & Format(centimos Mod 100, "00") & "/100"
    End Function

    Private Function EnLetras(ByVal n As Long) As String
        Dim unidades() As String = {"CERO", "UNO", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", "DIEZ",
            "ONCE", "DOCE", "TRECE", "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE"}
        Dim decenas() As String = {"", "", "VEINTE", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
        Dim centenas() As String = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS",
            "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}
        If n < 20 Then Return unidades(n)
        If n < 30 Then Return IIf(n = 20, "VEINTE", "VEINTI" & unidades(n - 20))
        If n < 100 Then Return decenas(n \ 10) & IIf(n Mod 10 > 0, " Y " & unidades(n Mod 10), "")
        If n = 100 Then Return "CIEN"
        If n < 1000 Then Return centenas(n \ 100) & Resto(n Mod 100)
        If n < 2000 Then Return "MIL" & Resto(n Mod 1000)
        ' Apocope shortens a trailing UNO before MIL, so 21000 reads VEINTIUN MIL.
        If n < 1000000 Then Return Apocope(EnLetras(n \ 1000)) & " MIL" & Resto(n Mod 1000)
        If n < 2000000 Then Return "UN MILLON" & Resto(n Mod 1000000)
        Return Apocope(EnLetras(n \ 1000000)) & " MILLONES" & Resto(n Mod 1000000)
    End Function

    Private Function Resto(ByVal n As Long) As String
        Return IIf(n > 0, " " & EnLetras(n), "")
    End Function

    Private Function Apocope(ByVal texto As String) As String
        Return IIf(texto.EndsWith("UNO"), texto.Substring(0, texto.Length - 1), texto)
    End Function

    Public Sub ActualizarTC()
        ' Any exception, such as no network or a missing compra field, is swallowed. Today then
        ' has no rate until a later call succeeds.
        Try
            ' If a row for today is already stored, nothing is fetched.
            If EjecutarSql("Select count(tc_id) From TipoCambio Where tc_fecha=@fecha", "@fecha", Today) > 0 Then Exit Sub
            Dim tc = Newtonsoft.Json.Linq.JObject.Parse(New Net.WebClient().DownloadString(
                Configuration.ConfigurationManager.AppSettings("UrlTipoCambio") & "?fecha=" & Format(Today, "yyyy-MM-dd")))
            EjecutarSql("Insert TipoCambio Values(@fecha,@compra,@venta)", "@fecha", Today, "@compra", CDec(tc("compra")), "@venta", CDec(tc("venta")))
        Catch ex As Exception
        End Try
    End Sub
End Module
