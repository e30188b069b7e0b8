' Stand-in for SUNAT's exchange-rate web API: GET /v1/tipo-cambio-sunat?fecha=yyyy-MM-dd answers
' {"fecha","compra","venta"} from tipocambio.csv; a date without a row takes the latest earlier one.
Imports System.Globalization
Module TipoCambio
    Function Responder(fecha As String, ByRef estado As Integer) As String
        Dim inv = CultureInfo.InvariantCulture, dia As Date, mejor As String() = Nothing, fMejor As Date
        If Not Date.TryParseExact(fecha, "yyyy-MM-dd", inv, DateTimeStyles.None, dia) Then
            estado = 400 : Return "{""error"":""fecha no válida, se espera yyyy-MM-dd""}"
        End If
        For Each linea In LeerDatos("tipocambio.csv")
            Dim c = linea.Split(","c), f = Date.ParseExact(c(0).Trim(), "yyyy-MM-dd", inv)
            If f <= dia AndAlso (mejor Is Nothing OrElse f > fMejor) Then mejor = c : fMejor = f
        Next
        If mejor Is Nothing Then estado = 404 : Return "{""error"":""sin tipo de cambio para " & fecha & """}"
        Return String.Format(inv, "{{""fecha"":""{0}"",""compra"":{1},""venta"":{2}}}", fecha,
                             Decimal.Parse(mejor(1), inv), Decimal.Parse(mejor(2), inv))
    End Function
End Module
