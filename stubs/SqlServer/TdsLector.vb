' Stand-in for Microsoft SQL Server: reads the parameters of an RPC request (TYPE_INFO and value)
' into the engine's Parametro, with the T-SQL type name the client declared.
Public Class TdsLector
    Private ReadOnly d As Byte(), codigos As Text.Encoding = Text.Encoding.GetEncoding(1252)
    Private p As Integer

    Public Sub New(datos As Byte(), inicio As Integer)
        d = datos : p = inicio
    End Sub

    Public ReadOnly Property Fin As Boolean
        Get
            Return p >= d.Length
        End Get
    End Property

    Public Function U8() As Byte
        p += 1 : Return d(p - 1)
    End Function
    Public Function U16() As Integer
        p += 2 : Return BitConverter.ToUInt16(d, p - 2)
    End Function
    Private Function I32() As Integer
        p += 4 : Return BitConverter.ToInt32(d, p - 4)
    End Function
    Private Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(d, p, r, 0, n)
        p += n : Return r
    End Function
    Public Function Texto(caracteres As Integer) As String
        Return Text.Encoding.Unicode.GetString(Bytes(caracteres * 2))
    End Function
    Private Function Entero(b As Byte()) As Long
        Dim r = 0L
        For i = b.Length - 1 To 0 Step -1
            r = (r << 8) Or b(i)
        Next
        Return r
    End Function

    Public Function LeerParametro() As Parametro
        Dim par As New Parametro With {.Nombre = Texto(U8())}
        par.Salida = (U8() And 1) = 1
        Dim tipo = U8(), largo = 0, prec As Byte = 0, escala As Byte = 0, plp = False
        Select Case tipo
            Case &H30, &H32 : largo = 1
            Case &H34 : largo = 2
            Case &H38, &H3A, &H3B, &H7A : largo = 4
            Case &H7F, &H3C, &H3D, &H3E : largo = 8
            Case &H1F : largo = 0
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : largo = U8()
            Case &H6A, &H6C, &H37, &H3F : largo = U8() : prec = U8() : escala = U8()
            Case &H29, &H2A, &H2B : escala = U8()
            Case &H28
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                largo = U16() : plp = largo = &HFFFF
                ' The five collation bytes are skipped, so varchar, char and text values are later
                ' decoded with code page 1252 whatever collation the client sent, whereas SQL
                ' Server decodes them by that collation.
                If tipo <> &HA5 AndAlso tipo <> &HAD Then Bytes(5)
            Case &H63, &H23, &H22
                I32()
                If tipo <> &H22 Then Bytes(5)
            ' An xml, sql_variant, user-defined or table-valued parameter ends up here and throws,
            ' whereas SQL Server accepts these parameter types.
            Case Else : Throw New Exception("Tipo de parámetro TDS no admitido: 0x" & tipo.ToString("X2"))
        End Select
        Dim nombres As New Dictionary(Of Byte, String) From {
            {&H30, "tinyint"}, {&H34, "smallint"}, {&H38, "int"}, {&H7F, "bigint"}, {&H32, "bit"}, {&H68, "bit"},
            {&H6A, "decimal"}, {&H6C, "decimal"}, {&H37, "decimal"}, {&H3F, "decimal"}, {&H3B, "real"}, {&H3E, "float"},
            {&H3C, "money"}, {&H7A, "smallmoney"}, {&H3D, "datetime"}, {&H3A, "smalldatetime"}, {&H28, "date"},
            {&H29, "time"}, {&H2A, "datetime2"}, {&H2B, "datetimeoffset"}, {&HE7, "nvarchar"}, {&HEF, "nchar"},
            {&HA7, "varchar"}, {&HAF, "char"}, {&H63, "ntext"}, {&H23, "text"}, {&HA5, "varbinary"}, {&HAD, "binary"},
            {&H22, "image"}, {&H24, "uniqueidentifier"}, {&H1F, "nvarchar"}}
        Select Case tipo
            Case &H26 : par.Tipo = If(largo = 1, "tinyint", If(largo = 2, "smallint", If(largo = 8, "bigint", "int")))
            Case &H6D : par.Tipo = If(largo = 4, "real", "float")
            Case &H6E : par.Tipo = If(largo = 4, "smallmoney", "money")
            Case &H6F : par.Tipo = If(largo = 4, "smalldatetime", "datetime")
            Case Else : par.Tipo = nombres(tipo)
        End Select
        par.Valor = Valor(tipo, largo, escala, plp)
        Return par
    End Function

    ' The value after TYPE_INFO: fixed types carry none of their own length.
    Private Function Valor(tipo As Byte, largo As Integer, escala As Byte, plp As Boolean) As Object
        Dim n As Integer, datos As Byte()
        Select Case tipo
            Case &H30, &H32, &H34, &H38, &H3A, &H3B, &H7A, &H7F, &H3C, &H3D, &H3E, &H1F : n = largo
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                If plp Then
                    Dim total = BitConverter.ToInt64(d, p) : p += 8
                    If total = -1 Then Return DBNull.Value
                    Dim m As New IO.MemoryStream()
                    Do
                        Dim trozo = I32()
                        If trozo = 0 Then Exit Do
                        m.Write(d, p, trozo) : p += trozo
                    Loop
                    datos = m.ToArray()
                Else
                    n = U16()
                    If n = &HFFFF Then Return DBNull.Value
                    datos = Bytes(n)
                End If
                Return Texto(tipo, datos)
            Case &H63, &H23, &H22
                n = I32()
                If n = -1 Then Return DBNull.Value
                Return Texto(tipo, Bytes(n))
            Case Else
                n = U8()
        End Select
        If n = 0 Then Return DBNull.Value
        Dim b = Bytes(n)
        Select Case tipo
            Case &H30 : Return b(0)
            Case &H32, &H68 : Return b(0) <> 0
            Case &H34, &H38, &H7F, &H26
                Select Case n
                    Case 1 : Return b(0)
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H3B, &H3E, &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H3C, &H7A, &H6E
                Dim x = If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
                Return x / 10000D
            Case &H3D, &H3A, &H6F
                If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Floor(BitConverter.ToUInt32(b, 4) / 0.3 + 0.5))
            Case &H6A, &H6C, &H37, &H3F
                ReDim Preserve b(12)
                Return New Decimal(BitConverter.ToInt32(b, 1), BitConverter.ToInt32(b, 5), BitConverter.ToInt32(b, 9), b(0) = 0, escala)
            Case &H24 : Return New Guid(b)
            Case &H28 : Return DateTime.MinValue.AddDays(Entero(b))
            Case Else
                ' time, datetime2, datetimeoffset: time in 10^-scale seconds, then days since 0001-01-01, then offset
                Dim lt = If(escala <= 2, 3, If(escala <= 4, 4, 5))
                Dim hora = TimeSpan.FromTicks(Entero(b.Take(lt).ToArray()) * CLng(Math.Pow(10, 7 - escala)))
                If tipo = &H29 Then Return hora
                Dim f = DateTime.MinValue.AddDays(Entero(b.Skip(lt).Take(3).ToArray())).Add(hora)
                If tipo = &H2A Then Return f
                Dim desfase = TimeSpan.FromMinutes(BitConverter.ToInt16(b, lt + 3))
                Return New DateTimeOffset(f.Add(desfase), desfase)
        End Select
    End Function

    Private Function Texto(tipo As Byte, datos As Byte()) As Object
        Select Case tipo
            Case &HE7, &HEF, &H63 : Return Text.Encoding.Unicode.GetString(datos)
            Case &HA7, &HAF, &H23 : Return codigos.GetString(datos)
            Case Else : Return datos
        End Select
    End Function
End Class
