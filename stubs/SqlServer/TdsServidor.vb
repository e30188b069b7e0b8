' Stand-in for Microsoft SQL Server: the TDS 7.x listener and the requests of each connection
' (PRELOGIN, LOGIN7, SQL batch, RPC, ATTENTION), one thread per connection, one shared Motor.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class TdsServidor
    Private ReadOnly motor As Motor
    Private ReadOnly escucha As TcpListener
    Private spid As Integer = 50

    Public Sub New(motor As Motor, puerto As Integer)
        Me.motor = motor
        ' In this stub the listener binds only to the loopback address, so only local clients can
        ' connect; SQL Server listens on its configured addresses.
        escucha = New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
    End Sub

    Public Sub Servir()
        Do
            Dim cliente = escucha.AcceptTcpClient()
            Dim con As New TdsConexion(cliente, motor, Interlocked.Increment(spid))
            Dim hilo As New Thread(AddressOf con.Atender) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Sub
End Class

Public Class TdsConexion
    Private ReadOnly cliente As TcpClient, red As NetworkStream, motor As Motor, spid As Integer
    Private tamPaquete As Integer = 4096, idPaquete As Byte

    Public Sub New(cliente As TcpClient, motor As Motor, spid As Integer)
        Me.cliente = cliente : Me.motor = motor : Me.spid = spid
        cliente.NoDelay = True
        red = cliente.GetStream()
    End Sub

    Public Sub Atender()
        Try
            Do
                Dim tipo As Byte
                Dim datos = LeerMensaje(tipo)
                If datos Is Nothing Then Exit Do
                Dim r As New TdsRespuesta()
                Try
                    Select Case tipo
                        Case 18 : r.Prelogin()
                        Case 16 : Login(datos, r)
                        Case 1 : Lote(datos, r)
                        Case 3 : Rpc(datos, r)
                        Case 6 : r.Done(TdsRespuesta.TokDone, &H20, 0, 0)
                        ' Packet types beyond PRELOGIN, LOGIN7, SQL batch, RPC and ATTENTION, such
                        ' as bulk load or transaction manager requests, get an error here, where
                        ' SQL Server handles them.
                        Case Else : Throw New Exception("Tipo de paquete TDS no admitido: " & tipo)
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    r = New TdsRespuesta()
                    r.Mensaje(&HAA, 50000, 16, ex.Message, "", 1)
                    r.Done(TdsRespuesta.TokDone, 2, 0, 0)
                End Try
                Enviar(r.Bytes())
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Finally
            cliente.Close()
        End Try
    End Sub

    ' Joins the packets of one message; the reset-connection bits of the status (8, 16) need nothing here.
    Private Function LeerMensaje(ByRef tipo As Byte) As Byte()
        Dim cab(7) As Byte, m As New MemoryStream()
        Do
            Try
                red.ReadExactly(cab, 0, 8)
            Catch ex As EndOfStreamException
                Return Nothing
            End Try
            tipo = cab(0)
            Dim largo = (CInt(cab(2)) << 8 Or cab(3)) - 8
            Dim cuerpo(largo - 1) As Byte
            red.ReadExactly(cuerpo, 0, largo)
            m.Write(cuerpo, 0, largo)
        Loop Until (cab(1) And 1) = 1
        Return m.ToArray()
    End Function

    Private Sub Enviar(datos As Byte())
        Dim pos = 0, max = tamPaquete - 8
        Do
            Dim n = Math.Min(max, datos.Length - pos), total = n + 8
            idPaquete = CByte((idPaquete + 1) Mod 256)
            Dim cab As Byte() = {4, If(pos + n >= datos.Length, 1, 0), CByte(total >> 8), CByte(total And 255), CByte(spid >> 8), CByte(spid And 255), idPaquete, 0}
            red.Write(cab, 0, 8)
            red.Write(datos, pos, n)
            pos += n
        Loop While pos < datos.Length
        red.Flush()
    End Sub

    ''' <summary>
    ''' Login never checks a user name or password here: every LOGIN7 is acknowledged, while SQL
    ''' Server rejects bad credentials.
    ''' </summary>
    Private Sub Login(d As Byte(), r As TdsRespuesta)
        Dim version = BitConverter.ToUInt32(d, 4)
        Dim pedido = BitConverter.ToInt32(d, 8)
        Dim bd = Text.Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, 68), BitConverter.ToUInt16(d, 70) * 2)
        If bd = "" Then bd = "BDTallerTemp"
        If pedido >= 512 AndAlso pedido <= 32767 Then tamPaquete = pedido Else pedido = tamPaquete
        r.EnvCambio(1, bd, "master")
        r.Mensaje(&HAB, 5701, 0, "Changed database context to '" & bd & "'.", "", 1, 2)
        r.EnvColacion()
        r.EnvCambio(2, "Español", "")
        r.Mensaje(&HAB, 5703, 0, "Changed language setting to Español.", "", 1)
        r.LoginAck(If(version >= &H72000000UI, version, &H74000004UI))
        r.EnvCambio(4, pedido.ToString(), "4096")
        r.Done(TdsRespuesta.TokDone, 0, 0, 0)
    End Sub

    ' Skips ALL_HEADERS (TDS 7.2 and later) when present.
    Private Shared Function InicioDatos(d As Byte()) As Integer
        If d.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(d, 0)
        Return If(total >= 4 AndAlso total <= d.Length, total, 0)
    End Function

    Private Sub Lote(d As Byte(), r As TdsRespuesta)
        Dim ini = InicioDatos(d)
        Dim sql = Text.Encoding.Unicode.GetString(d, ini, d.Length - ini)
        Ejecutar(r, TdsRespuesta.TokDone, "", Function() motor.EjecutarLote(sql, New List(Of Parametro)))
    End Sub

    Private Sub Rpc(d As Byte(), r As TdsRespuesta)
        Dim l As New TdsLector(d, InicioDatos(d))
        Dim nombre As String, largo = l.U16()
        If largo = &HFFFF Then
            Dim id = l.U16()
            ' Of the system procedures sent by ProcID, only sp_executesql is accepted here; SQL
            ' Server also takes others such as sp_prepare and sp_execute.
            If id <> 10 Then Throw New Exception("Procedimiento del sistema no admitido (ProcID " & id & ")")
            nombre = "sp_executesql"
        Else
            nombre = l.Texto(largo)
        End If
        l.U16()
        Dim pars As New List(Of Parametro)
        While Not l.Fin
            pars.Add(l.LeerParametro())
        End While
        Dim simple = nombre.Replace("[", "").Replace("]", "")
        Dim retorno = 0
        Dim ok As Boolean
        If simple.Split("."c).Last().Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim sql = CStr(pars(0).Valor)
            Dim resto = pars.Skip(2).ToList()
            ok = Ejecutar(r, TdsRespuesta.TokDoneInProc, "", Function() motor.EjecutarLote(sql, resto))
        Else
            ok = Ejecutar(r, TdsRespuesta.TokDoneInProc, nombre, Function() motor.EjecutarProcedimiento(nombre, pars, retorno))
        End If
        If ok Then
            r.EstadoRetorno(retorno)
            For i = 0 To pars.Count - 1
                If pars(i).Salida Then r.ValorRetorno(i, pars(i))
            Next
        End If
        r.Done(TdsRespuesta.TokDoneProc, If(ok, 0, 2), &HE0, 0)
    End Sub

    ' Runs one request against the shared Motor and writes its results; on an error, the results
    ' produced before it, then the ERROR token. Batches end with DONE here; RPCs with DONEPROC by the caller.
    Private Function Ejecutar(r As TdsRespuesta, tokenDone As Byte, proc As String, accion As Func(Of List(Of Resultado))) As Boolean
        Dim res As List(Of Resultado) = Nothing, fallo As Exception = Nothing
        Try
            ' All requests of all connections run under one lock on the shared Motor, so sessions
            ' execute one at a time, unlike SQL Server's concurrent sessions.
            SyncLock motor
                res = accion()
            End SyncLock
        Catch ex As Exception
            fallo = ex
            res = TryCast(ex, ErrorSql)?.Parciales
        End Try
        If res Is Nothing Then res = New List(Of Resultado)
        Dim lote = tokenDone = TdsRespuesta.TokDone
        Try
            For i = 0 To res.Count - 1
                r.Resultado(res(i), tokenDone, Not (i = res.Count - 1 AndAlso fallo Is Nothing AndAlso lote))
            Next
        Catch ex As ErrorSql
            fallo = ex
        End Try
        If fallo IsNot Nothing Then
            Dim numero = 50000, sev As Byte = 16
            Dim es = TryCast(fallo, ErrorSql)
            If es IsNot Nothing Then numero = es.Numero : sev = es.Severidad Else Console.Error.WriteLine(fallo)
            r.Mensaje(If(sev <= 10, &HAB, &HAA), numero, sev, fallo.Message, proc, 1)
            If lote Then r.Done(tokenDone, If(sev <= 10, 0, 2), 0, 0)
            Return sev <= 10
        End If
        If lote AndAlso res.Count = 0 Then r.Done(tokenDone, 0, 0, 0)
        Return True
    End Function
End Class
