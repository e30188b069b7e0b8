' Stand-in for Microsoft SQL Server: writes the TDS tokens of a response (login, result sets,
' DONE tokens, errors, return values), all columns nullable, typed as SQL Server types them.
Imports System.Globalization
Imports System.IO
Imports System.Numerics

Public Class TdsRespuesta
    Public Const TokDone As Byte = &HFD, TokDoneProc As Byte = &HFE, TokDoneInProc As Byte = &HFF
    Private Shared ReadOnly Colacion As Byte() = {9, 4, &HD0, 0, &H34}   ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly m As New MemoryStream()

    Public Function Bytes() As Byte()
        Return m.ToArray()
    End Function

    Private Sub B(ParamArray v As Byte())
        m.Write(v, 0, v.Length)
    End Sub
    Private Sub U16(v As Integer)
        B(CByte(v And 255), CByte((v >> 8) And 255))
    End Sub
    Private Sub I32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Private Sub I64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Private Sub BTexto(s As String)
        B(CByte(s.Length)) : B(Text.Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token with a USHORT length: the body is written, then its length is put in front.
    Private Sub ConLargo(token As Byte, cuerpo As Action)
        B(token)
        Dim p = m.Position
        U16(0)
        cuerpo()
        Dim fin = m.Position
        m.Position = p : U16(CInt(fin - p - 2)) : m.Position = fin
    End Sub

    Public Sub Prelogin()
        ' VERSION 12.0.2000, ENCRYPTION not supported, INSTOPT ok, MARS off
        B(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF)
        B(12, 0, 7, &HD0, 0, 0, 2, 0, 0)
    End Sub

    Public Sub EnvCambio(tipo As Byte, nuevo As String, viejo As String)
        ConLargo(&HE3, Sub()
                           B(tipo) : BTexto(nuevo) : BTexto(viejo)
                       End Sub)
    End Sub

    Public Sub EnvColacion()
        ConLargo(&HE3, Sub()
                           B(7, 5) : B(Colacion) : B(0)
                       End Sub)
    End Sub

    Public Sub LoginAck(version As UInteger)
        ConLargo(&HAD, Sub()
                           B(1, CByte(version >> 24), CByte((version >> 16) And 255), CByte((version >> 8) And 255), CByte(version And 255))
                           BTexto("Microsoft SQL Server") : B(12, 0, 7, &HD0)
                       End Sub)
    End Sub

    ' ERROR (&HAA) or INFO (&HAB)
    Public Sub Mensaje(token As Byte, numero As Integer, clase As Byte, texto As String, proc As String, linea As Integer, Optional estado As Byte = 1)
        ConLargo(token, Sub()
                            I32(numero) : B(estado, clase)
                            U16(texto.Length) : B(Text.Encoding.Unicode.GetBytes(texto))
                            BTexto(Environment.MachineName) : BTexto(If(proc, "")) : I32(linea)
                        End Sub)
    End Sub

    Public Sub Done(token As Byte, estado As Integer, cmd As Integer, filas As Long)
        B(token) : U16(estado) : U16(cmd) : I64(filas)
    End Sub

    Public Sub EstadoRetorno(v As Integer)
        B(&H79) : I32(v)
    End Sub

    ' Writes one result (COLMETADATA + ROWs, or just the row count) and its DONE token.
    ' ErrorSql 245, with nothing written, when a value does not convert to its column's type.
    Public Sub Resultado(res As Resultado, tokenDone As Byte, mas As Boolean)
        Dim estado = If(mas, 1, 0)
        If res.Columnas Is Nothing OrElse res.Columnas.Count = 0 Then
            If res.FilasAfectadas >= 0 Then estado = estado Or &H10
            Done(tokenDone, estado, &HC5, Math.Max(res.FilasAfectadas, 0))
            Return
        End If
        Dim n = res.Columnas.Count, filas = If(res.Filas, New List(Of Object()))
        Dim cols(n - 1) As ColTds, vals As New List(Of Object())
        For c = 0 To n - 1
            cols(c) = New ColTds(res.Columnas(c).Tipo, res.Columnas(c).Precision, res.Columnas(c).Escala)
        Next
        For Each f In filas
            Dim v(n - 1) As Object
            For c = 0 To n - 1
                Try
                    v(c) = cols(c).Convertir(f(c))
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                    ' Every failed conversion, overflow included, is reported as error 245 here,
                    ' whereas SQL Server reports an out-of-range value as an arithmetic overflow
                    ' error such as 8115.
                    Throw New ErrorSql(245, $"Conversion failed when converting the value '{f(c)}' to data type {res.Columnas(c).Tipo}.")
                End Try
            Next
            vals.Add(v)
        Next
        B(&H81) : U16(n)
        For c = 0 To n - 1
            I32(0) : U16(1)
            TipoInfo(cols(c))
            BTexto(If(res.Columnas(c).Nombre, ""))
        Next
        For Each v In vals
            B(&HD1)
            For c = 0 To n - 1
                Valor(cols(c), v(c))
            Next
        Next
        Done(tokenDone, estado Or &H10, &HC1, vals.Count)
    End Sub

    Public Sub ValorRetorno(ordinal As Integer, p As Parametro)
        Dim col As New ColTds(p.Tipo, 0, 0)
        Dim v = col.Convertir(p.Valor)
        B(&HAC) : U16(ordinal) : BTexto(p.Nombre) : B(1) : I32(0) : U16(1)
        TipoInfo(col) : Valor(col, v)
    End Sub

    Private Sub TipoInfo(c As ColTds)
        B(c.Codigo)
        Select Case c.Codigo
            Case &H6A : B(17, c.Precision, c.Escala)
            Case &HE7, &HA5
                U16(If(c.Plp, &HFFFF, 8000))
                If c.Codigo = &HE7 Then B(Colacion)
            Case &H28
            Case Else : B(CByte(c.Largo))
        End Select
    End Sub

    Private Sub Valor(c As ColTds, v As Object)
        If c.Codigo = &HE7 OrElse c.Codigo = &HA5 Then
            Dim d = If(v Is DBNull.Value, Nothing, If(c.Codigo = &HE7, Text.Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte())))
            If Not c.Plp Then
                U16(If(d Is Nothing, &HFFFF, d.Length))
            ElseIf d Is Nothing Then
                I64(-1)
            Else
                I64(d.Length)
                If d.Length > 0 Then I32(d.Length)
                If d.Length > 0 Then B(d)
                I32(0)
                Return
            End If
            If d IsNot Nothing Then B(d)
            Return
        End If
        If v Is DBNull.Value Then B(0) : Return
        Select Case c.Codigo
            Case &H26
                Dim x = CLng(v)
                B(CByte(c.Largo)) : B(BitConverter.GetBytes(x).Take(c.Largo).ToArray())
            Case &H68 : B(1, If(CBool(v), 1, 0))
            Case &H6D
                If c.Largo = 8 Then B(8) : B(BitConverter.GetBytes(CDbl(v))) Else B(4) : B(BitConverter.GetBytes(CSng(v)))
            Case &H6E
                Dim x = CLng(Decimal.Round(CDec(v) * 10000D, MidpointRounding.AwayFromZero))
                B(8) : I32(CInt(x >> 32)) : B(BitConverter.GetBytes(CUInt(x And &HFFFFFFFFL)))
            Case &H6A
                B(17, If(CDec(v) < 0, 0, 1))
                Dim mag = ColTds.Mantisa(CDec(v), c.Escala).ToByteArray(isUnsigned:=True)
                ReDim Preserve mag(15)
                B(mag)
            Case &H6F
                Dim f = CDate(v), dias = (f.Date - New DateTime(1900, 1, 1)).Days
                Dim t = CLng(Math.Round(f.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If t >= 25920000 Then dias += 1 : t = 0
                B(8) : I32(dias) : I32(CInt(t))
            Case &H28
                Dim dias = CDate(v).Date.Subtract(DateTime.MinValue).Days
                B(3, CByte(dias And 255), CByte((dias >> 8) And 255), CByte(dias >> 16))
            Case &H24 : B(16) : B(CType(v, Guid).ToByteArray())
        End Select
    End Sub

    ' The wire type of a column or return value, from the T-SQL type name.
    Private Class ColTds
        Public Codigo As Byte, Largo As Integer, Precision As Byte, Escala As Byte, Plp As Boolean

        Public Sub New(tipo As String, prec As Byte, esc As Byte)
            Select Case If(tipo, "").ToLowerInvariant()
                Case "int" : Codigo = &H26 : Largo = 4
                Case "bigint" : Codigo = &H26 : Largo = 8
                Case "smallint" : Codigo = &H26 : Largo = 2
                Case "tinyint" : Codigo = &H26 : Largo = 1
                Case "bit" : Codigo = &H68 : Largo = 1
                Case "decimal", "numeric"
                    Codigo = &H6A : Escala = Math.Min(esc, CByte(38)) : Precision = Math.Max(Escala, If(prec = 0, CByte(18), Math.Min(prec, CByte(38))))
                ' smallmoney goes out as 8-byte money, where SQL Server sends a smallmoney column
                ' with length 4.
                Case "money", "smallmoney" : Codigo = &H6E : Largo = 8
                Case "float" : Codigo = &H6D : Largo = 8
                Case "real" : Codigo = &H6D : Largo = 4
                ' smalldatetime and datetime2 both go out as an 8-byte datetime, unlike SQL
                ' Server, which sends smalldatetime with length 4 and datetime2 as its own type
                ' with a scale.
                Case "datetime", "smalldatetime", "datetime2" : Codigo = &H6F : Largo = 8
                Case "date" : Codigo = &H28
                Case "varbinary", "binary", "image", "timestamp", "rowversion" : Codigo = &HA5
                Case "uniqueidentifier" : Codigo = &H24 : Largo = 16
                ' char, varchar, text, time, datetimeoffset and any unrecognised type name land
                ' here and are sent as nvarchar, whereas SQL Server sends each of these with its
                ' own wire type.
                Case Else : Codigo = &HE7
            End Select
        End Sub

        ' Converts a value to this column's .NET type, widening the column where the value needs it.
        Public Function Convertir(v As Object) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            Select Case Codigo
                Case &H26
                    Dim x = If(TypeOf v Is String, Long.Parse(CStr(v), Inv), Convert.ToInt64(v, Inv))
                    Dim lim = If(Largo = 8, Long.MaxValue, If(Largo = 1, 255, (1L << (Largo * 8 - 1)) - 1))
                    If x > lim OrElse x < If(Largo = 1, 0, -lim - 1) Then Throw New OverflowException()
                    Return x
                Case &H68 : Return If(TypeOf v Is String, CStr(v) = "1" OrElse CStr(v).Equals("true", StringComparison.OrdinalIgnoreCase), Convert.ToBoolean(v, Inv))
                Case &H6D : Return Convert.ToDouble(v, Inv)
                Case &H6E : Return Convert.ToDecimal(v, Inv)
                Case &H6A
                    Dim x = Convert.ToDecimal(v, Inv)
                    Dim digitos = CByte(Math.Min(38, Mantisa(x, Escala).ToString().Length))
                    If digitos > Precision Then Precision = digitos
                    Return x
                Case &H6F, &H28 : Return If(TypeOf v Is DateTimeOffset, CType(v, DateTimeOffset).DateTime, Convert.ToDateTime(v, Inv))
                Case &H24 : Return If(TypeOf v Is Guid, v, If(TypeOf v Is Byte(), New Guid(CType(v, Byte())), Guid.Parse(CStr(v))))
                Case &HA5
                    Dim d = If(TypeOf v Is Byte(), CType(v, Byte()), Text.Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
                    If d.Length > 8000 Then Plp = True
                    Return d
                Case Else
                    Dim s = If(TypeOf v Is Byte(), "0x" & Convert.ToHexString(CType(v, Byte())), Convert.ToString(v, Inv))
                    If s.Length > 4000 Then Plp = True
                    Return s
            End Select
        End Function

        Public Shared Function Mantisa(x As Decimal, escala As Byte) As BigInteger
            Dim r = Math.Round(Math.Abs(x), Math.Min(CInt(escala), 28), MidpointRounding.AwayFromZero)
            Dim bits = Decimal.GetBits(r)
            Dim m = (New BigInteger(bits(2) And &HFFFFFFFFL) << 64) + (New BigInteger(bits(1) And &HFFFFFFFFL) << 32) + New BigInteger(bits(0) And &HFFFFFFFFL)
            Return m * BigInteger.Pow(10, escala - ((bits(3) >> 16) And 255))
        End Function
    End Class
End Class
