' Stand-in for the Konexa Track GPS SOAP service (KonexaTrackServiceIntegracion.asmx, namespace
' http://localhost/Track/): gps_data_kilometraje answers, as an ASMX DataTable (schema + diffgram),
' the kilometres between the first and last odometer reading of odometro.csv inside the range.
' Other operations get a SOAP fault.
Imports System.Data
Imports System.Globalization
Imports System.Xml
Imports System.Xml.Linq
Module Konexa
    Const NS = "http://localhost/Track/", SOAP = "http://schemas.xmlsoap.org/soap/envelope/"

    Function Responder(peticion As String, ByRef estado As Integer) As String
        Dim op As XElement = Nothing
        Try
            op = XDocument.Parse(peticion).Root.Element(XName.Get("Body", SOAP)).Elements().First()
        Catch ex As Exception
        End Try
        estado = 500
        If op Is Nothing Then Return Falla("Petición SOAP no válida")
        ' This stub picks the operation from the first element of the SOAP body and ignores the
        ' SOAPAction header, whereas an ASMX service routes requests by that header by default.
        If op.Name <> XName.Get("gps_data_kilometraje", NS) Then Return Falla("Operación no disponible: " & op.Name.LocalName)
        Dim p = Function(n As String) If(CStr(op.Element(XName.Get(n, NS))), "").Trim()
        Dim inv = CultureInfo.InvariantCulture, ini As Date, fin As Date, placa = p("placa")
        If Not Date.TryParseExact(p("fecha_inicio"), "yyyyMMdd HH:mm:ss", inv, DateTimeStyles.None, ini) OrElse
           Not Date.TryParseExact(p("fecha_fin"), "yyyyMMdd HH:mm:ss", inv, DateTimeStyles.None, fin) Then
            Return Falla("Fechas no válidas, se espera yyyyMMdd HH:mm:ss")
        End If
        Dim lecturas = (From linea In LeerDatos("odometro.csv") Let c = linea.Split(","c)
                        Let f = Date.ParseExact(c(1).Trim(), "yyyy-MM-dd HH:mm", inv)
                        Where String.Equals(c(0).Trim(), placa, StringComparison.OrdinalIgnoreCase) AndAlso f >= ini AndAlso f <= fin
                        Order By f Select Decimal.Parse(c(2), inv)).ToList()
        Dim dt As New DataTable("Kilometraje")
        dt.Columns.Add("placa") : dt.Columns.Add("fecha_inicio") : dt.Columns.Add("fecha_fin")
        dt.Columns.Add("odometro_inicial", GetType(Decimal)) : dt.Columns.Add("kilometros", GetType(Decimal))
        dt.Columns.Add("odometro_final", GetType(Decimal))
        If lecturas.Count = 0 Then
            dt.Rows.Add(placa, p("fecha_inicio"), p("fecha_fin"), DBNull.Value, 0D, DBNull.Value)
        Else
            dt.Rows.Add(placa, p("fecha_inicio"), p("fecha_fin"), lecturas.First(), lecturas.Last() - lecturas.First(), lecturas.Last())
        End If
        dt.AcceptChanges() : estado = 200
        Dim sb As New Text.StringBuilder()
        Using w = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("soap", "Envelope", SOAP)
            w.WriteStartElement("Body", SOAP)
            w.WriteStartElement("gps_data_kilometrajeResponse", NS)
            w.WriteStartElement("gps_data_kilometrajeResult", NS)
            CType(dt, Serialization.IXmlSerializable).WriteXml(w)
            w.WriteEndDocument()
        End Using
        Return sb.ToString()
    End Function

    Private Function Falla(texto As String) As String
        Return "<soap:Envelope xmlns:soap=""" & SOAP & """><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>" &
               Security.SecurityElement.Escape(texto) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
    End Function
End Module
