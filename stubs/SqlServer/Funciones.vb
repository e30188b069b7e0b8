' Stand-in for Microsoft SQL Server: the T-SQL built-in functions, conversions and date rules
' (Spanish login: dates read day first, Spanish month and weekday names, DATEFIRST 1).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Friend Module Funciones
    Private ReadOnly Culturas As New Dictionary(Of String, CultureInfo)(StringComparer.OrdinalIgnoreCase)
    Friend ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Friend ReadOnly Es As CultureInfo = Cultura("es-ES")
    Friend ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}
    Friend ReadOnly Dias As String() = {"Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado", "Domingo"}
    Private ReadOnly MesesCortos As String() = {"Ene", "Feb", "Mar", "Abr", "May", "Jun", "Jul", "Ago", "Sep", "Oct", "Nov", "Dic"}
    Friend Const Canon As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly Patrones As New Dictionary(Of String, Regex)
    ' The T-SQL error raised inside a SQLite function (SQLite only passes its text on).
    Friend UltimoError As ErrorSql

    ' Culture as .NET on Windows gives it (ICU says 3 decimals for 'N' in some cultures).
    Friend Function Cultura(n As String) As CultureInfo
        Dim c As CultureInfo = Nothing
        If Culturas.TryGetValue(n, c) Then Return c
        c = CType(CultureInfo.GetCultureInfo(n).Clone(), CultureInfo)
        If c.Name = "" AndAlso n <> "" Then Throw New CultureNotFoundException(n)
        c.NumberFormat.NumberDecimalDigits = 2 : c.NumberFormat.PercentDecimalDigits = 2
        Culturas(n) = c
        Return c
    End Function

    ' ---- type classes: "n" number, "s" text, "d" date/time, "b" binary, "g" guid, "" unknown
    Friend Function Clase(tipo As String) As String
        Select Case If(tipo, "").ToLowerInvariant()
            Case "int", "bigint", "smallint", "tinyint", "bit", "decimal", "numeric", "money", "smallmoney", "float", "real" : Return "n"
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext", "sysname", "xml" : Return "s"
            Case "datetime", "date", "smalldatetime", "datetime2", "time", "datetimeoffset" : Return "d"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return "b"
            Case "uniqueidentifier" : Return "g"
        End Select
        Return ""
    End Function
    Friend Function EsEntero(t As String) As Boolean
        Return t = "int" OrElse t = "bigint" OrElse t = "smallint" OrElse t = "tinyint" OrElse t = "bit"
    End Function
    Private ReadOnly Precedencia As String() = {"datetimeoffset", "datetime2", "datetime", "smalldatetime", "date", "time", "float", "real", "decimal", "numeric", "money", "smallmoney", "bigint", "int", "smallint", "tinyint", "bit", "ntext", "text", "image", "uniqueidentifier", "nvarchar", "nchar", "varchar", "char", "varbinary", "binary"}
    Friend Function Rango(t As String) As Integer
        Dim i = Array.IndexOf(Precedencia, If(t, ""))
        Return If(i < 0, 100, i)
    End Function

    Friend Function ErrConv(valor As Object, tipo As String) As ErrorSql
        Return New ErrorSql(245, $"Error de conversión al convertir el valor varchar '{valor}' al tipo de datos {tipo}.")
    End Function

    ' ---- dates
    Friend Function TextoFecha(d As DateTime) As String
        Return d.ToString(Canon, Inv)
    End Function
    Private ReadOnly ReIso As New Regex("^(\d{4})-(\d{1,2})-(\d{1,2})(?:[ T](.*))?$")
    Private ReadOnly ReCompacta As New Regex("^(\d{4})(\d{2})(\d{2})(?:\s+(.*))?$")
    Private ReadOnly ReDmy As New Regex("^(\d{1,2})[/.-](\d{1,2})[/.-](\d{2,4})(?:\s+(.*))?$")
    Private ReadOnly ReMes As New Regex("^([A-Za-zé]{3,})\.?\s+(\d{1,2}),?\s+(\d{4})(?:\s+(.*))?$")
    Private ReadOnly ReHora As New Regex("^(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:[.:](\d{1,7}))?)?\s*([ap])?$", RegexOptions.IgnoreCase)

    ''' Reads a date as SQL Server with DATEFORMAT dmy does; throws 241 when it is no date.
    Friend Function LeerFecha(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal Then
            ' Only the absolute value is checked, so a number below -53690 gives a date before
            ' 1753-01-01 here; SQL Server raises arithmetic overflow for it.
            If Math.Abs(CDbl(v)) > 2958463 Then Throw New ErrorSql(8115, "Error de desbordamiento aritmético al convertir expression al tipo de datos datetime.")
            Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        End If
        Dim s = CStr(v).Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim a, m, d As Integer, resto As String = Nothing
        Dim r = ReIso.Match(s)
        ' yyyy-mm-dd is always read as year, month, day here. SQL Server with DATEFORMAT dmy reads
        ' it for datetime and smalldatetime as year, day, month, so '2024-01-13' fails there but
        ' converts here.
        If r.Success Then
            a = r.Groups(1).Value : m = r.Groups(2).Value : d = r.Groups(3).Value : resto = r.Groups(4).Value
        Else
            r = ReCompacta.Match(s)
            If r.Success Then
                a = r.Groups(1).Value : m = r.Groups(2).Value : d = r.Groups(3).Value : resto = r.Groups(4).Value
            Else
                r = ReDmy.Match(s)
                If r.Success Then
                    d = r.Groups(1).Value : m = r.Groups(2).Value : a = r.Groups(3).Value : resto = r.Groups(4).Value
                    If a < 100 Then a += If(a < 50, 2000, 1900)
                Else
                    r = ReMes.Match(s)
                    If Not r.Success Then
                        Dim h = LeerHora(s)
                        If h.HasValue Then Return New DateTime(1900, 1, 1).Add(h.Value)
                        Throw New ErrorSql(241, "Error de conversión al convertir una fecha u hora a partir de una cadena de caracteres.")
                    End If
                    Dim nm = r.Groups(1).Value.Substring(0, 3).ToLowerInvariant()
                    m = Array.FindIndex(MesesCortos, Function(x) x.ToLowerInvariant() = nm) + 1
                    If m = 0 Then m = Array.IndexOf({"jan", "feb", "mar", "apr", "may", "jun", "jul", "aug", "sep", "oct", "nov", "dec"}, nm) + 1
                    d = r.Groups(2).Value : a = r.Groups(3).Value : resto = r.Groups(4).Value
                End If
            End If
        End If
        Dim t As TimeSpan = TimeSpan.Zero
        If Not String.IsNullOrEmpty(resto) Then
            Dim h = LeerHora(resto)
            If Not h.HasValue Then Throw New ErrorSql(241, "Error de conversión al convertir una fecha u hora a partir de una cadena de caracteres.")
            t = h.Value
        End If
        If m < 1 OrElse m > 12 OrElse d < 1 OrElse d > DateTime.DaysInMonth(Math.Max(1, Math.Min(a, 9999)), m) OrElse a < 1753 Then
            Throw New ErrorSql(242, "La conversión del tipo de datos varchar en datetime produjo un valor fuera de intervalo.")
        End If
        Return New DateTime(a, m, d).Add(t)
    End Function
    Private Function LeerHora(s As String) As TimeSpan?
        Dim t = s.Replace(ChrW(160), " ").Replace(ChrW(8239), " ").Trim()
        t = Regex.Replace(t, "\s*([aApP])\.?\s*[mM]\.?$", "$1")
        Dim r = ReHora.Match(t)
        If Not r.Success Then Return Nothing
        Dim h = CInt(r.Groups(1).Value), mi = CInt(r.Groups(2).Value)
        Dim se = If(r.Groups(3).Success, CInt(r.Groups(3).Value), 0)
        Dim ms = If(r.Groups(4).Success, CInt(r.Groups(4).Value.PadRight(3, "0"c).Substring(0, 3)), 0)
        If r.Groups(5).Success Then
            Dim pm = Char.ToLowerInvariant(r.Groups(5).Value(0)) = "p"c
            If h = 12 Then h = 0
            If pm Then h += 12
        End If
        If h > 23 OrElse mi > 59 OrElse se > 59 Then Return Nothing
        Return New TimeSpan(0, h, mi, se, ms)
    End Function

    ' ---- conversions between storage values (Long, Double, String, canonical date text, Byte())
    ''' Converts a stored value to the T-SQL type `dest` (storage form), as CAST/CONVERT and implicit conversion do.
    Friend Function Convertir(v As Object, dest As String, escala As Integer, largo As Integer, orig As String, escalaOrig As Integer, Optional estilo As Integer = -1) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        dest = dest.ToLowerInvariant()
        Select Case Clase(dest)
            Case "s"
                Dim s As String
                If TypeOf v Is String AndAlso Clase(orig) = "d" Then
                    s = FechaATexto(LeerFecha(v), If(estilo < 0, 0, estilo))
                ElseIf TypeOf v Is String Then
                    s = CStr(v)
                ElseIf TypeOf v Is Byte() Then
                    s = Text.Encoding.UTF8.GetString(CType(v, Byte()))
                ElseIf TypeOf v Is Double Then
                    Dim dv = CDbl(v)
                    If orig = "float" OrElse orig = "real" Then
                        s = If(Math.Abs(dv) >= 1000000.0, dv.ToString("0.#####e+000", Inv), dv.ToString("G6", Inv))
                    ElseIf orig = "money" OrElse orig = "smallmoney" Then
                        s = Math.Round(dv, 2, MidpointRounding.AwayFromZero).ToString("F2", Inv)
                    ElseIf Clase(orig) = "n" Then
                        s = Math.Round(dv, escalaOrig, MidpointRounding.AwayFromZero).ToString("F" & escalaOrig, Inv)
                    Else
                        s = CDec(dv).ToString(Inv)
                    End If
                Else
                    s = Convert.ToString(v, Inv)
                End If
                If largo > 0 AndAlso s.Length > largo Then
                    ' Every number too long for the target gives '*'. SQL Server gives '*' only
                    ' for int, smallint and tinyint, and raises error 8115 for decimal, numeric,
                    ' money, float and real.
                    If Clase(orig) = "n" AndAlso Not TypeOf v Is String Then Return "*"
                    s = s.Substring(0, largo)
                End If
                Return s
            Case "n"
                Dim entero = EsEntero(dest)
                If TypeOf v Is String Then
                    If Clase(orig) = "d" Then Return Convertir((LeerFecha(v) - New DateTime(1900, 1, 1)).TotalDays, dest, escala, largo, "float", 0)
                    Dim s = CStr(v).Trim()
                    If dest = "bit" Then
                        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
                        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
                    End If
                    If entero Then
                        If s = "" Then Return 0L
                        Dim l As Long
                        If Not Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Throw ErrConv(v, dest)
                        Return If(dest = "bit", If(l <> 0, 1L, 0L), l)
                    End If
                    Dim dd As Double
                    Dim estilos = If(dest = "float" OrElse dest = "real", NumberStyles.Float, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint)
                    If dest = "money" OrElse dest = "smallmoney" Then estilos = estilos Or NumberStyles.AllowThousands Or NumberStyles.AllowCurrencySymbol
                    If s = "" AndAlso (dest = "float" OrElse dest = "real" OrElse dest = "money") Then Return 0.0
                    If Not Double.TryParse(s, estilos, Inv, dd) Then Throw New ErrorSql(8114, $"Error al convertir el tipo de datos varchar a {dest}.")
                    v = dd
                End If
                If TypeOf v Is Byte() Then Return 0L
                If entero Then
                    Dim dv = Convert.ToDouble(v, Inv)
                    If dest = "bit" Then Return If(dv <> 0, 1L, 0L)
                    ' The target's range is not checked, so CAST(300 AS tinyint) keeps 300 and
                    ' CAST(3000000000 AS int) keeps its value; SQL Server raises an arithmetic
                    ' overflow error for both.
                    Return CLng(Math.Truncate(dv))
                End If
                Dim x = Convert.ToDouble(v, Inv)
                If dest = "decimal" OrElse dest = "numeric" Then x = Math.Round(x, escala, MidpointRounding.AwayFromZero)
                If dest = "money" OrElse dest = "smallmoney" Then x = Math.Round(x, 4, MidpointRounding.AwayFromZero)
                Return x
            Case "d"
                Dim f As DateTime = LeerFecha(v)
                If dest = "date" Then f = f.Date
                If dest = "time" Then f = New DateTime(1900, 1, 1).Add(f.TimeOfDay)
                If dest = "smalldatetime" Then f = New DateTime(f.Year, f.Month, f.Day, f.Hour, f.Minute, 0).AddMinutes(If(f.Second >= 30, 1, 0))
                ' Milliseconds are kept exactly. SQL Server's datetime rounds them to .000, .003
                ' or .007, so 10:00:00.001 becomes 10:00:00.000 there.
                Return TextoFecha(f)
            Case "b"
                ' Text becomes UTF-8 bytes and every integer becomes 8 big-endian bytes. SQL
                ' Server gives varchar its code-page bytes, nvarchar UTF-16LE, and an int 4 bytes:
                ' CAST(1 AS varbinary) is 0x00000001 there and 8 bytes here.
                If TypeOf v Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(v))
                If TypeOf v Is Long Then Return BitConverter.GetBytes(CLng(v)).Reverse().ToArray()
                Return v
            Case Else
                Return v
        End Select
    End Function

    Friend Function FechaATexto(f As DateTime, estilo As Integer) As String
        Select Case estilo
            Case 1 : Return f.ToString("MM/dd/yy", Inv)
            Case 101 : Return f.ToString("MM/dd/yyyy", Inv)
            Case 3 : Return f.ToString("dd/MM/yy", Inv)
            Case 103 : Return f.ToString("dd/MM/yyyy", Inv)
            Case 4 : Return f.ToString("dd.MM.yy", Inv)
            Case 104 : Return f.ToString("dd.MM.yyyy", Inv)
            Case 5 : Return f.ToString("dd-MM-yy", Inv)
            Case 105 : Return f.ToString("dd-MM-yyyy", Inv)
            Case 8, 108 : Return f.ToString("HH:mm:ss", Inv)
            Case 12 : Return f.ToString("yyMMdd", Inv)
            Case 112 : Return f.ToString("yyyyMMdd", Inv)
            Case 14, 114 : Return f.ToString("HH:mm:ss:fff", Inv)
            Case 20, 120 : Return f.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 121, 25 : Return f.ToString(Canon, Inv)
            Case 23 : Return f.ToString("yyyy-MM-dd", Inv)
            Case 126, 127 : Return f.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
            ' Any style not listed, such as 102, 110 or 111, falls to this style 0 text. SQL
            ' Server formats each of those its own way and raises error 281 for a style it does
            ' not know.
            Case Else
                Return MesesCortos(f.Month - 1) & " " & f.Day.ToString().PadLeft(2) & " " & f.Year & " " &
                    (If(f.Hour Mod 12 = 0, 12, f.Hour Mod 12)).ToString().PadLeft(2) & ":" & f.ToString("mm", Inv) & If(f.Hour < 12, "AM", "PM")
        End Select
    End Function

    ''' Stored value → .NET value of the contract for a column of T-SQL type `tipo`.
    Friend Function ASalida(v As Object, tipo As String, escala As Integer) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Try
            Select Case tipo
                Case "int" : Return CInt(NumeroEntero(v))
                Case "bigint" : Return NumeroEntero(v)
                Case "smallint" : Return CShort(NumeroEntero(v))
                Case "tinyint" : Return CByte(NumeroEntero(v))
                Case "bit" : Return NumeroEntero(v) <> 0
                Case "decimal", "money"
                    Dim d As Decimal = If(TypeOf v Is String, Decimal.Parse(CStr(v), NumberStyles.Float, Inv), CDec(Convert.ToDouble(v, Inv)))
                    Return ConEscala(d, escala)
                Case "float" : Return Convert.ToDouble(If(TypeOf v Is String, Convertir(v, "float", 0, 0, "varchar", 0), v), Inv)
                Case "real" : Return CSng(Convert.ToDouble(v, Inv))
                Case "datetime", "date", "time" : Return LeerFecha(v)
                Case "varbinary" : Return If(TypeOf v Is Byte(), v, Convertir(v, "varbinary", 0, 0, "", 0))
                Case "uniqueidentifier" : Return Guid.Parse(CStr(v))
                Case Else
                    If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
                    If TypeOf v Is Double Then Return CDec(CDbl(v)).ToString(Inv)
                    Return Convert.ToString(v, Inv)
            End Select
        Catch ex As ErrorSql
            Throw
        Catch ex As Exception
            Throw New ErrorSql(245, $"Error de conversión al convertir el valor '{v}' al tipo de datos {tipo}.")
        End Try
    End Function
    Private Function NumeroEntero(v As Object) As Long
        If TypeOf v Is Long Then Return CLng(v)
        If TypeOf v Is String Then Return CLng(Convertir(v, "bigint", 0, 0, "varchar", 0))
        Return CLng(Math.Truncate(Convert.ToDouble(v, Inv)))
    End Function
    Friend Function ConEscala(d As Decimal, escala As Integer) As Decimal
        escala = Math.Max(0, Math.Min(escala, 28))
        d = Decimal.Round(d, escala, MidpointRounding.AwayFromZero)
        Return d + New Decimal(0, 0, 0, False, CByte(escala))
    End Function

    ''' .NET value (parameter from the client) → stored value.
    Friend Function AAlmacen(v As Object) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Select Case True
            Case TypeOf v Is DateTime : Return TextoFecha(CDate(v))
            Case TypeOf v Is DateTimeOffset : Return TextoFecha(CType(v, DateTimeOffset).DateTime)
            Case TypeOf v Is TimeSpan : Return TextoFecha(New DateTime(1900, 1, 1).Add(CType(v, TimeSpan)))
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            Case TypeOf v Is Decimal, TypeOf v Is Double, TypeOf v Is Single : Return Convert.ToDouble(v, Inv)
            Case TypeOf v Is Integer, TypeOf v Is Long, TypeOf v Is Short, TypeOf v Is Byte, TypeOf v Is SByte, TypeOf v Is UShort, TypeOf v Is UInteger : Return Convert.ToInt64(v)
            Case TypeOf v Is Guid : Return v.ToString().ToUpperInvariant()
            Case TypeOf v Is Char : Return CStr(v)
        End Select
        Return v
    End Function

    ' ---- LIKE with T-SQL patterns (%, _, [set], [^set]), case-insensitive
    Friend Function Como(patron As Object, valor As Object, escape As Object) As Object
        If patron Is DBNull.Value OrElse valor Is DBNull.Value OrElse patron Is Nothing OrElse valor Is Nothing Then Return DBNull.Value
        Dim p = ATexto(patron), esc = If(escape Is Nothing OrElse escape Is DBNull.Value, "", CStr(escape))
        Dim clave = p & ChrW(0) & esc
        Dim re As Regex = Nothing
        If Not Patrones.TryGetValue(clave, re) Then
            Dim sb As New Text.StringBuilder("^")
            Dim i = 0
            While i < p.Length
                Dim c = p(i)
                If esc <> "" AndAlso c = esc(0) AndAlso i + 1 < p.Length Then
                    i += 1 : sb.Append(Regex.Escape(p(i)))
                ElseIf c = "%"c Then
                    sb.Append(".*")
                ElseIf c = "_"c Then
                    sb.Append(".")
                ElseIf c = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                    Dim j = p.IndexOf("]"c, i + 1)
                    Dim dentro = p.Substring(i + 1, j - i - 1)
                    Dim neg = dentro.StartsWith("^")
                    If neg Then dentro = dentro.Substring(1)
                    sb.Append("[").Append(If(neg, "^", "")).Append(dentro.Replace("\", "\\").Replace("[", "\[")).Append("]")
                    i = j
                Else
                    sb.Append(Regex.Escape(c))
                End If
                i += 1
            End While
            sb.Append("$")
            re = New Regex(sb.ToString(), RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant Or RegexOptions.Singleline)
            Patrones(clave) = re
        End If
        Dim texto = ATexto(valor)
        Return If(re.IsMatch(texto) OrElse re.IsMatch(texto.TrimEnd(" "c)), 1L, 0L)
    End Function
    Friend Function ATexto(v As Object) As String
        If TypeOf v Is Double Then Return CDec(CDbl(v)).ToString(Inv)
        Return Convert.ToString(v, Inv)
    End Function

    Friend Function CompararTexto(a As String, b As String) As Integer
        Return Es.CompareInfo.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), CompareOptions.IgnoreCase)
    End Function

    ' ---- date parts
    Friend Function Parte(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            Case "iso_week", "isowk", "isoww" : Return "iso_week"
        End Select
        Throw New ErrorSql(155, $"'{p}' no es una opción de DATEPART reconocida.")
    End Function
    Friend Function DiaSemana(f As DateTime) As Integer
        Return (CInt(f.DayOfWeek) + 6) Mod 7 + 1
    End Function
    Friend Function ParteFecha(p As String, f As DateTime) As Long
        Select Case Parte(p)
            Case "year" : Return f.Year
            Case "quarter" : Return (f.Month - 1) \ 3 + 1
            Case "month" : Return f.Month
            Case "dayofyear" : Return f.DayOfYear
            Case "day" : Return f.Day
            Case "week"
                Dim ene1 = New DateTime(f.Year, 1, 1)
                Return ((f.DayOfYear - 1) + (DiaSemana(ene1) - 1)) \ 7 + 1
            Case "weekday" : Return DiaSemana(f)
            Case "hour" : Return f.Hour
            Case "minute" : Return f.Minute
            Case "second" : Return f.Second
            Case "millisecond" : Return f.Millisecond
            Case "iso_week" : Return ISOWeek.GetWeekOfYear(f)
        End Select
        Return 0
    End Function
    Friend Function NombreParte(p As String, f As DateTime) As String
        Select Case Parte(p)
            Case "month" : Return Meses(f.Month - 1)
            Case "weekday" : Return Dias(DiaSemana(f) - 1)
        End Select
        Return ParteFecha(p, f).ToString(Inv)
    End Function
    Friend Function DiferenciaFechas(p As String, a As DateTime, b As DateTime) As Long
        Select Case Parte(p)
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year - a.Year) * 4 + ((b.Month - 1) \ 3 - (a.Month - 1) \ 3)
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "day", "dayofyear", "weekday" : Return CLng((b.Date - a.Date).TotalDays)
            Case "week", "iso_week" : Return CLng((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays) \ 7
            Case "hour" : Return CLng((Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)).TotalHours)
            Case "minute" : Return CLng((Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)).TotalMinutes)
            Case "second" : Return CLng((Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)).TotalSeconds)
            ' Results are Long, so a millisecond or second difference beyond the int range comes
            ' back whole; SQL Server's DATEDIFF returns int and raises error 535 instead.
            Case Else : Return CLng((b - a).TotalMilliseconds)
        End Select
    End Function
    Private Function Trunc(f As DateTime, t As Long) As DateTime
        Return New DateTime(f.Ticks - f.Ticks Mod t)
    End Function
    ''' <summary>
    ''' Going past year 9999 makes the .NET Add methods throw ArgumentOutOfRangeException, which is
    ''' not an ErrorSql, so UltimoError stays unset. SQL Server raises error 517, and for datetime
    ''' already below 1753.
    ''' </summary>
    Friend Function SumarFecha(p As String, n As Double, f As DateTime) As DateTime
        Dim k = CInt(Math.Truncate(n))
        Select Case Parte(p)
            Case "year" : Return f.AddYears(k)
            Case "quarter" : Return f.AddMonths(3 * k)
            Case "month" : Return f.AddMonths(k)
            Case "week", "iso_week" : Return f.AddDays(7 * k)
            Case "hour" : Return f.AddHours(k)
            Case "minute" : Return f.AddMinutes(k)
            Case "second" : Return f.AddSeconds(k)
            Case "millisecond" : Return f.AddMilliseconds(k)
            Case Else : Return f.AddDays(k)
        End Select
    End Function

    ''' FORMAT(value, format[, culture]) with .NET semantics; NULL when format or culture is not valid.
    Friend Function Formatear(v As Object, fmt As Object, cul As Object, tipo As String, escala As Integer) As Object
        If v Is DBNull.Value OrElse fmt Is DBNull.Value OrElse v Is Nothing Then Return DBNull.Value
        Dim ci As CultureInfo
        Try
            ci = If(cul Is Nothing OrElse cul Is DBNull.Value, Es, Cultura(CStr(cul)))
        Catch
            Return DBNull.Value
        End Try
        Try
            Dim f = CStr(fmt)
            Select Case Clase(tipo)
                Case "d" : Return LeerFecha(v).ToString(f, ci)
                Case "s" : Throw New ErrorSql(8116, $"El tipo de datos de argumento {tipo} no es válido para el argumento 1 de la función format.")
            End Select
            Dim salida = ASalida(v, If(tipo = "" OrElse tipo Is Nothing, If(TypeOf v Is Long, "bigint", If(TypeOf v Is Double, "float", "")), If(tipo = "numeric", "decimal", If(tipo = "smallmoney", "money", tipo))), escala)
            Return CType(salida, IFormattable).ToString(f, ci)
        Catch ex As ErrorSql
            Throw
        Catch
            Return DBNull.Value
        End Try
    End Function

    Friend Function Str(v As Object, largo As Integer, dec As Integer) As Object
        If v Is DBNull.Value Then Return DBNull.Value
        Dim x = Convert.ToDouble(If(TypeOf v Is String, Convertir(v, "float", 0, 0, "varchar", 0), v), Inv)
        Dim s = Math.Round(x, Math.Min(dec, 16), MidpointRounding.AwayFromZero).ToString("F" & Math.Min(dec, 16), Inv)
        If s.Length > largo AndAlso dec > 0 Then
            Dim cabe = largo - s.IndexOf("."c) - 1
            If cabe >= 0 Then s = Math.Round(x, cabe, MidpointRounding.AwayFromZero).ToString("F" & cabe, Inv) : If cabe = 0 Then s = s.TrimEnd("."c)
        End If
        If s.Length > largo Then Return New String("*"c, largo)
        Return s.PadLeft(largo)
    End Function

    Friend Function Redondear(v As Object, n As Integer, truncar As Boolean) As Object
        If v Is DBNull.Value Then Return DBNull.Value
        If TypeOf v Is Long Then
            If n >= 0 Then Return v
            Dim p = CLng(Math.Pow(10, -n))
            Dim l = CLng(v)
            Return If(truncar, l \ p * p, CLng(Math.Round(l / p, MidpointRounding.AwayFromZero)) * p)
        End If
        Dim d = Convert.ToDouble(v, Inv)
        If n >= 0 Then
            Dim m = CDec(d)
            Return CDbl(If(truncar, Decimal.Truncate(m * CDec(Math.Pow(10, n))) / CDec(Math.Pow(10, n)), Decimal.Round(m, Math.Min(n, 28), MidpointRounding.AwayFromZero)))
        End If
        Dim q = Math.Pow(10, -n)
        Return If(truncar, Math.Truncate(d / q) * q, Math.Round(d / q, MidpointRounding.AwayFromZero) * q)
    End Function

    Friend Function Sumar(a As Object, b As Object) As Object
        If a Is DBNull.Value OrElse b Is DBNull.Value OrElse a Is Nothing OrElse b Is Nothing Then Return DBNull.Value
        Dim ta = TypeOf a Is String, tb = TypeOf b Is String
        If ta AndAlso tb Then Return CStr(a) & CStr(b)
        If ta Then a = Convertir(a, If(TypeOf b Is Long, "bigint", "float"), 0, 0, "varchar", 0)
        If tb Then b = Convertir(b, If(TypeOf a Is Long, "bigint", "float"), 0, 0, "varchar", 0)
        ' Integer sums are not range-checked for the operand types: 2147483647 + 1 gives
        ' 2147483648 here, where SQL Server raises overflow error 8115 for int operands.
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        Return Convert.ToDouble(a, Inv) + Convert.ToDouble(b, Inv)
    End Function
    Friend Function Dividir(a As Object, b As Object) As Object
        If a Is DBNull.Value OrElse b Is DBNull.Value Then Return DBNull.Value
        If TypeOf a Is String Then a = Convertir(a, "float", 0, 0, "varchar", 0)
        If TypeOf b Is String Then b = Convertir(b, "float", 0, 0, "varchar", 0)
        If Convert.ToDouble(b, Inv) = 0 Then Throw New ErrorSql(8134, "Se encontró un error de división entre cero.")
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) \ CLng(b)
        Return Convert.ToDouble(a, Inv) / Convert.ToDouble(b, Inv)
    End Function

    Private Function Txt(v As Object) As String
        Return If(v Is Nothing OrElse v Is DBNull.Value, Nothing, ATexto(v))
    End Function
    Private Function Ent(v As Object) As Integer
        Return CInt(Convertir(v, "int", 0, 0, If(TypeOf v Is String, "varchar", "float"), 0))
    End Function
    Private Function Nulo(a As Object()) As Boolean
        Return a.Any(Function(x) x Is Nothing OrElse x Is DBNull.Value)
    End Function

    ''' Registers the T-SQL built-ins on a SQLite connection (names tsql_*; like() replaced).
    Friend Sub Registrar(cn As SqliteConnection)
        cn.CreateCollation("TSQL", AddressOf CompararTexto)
        cn.CreateFunction(Of Object, Object, Object)("like", Function(p, v) Como(p, v, Nothing), True)
        cn.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, v, e) Como(p, v, e), True)
        Dim f = Sub(nombre As String, fn As Func(Of Object(), Object)) cn.CreateFunction(Of Object)(nombre, Function(a)
                                                                                                      Try
                                                                                                          Return fn(a)
                                                                                                      Catch ex As ErrorSql
                                                                                                          UltimoError = ex : Throw
                                                                                                      End Try
                                                                                                  End Function, False)
        f("tsql_conv", Function(a) Convertir(a(0), CStr(a(1)), CInt(a(2)), CInt(a(3)), CStr(a(4)), CInt(a(5)), If(a.Length > 6 AndAlso a(6) IsNot DBNull.Value, Ent(a(6)), -1)))
        f("tsql_add", Function(a) Sumar(a(0), a(1)))
        f("tsql_div", Function(a) Dividir(a(0), a(1)))
        f("tsql_now", Function(a) TextoFecha(DateTime.Now))
        f("tsql_utcnow", Function(a) TextoFecha(DateTime.UtcNow))
        f("tsql_datepart", Function(a) If(a(1) Is DBNull.Value, DBNull.Value, CObj(ParteFecha(CStr(a(0)), LeerFecha(a(1))))))
        f("tsql_datename", Function(a) If(a(1) Is DBNull.Value, DBNull.Value, CObj(NombreParte(CStr(a(0)), LeerFecha(a(1))))))
        f("tsql_datediff", Function(a) If(Nulo(a), DBNull.Value, CObj(DiferenciaFechas(CStr(a(0)), LeerFecha(a(1)), LeerFecha(a(2))))))
        f("tsql_dateadd", Function(a) If(Nulo(a), DBNull.Value, CObj(TextoFecha(SumarFecha(CStr(a(0)), Convert.ToDouble(Convertir(a(1), "float", 0, 0, "varchar", 0), Inv), LeerFecha(a(2)))))))
        f("tsql_eomonth", Function(a) If(Nulo(a), DBNull.Value, CObj(TextoFecha(LeerFecha(a(0)).Date.AddDays(1 - LeerFecha(a(0)).Day).AddMonths(1 + If(a.Length > 1, Ent(a(1)), 0)).AddDays(-1)))))
        f("tsql_format", Function(a) Formatear(a(0), a(1), a(2), CStr(a(3)), CInt(a(4))))
        f("tsql_str", Function(a) Str(a(0), If(a.Length > 1, Ent(a(1)), 10), If(a.Length > 2, Ent(a(2)), 0)))
        f("tsql_len", Function(a) If(a(0) Is DBNull.Value, DBNull.Value, CObj(CLng(Txt(a(0)).TrimEnd(" "c).Length))))
        ' Counts characters of the stored text, so nvarchar is not counted at 2 bytes a character,
        ' and numbers give the length of their text (12345 gives 5). SQL Server returns the bytes
        ' of the type, such as 4 for any int.
        f("tsql_datalength", Function(a) If(a(0) Is DBNull.Value, DBNull.Value, CObj(CLng(If(TypeOf a(0) Is Byte(), CType(a(0), Byte()).Length, Txt(a(0)).Length)))))
        f("tsql_left", Function(a) If(Nulo(a), DBNull.Value, CObj(Izquierda(Txt(a(0)), Ent(a(1))))))
        f("tsql_right", Function(a) If(Nulo(a), DBNull.Value, CObj(Derecha(Txt(a(0)), Ent(a(1))))))
        f("tsql_substring", Function(a) If(Nulo(a), DBNull.Value, CObj(Subcadena(Txt(a(0)), Ent(a(1)), Ent(a(2))))))
        ' An empty search string is found at the start position, giving 1 or more; SQL Server's
        ' CHARINDEX returns 0 for it.
        f("tsql_charindex", Function(a) If(Nulo(a), DBNull.Value, CObj(CLng(Txt(a(1)).IndexOf(Txt(a(0)), Math.Min(Math.Max(If(a.Length > 2, Ent(a(2)), 1), 1) - 1, Txt(a(1)).Length), StringComparison.OrdinalIgnoreCase) + 1))))
        f("tsql_replace", Function(a) If(Nulo(a), DBNull.Value, CObj(If(Txt(a(1)) = "", Txt(a(0)), Txt(a(0)).Replace(Txt(a(1)), Txt(a(2)), StringComparison.OrdinalIgnoreCase)))))
        f("tsql_upper", Function(a) If(Nulo(a), DBNull.Value, CObj(Txt(a(0)).ToUpper(Es))))
        f("tsql_lower", Function(a) If(Nulo(a), DBNull.Value, CObj(Txt(a(0)).ToLower(Es))))
        f("tsql_ltrim", Function(a) If(Nulo(a), DBNull.Value, CObj(Txt(a(0)).TrimStart(" "c))))
        f("tsql_rtrim", Function(a) If(Nulo(a), DBNull.Value, CObj(Txt(a(0)).TrimEnd(" "c))))
        f("tsql_trim", Function(a) If(Nulo(a), DBNull.Value, CObj(Txt(a(0)).Trim(" "c))))
        ' A negative count gives an empty string here and in tsql_replicate; SQL Server's SPACE
        ' and REPLICATE return NULL for it.
        f("tsql_space", Function(a) If(Nulo(a), DBNull.Value, CObj(New String(" "c, Math.Max(0, Ent(a(0)))))))
        f("tsql_replicate", Function(a) If(Nulo(a), DBNull.Value, CObj(String.Concat(Enumerable.Repeat(Txt(a(0)), Math.Max(0, Ent(a(1))))))))
        f("tsql_stuff", Function(a) If(Nulo(a), DBNull.Value, CObj(Insertar(Txt(a(0)), Ent(a(1)), Ent(a(2)), Txt(a(3))))))
        f("tsql_reverse", Function(a) If(Nulo(a), DBNull.Value, CObj(New String(Txt(a(0)).Reverse().ToArray()))))
        f("tsql_concat", Function(a) String.Concat(a.Select(Function(x) If(Txt(x), ""))))
        f("tsql_round", Function(a) Redondear(a(0), Ent(a(1)), a.Length > 2 AndAlso a(2) IsNot DBNull.Value AndAlso Ent(a(2)) <> 0))
        f("tsql_ceiling", Function(a) If(Nulo(a), DBNull.Value, If(TypeOf a(0) Is Long, a(0), CObj(Math.Ceiling(Convert.ToDouble(a(0), Inv))))))
        f("tsql_floor", Function(a) If(Nulo(a), DBNull.Value, If(TypeOf a(0) Is Long, a(0), CObj(Math.Floor(Convert.ToDouble(a(0), Inv))))))
        f("tsql_abs", Function(a) If(Nulo(a), DBNull.Value, If(TypeOf a(0) Is Long, CObj(Math.Abs(CLng(a(0)))), CObj(Math.Abs(Convert.ToDouble(a(0), Inv))))))
        ' The result is always a Double. SQL Server gives POWER the type of its first argument, so
        ' POWER(2, -1) is 0 there and 0.5 here.
        f("tsql_power", Function(a) If(Nulo(a), DBNull.Value, CObj(Math.Pow(Convert.ToDouble(a(0), Inv), Convert.ToDouble(a(1), Inv)))))
        ' A negative argument yields NaN; SQL Server raises an invalid floating point operation
        ' error for it.
        f("tsql_sqrt", Function(a) If(Nulo(a), DBNull.Value, CObj(Math.Sqrt(Convert.ToDouble(a(0), Inv)))))
        ' Currency signs are not accepted, so ISNUMERIC('$') gives 0 here, while SQL Server
        ' returns 1.
        f("tsql_isnumeric", Function(a) If(Nulo(a), 0L, CObj(If(Double.TryParse(Txt(a(0)), NumberStyles.Float Or NumberStyles.AllowThousands, Inv, Nothing), 1L, 0L))))
        ' An empty string reads as 1900-01-01 in LeerFecha, so ISDATE('') gives 1 here; SQL
        ' Server's ISDATE returns 0 for it.
        f("tsql_isdate", Function(a) EsFecha(a(0)))
        f("tsql_newid", Function(a) Guid.NewGuid().ToString().ToUpperInvariant())
        f("tsql_error", Function(a) Lanzar(CInt(a(0)), CStr(a(1))))
    End Sub
    Private Function Lanzar(n As Integer, m As String) As Object
        Throw New ErrorSql(n, m)
    End Function
    Private Function EsFecha(v As Object) As Object
        If v Is DBNull.Value OrElse v Is Nothing Then Return 0L
        Try
            LeerFecha(v) : Return 1L
        Catch
            Return 0L
        End Try
    End Function
    Private Function Insertar(s As String, ini As Integer, n As Integer, r As String) As Object
        If ini < 1 OrElse ini > s.Length OrElse n < 0 Then Return DBNull.Value
        Return s.Substring(0, ini - 1) & r & s.Substring(Math.Min(s.Length, ini - 1 + n))
    End Function
    Private Function Izquierda(s As String, n As Integer) As String
        If n < 0 Then Throw New ErrorSql(536, "Se ha pasado un parámetro de longitud no válido a la función LEFT.")
        Return If(n >= s.Length, s, s.Substring(0, n))
    End Function
    Private Function Derecha(s As String, n As Integer) As String
        If n < 0 Then Throw New ErrorSql(536, "Se ha pasado un parámetro de longitud no válido a la función RIGHT.")
        Return If(n >= s.Length, s, s.Substring(s.Length - n))
    End Function
    Private Function Subcadena(s As String, ini As Integer, n As Integer) As String
        If n < 0 Then Throw New ErrorSql(537, "Se ha pasado un parámetro de longitud no válido a la función SUBSTRING.")
        Dim fin = ini + n
        ini = Math.Max(ini, 1)
        fin = Math.Min(fin, s.Length + 1)
        Return If(fin <= ini, "", s.Substring(ini - 1, fin - ini))
    End Function
End Module
