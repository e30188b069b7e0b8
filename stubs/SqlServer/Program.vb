' Stand-in for Microsoft SQL Server: starts the TDS listener over the SQLite-backed engine.
' Arguments: --port N (1433), --db FILE (BDTallerTemp.sqlite), --script FILE (src/Database/BDTallerTemp.sql).
Module Program
    Sub Main(args As String())
        Dim puerto = 1433, bd = "BDTallerTemp.sqlite", script = IO.Path.Combine("src", "Database", "BDTallerTemp.sql")
        For i = 0 To args.Length - 2
            Select Case args(i).ToLowerInvariant()
                Case "--port" : puerto = CInt(args(i + 1))
                Case "--db" : bd = args(i + 1)
                Case "--script" : script = args(i + 1)
            End Select
        Next
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        Dim servidor As New TdsServidor(New Motor(bd, script), puerto)
        Console.WriteLine("listo " & puerto)
        Console.Out.Flush()
        servidor.Servir()
    End Sub
End Module
