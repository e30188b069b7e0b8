' Stand-in for the two outside web services the program calls: SUNAT's exchange-rate web API
' (TipoCambio.vb) and the Konexa Track GPS SOAP service (Konexa.vb). Arguments: --port N (8088).
Imports System.Net
Module Program
    Sub Main(args As String())
        Dim puerto = 8088
        For i = 0 To args.Length - 2
            If args(i).ToLowerInvariant() = "--port" Then puerto = CInt(args(i + 1))
        Next
        Dim oyente As New HttpListener()
        oyente.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        oyente.Start()
        Console.WriteLine("listo " & puerto)
        Console.Out.Flush()
        Do
            Dim ctx = oyente.GetContext()
            Threading.Tasks.Task.Run(Sub() Atender(ctx))
        Loop
    End Sub

    Private Sub Atender(ctx As HttpListenerContext)
        Dim estado = 200, tipo = "application/json; charset=utf-8", cuerpo As String
        Try
            Dim ruta = ctx.Request.Url.AbsolutePath.TrimEnd("/"c).ToLowerInvariant()
            If ruta = "/v1/tipo-cambio-sunat" AndAlso ctx.Request.HttpMethod = "GET" Then
                cuerpo = TipoCambio.Responder(ctx.Request.QueryString("fecha"), estado)
            ElseIf ruta = "/track/konexatrackserviceintegracion.asmx" AndAlso ctx.Request.HttpMethod = "POST" Then
                tipo = "text/xml; charset=utf-8"
                Using lector As New IO.StreamReader(ctx.Request.InputStream)
                    cuerpo = Konexa.Responder(lector.ReadToEnd(), estado)
                End Using
            Else
                estado = 404 : cuerpo = "{""error"":""no encontrado""}"
            End If
        Catch ex As Exception
            estado = 500 : tipo = "text/plain; charset=utf-8" : cuerpo = ex.Message
        End Try
        Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.RawUrl & " " & estado)
        Dim datos = Text.Encoding.UTF8.GetBytes(cuerpo)
        ctx.Response.StatusCode = estado
        ctx.Response.ContentType = tipo
        ctx.Response.ContentLength64 = datos.Length
        ctx.Response.KeepAlive = False
        ctx.Response.OutputStream.Write(datos, 0, datos.Length)
        ctx.Response.Close()
    End Sub

    ' Data lines (header skipped) of a file in the program's folder, or else in the project folder.
    Function LeerDatos(nombre As String) As IEnumerable(Of String)
        Dim ruta = IO.Path.Combine(AppContext.BaseDirectory, nombre)
        If Not IO.File.Exists(ruta) Then ruta = IO.Path.Combine(AppContext.BaseDirectory, "..", "..", nombre)
        Return IO.File.ReadAllLines(ruta).Skip(1).Where(Function(l) l.Trim() <> "")
    End Function
End Module
