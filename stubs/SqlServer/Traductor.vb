' Stand-in for Microsoft SQL Server: turns T-SQL (parsed by ScriptDom) into SQLite SQL, keeping
' SQL Server's types and meaning (implicit conversions, + on text, dates, case-insensitive text).
Imports System.Globalization
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Friend Class Ex
    Public Sql As String
    Public Tipo As String = ""
    Public Prec As Integer = 18, Escala As Integer, Largo As Integer
    Public EsLit As Boolean, Lit As Object
    Public Nombre As String = ""
    Public Function Con(sql As String) As Ex
        Return New Ex With {.Sql = sql, .Tipo = Tipo, .Prec = Prec, .Escala = Escala, .Largo = Largo, .Nombre = Nombre}
    End Function
End Class

Friend Class Fuente
    Public [Alias], SqlAlias, Tabla As String
    Public Columnas As List(Of ColDef)
End Class

Friend Class Ambito
    Public Fuentes As New List(Of Fuente)
    Public Padre As Ambito
End Class

Friend Class Consulta
    Public Columnas As New List(Of Ex)
    Public Distinto As Boolean
    Public Desde, Donde, Grupo, Tener, Orden, Limite As String
    Public Izq, Der As Consulta, Op As String
    Public Prefijo As String = ""
    Public Function Sql() As String
        Dim s As String = Prefijo
        If Izq IsNot Nothing Then
            s &= Izq.Miembro(False) & " " & Op & " " & Der.Miembro(True)
        Else
            s &= "SELECT " & If(Distinto, "DISTINCT ", "") & String.Join(", ", Columnas.Select(Function(c) c.Sql & If(c.Nombre <> "", " AS " & Traductor.Q(c.Nombre), ""))) &
                If(Desde <> "", " FROM " & Desde, "") & If(Donde <> "", " WHERE " & Donde, "") & If(Grupo <> "", " GROUP BY " & Grupo, "") & If(Tener <> "", " HAVING " & Tener, "")
        End If
        Return s & If(Orden <> "", " ORDER BY " & Orden, "") & If(Limite <> "", " LIMIT " & Limite, "")
    End Function
    Private Function Miembro(derecho As Boolean) As String
        If Orden <> "" OrElse Limite <> "" OrElse (derecho AndAlso Izq IsNot Nothing) Then Return "SELECT * FROM (" & Sql() & ")"
        Return Sql()
    End Function
    ' The leftmost simple query gives the names of a compound query.
    Public Function Primera() As Consulta
        Return If(Izq Is Nothing, Me, Izq.Primera())
    End Function
End Class

Partial Friend Class Traductor
    Private ReadOnly M As Motor
    Private ReadOnly Ctx As Contexto
    Public ReadOnly Params As New Dictionary(Of String, Object)
    Private ReadOnly ParVar As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(m As Motor, ctx As Contexto)
        Me.M = m : Me.Ctx = ctx
    End Sub

    Public Shared Function Q(n As String) As String
        Return """" & n.Replace("""", """""") & """"
    End Function
    Public Shared Function L(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function
    Public Shared Function SqlValor(v As Object) As String
        If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
        If TypeOf v Is Long Then Return CLng(v).ToString(Inv)
        If TypeOf v Is Double Then
            Dim s = CDbl(v).ToString("R", Inv)
            Return If(s.Contains("."c) OrElse s.Contains("E"c), s, s & ".0")
        End If
        If TypeOf v Is Byte() Then Return "X'" & Convert.ToHexString(CType(v, Byte())) & "'"
        Return L(CStr(v))
    End Function
    Private Function Literal(v As Object, tipo As String, Optional escala As Integer = 0, Optional prec As Integer = 18) As Ex
        Return New Ex With {.Sql = SqlValor(v), .Tipo = tipo, .Escala = escala, .Prec = prec, .EsLit = True, .Lit = v, .Largo = If(TypeOf v Is String, CStr(v).Length, 0)}
    End Function
    Private Function Parametro(v As Object) As String
        Dim n = "@p" & Params.Count
        Params(n) = v
        Return n
    End Function

    ' ---------- types
    Public Shared Function TipoDe(dt As DataTypeReference) As ColDef
        Dim c As New ColDef
        Dim nombre = dt.Name.BaseIdentifier.Value.ToLowerInvariant()
        Dim pars As IList(Of Literal) = If(TypeOf dt Is ParameterizedDataTypeReference, CType(dt, ParameterizedDataTypeReference).Parameters, New List(Of Literal))
        Dim n = Function(i As Integer) If(pars.Count > i AndAlso pars(i).LiteralType = LiteralType.Integer, CInt(pars(i).Value), -1)
        Select Case nombre
            Case "numeric", "decimal", "dec"
                c.Tipo = "decimal" : c.Prec = If(n(0) > 0, n(0), 18) : c.Escala = Math.Max(n(1), 0)
            ' smallmoney gets precision 19 and scale 4 like money here, while SQL Server gives
            ' smallmoney a precision of 10.
            Case "money", "smallmoney" : c.Tipo = "money" : c.Prec = 19 : c.Escala = 4
            ' text becomes varchar, and varchar or text with no length gets Largo 0 here; in SQL
            ' Server a varchar declared without a length has length 1.
            Case "char", "varchar", "text" : c.Tipo = "varchar" : c.Largo = If(pars.Count > 0, n(0), If(nombre = "char", 1, 0))
            Case "nchar", "nvarchar", "ntext", "sysname", "xml" : c.Tipo = "nvarchar" : c.Largo = If(pars.Count > 0, n(0), If(nombre = "nchar", 1, If(nombre = "sysname", 128, 0)))
            ' smalldatetime, datetime2 and datetimeoffset all become datetime here, so their
            ' different precisions and datetimeoffset's time zone offset are not kept as SQL
            ' Server keeps them.
            Case "datetime", "datetime2", "smalldatetime", "datetimeoffset" : c.Tipo = "datetime"
            Case "binary", "varbinary", "image", "timestamp", "rowversion" : c.Tipo = "varbinary"
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "real", "date", "time", "uniqueidentifier" : c.Tipo = nombre
            Case Else : c.Tipo = ""
        End Select
        If c.Largo < 0 Then c.Largo = 0
        Return c
    End Function
    Private Shared Function Info(e As Ex) As (p As Integer, s As Integer)
        Select Case e.Tipo
            Case "decimal", "money" : Return (e.Prec, e.Escala)
            Case "bigint" : Return (19, 0)
            Case "int" : Return (10, 0)
            Case "smallint" : Return (5, 0)
            Case "tinyint" : Return (3, 0)
            Case "bit" : Return (1, 0)
        End Select
        Return (18, 0)
    End Function
    ''' Result type of arithmetic, as SQL Server derives it.
    Private Shared Function TipoAritmetico(a As Ex, b As Ex, op As BinaryExpressionType) As Ex
        Dim r As New Ex
        Dim ta = a.Tipo, tb = b.Tipo
        If ta = "null" Then ta = tb
        If tb = "null" Then tb = ta
        If ta = "" OrElse tb = "" Then Return r
        If ta = "float" OrElse tb = "float" OrElse ta = "real" OrElse tb = "real" Then r.Tipo = "float" : Return r
        If ta = "decimal" OrElse tb = "decimal" OrElse ((ta = "money" OrElse tb = "money") AndAlso (op = BinaryExpressionType.Divide)) Then
            Dim x = Info(a), y = Info(b)
            Dim p, s As Integer
            Select Case op
                Case BinaryExpressionType.Multiply : p = x.p + y.p + 1 : s = x.s + y.s
                Case BinaryExpressionType.Divide : s = Math.Max(6, x.s + y.p + 1) : p = x.p - x.s + y.s + s
                ' Modulo shares the addition rule here, unlike SQL Server, which uses precision
                ' min(p1 - s1, p2 - s2) + max(s1, s2): decimal(10,2) % decimal(5,1) gives
                ' precision 11 here (max(8, 4) + 2 + 1) but 6 in SQL Server (min(8, 4) + 2).
                Case Else : s = Math.Max(x.s, y.s) : p = Math.Max(x.p - x.s, y.p - y.s) + s + 1
            End Select
            If p > 38 Then s = Math.Max(Math.Min(s, 6), s - (p - 38)) : p = 38
            r.Tipo = "decimal" : r.Prec = p : r.Escala = s
            Return r
        End If
        If ta = "money" OrElse tb = "money" Then r.Tipo = "money" : r.Prec = 19 : r.Escala = 4 : Return r
        r.Tipo = If(Rango(ta) <= Rango(tb), ta, tb)
        If r.Tipo = "bit" OrElse r.Tipo = "tinyint" OrElse r.Tipo = "smallint" Then r.Tipo = "int"
        Return r
    End Function
    ''' The type two values meet in (UNION, CASE, comparison): the higher precedence wins.
    Private Shared Function Comun(a As Ex, b As Ex) As Ex
        If a.Tipo = "" OrElse a.Tipo = "null" Then Return b
        If b.Tipo = "" OrElse b.Tipo = "null" Then Return a
        If a.Tipo = b.Tipo Then
            If a.Tipo = "decimal" Then
                Dim s = Math.Max(a.Escala, b.Escala)
                Return New Ex With {.Tipo = "decimal", .Escala = s, .Prec = Math.Min(38, Math.Max(a.Prec - a.Escala, b.Prec - b.Escala) + s)}
            End If
            Return If(a.Largo = 0 OrElse (b.Largo > 0 AndAlso a.Largo >= b.Largo), a, b)
        End If
        Return If(Rango(a.Tipo) <= Rango(b.Tipo), a, b)
    End Function

    ''' Converts an expression to a type; `explicito` for CAST/CONVERT and stores (rounding, truncation).
    Public Function Conv(e As Ex, t As ColDef, explicito As Boolean, Optional estilo As Ex = Nothing) As Ex
        Dim dest = t.Tipo
        If dest = "" OrElse e.Tipo = "null" Then Return New Ex With {.Sql = e.Sql, .Tipo = If(dest = "", e.Tipo, dest), .Prec = t.Prec, .Escala = t.Escala, .Largo = t.Largo, .Nombre = e.Nombre, .EsLit = e.EsLit, .Lit = e.Lit}
        Dim r As New Ex With {.Tipo = dest, .Prec = If(t.Prec = 0, 18, t.Prec), .Escala = t.Escala, .Largo = t.Largo, .Nombre = e.Nombre}
        If r.Tipo = "varchar" OrElse r.Tipo = "nvarchar" Then r.Largo = If(t.Largo = 0 AndAlso explicito, 30, t.Largo)
        Dim ce = Clase(e.Tipo), cd = Clase(dest)
        Dim necesita As Boolean
        If e.Tipo = "" Then
            necesita = explicito OrElse cd <> "n"
        ElseIf ce <> cd Then
            necesita = True
        ElseIf explicito Then
            necesita = Not (dest = e.Tipo AndAlso (cd <> "n" OrElse e.Escala <= t.Escala) AndAlso (cd <> "s" OrElse r.Largo = 0 OrElse (e.Largo > 0 AndAlso e.Largo <= r.Largo)))
        Else
            necesita = EsEntero(dest) AndAlso Not EsEntero(e.Tipo)
        End If
        If Not necesita Then r.Sql = e.Sql : r.EsLit = e.EsLit : r.Lit = e.Lit : Return r
        If e.EsLit AndAlso (estilo Is Nothing OrElse estilo.EsLit) Then
            Try
                Dim v = Convertir(e.Lit, dest, t.Escala, r.Largo, e.Tipo, e.Escala, If(estilo Is Nothing OrElse estilo.Lit Is DBNull.Value, -1, CInt(estilo.Lit)))
                r.Sql = SqlValor(v) : r.EsLit = True : r.Lit = v
                Return r
            Catch ex As ErrorSql
                ' as SQL Server, the error comes only when the value is used
            End Try
        End If
        r.Sql = $"tsql_conv({e.Sql}, '{dest}', {t.Escala}, {r.Largo}, '{If(e.Tipo = "", "", e.Tipo)}', {e.Escala}{If(estilo Is Nothing, "", ", " & estilo.Sql)})"
        Return r
    End Function
    Private Function Conv(e As Ex, a As Ex, Optional explicito As Boolean = False) As Ex
        Return Conv(e, New ColDef With {.Tipo = a.Tipo, .Prec = a.Prec, .Escala = a.Escala, .Largo = a.Largo}, explicito)
    End Function
    Private Function ATexto(e As Ex) As Ex
        If Clase(e.Tipo) = "s" OrElse e.Tipo = "null" Then Return e
        Return Conv(e, New ColDef With {.Tipo = "varchar"}, True)
    End Function
    Private Function AFecha(e As Ex) As Ex
        If Clase(e.Tipo) = "d" OrElse e.Tipo = "null" OrElse Not e.EsLit Then Return e
        Return Conv(e, New ColDef With {.Tipo = "datetime"}, False)
    End Function

    ' ---------- scalar expressions
    Public Function Expr(e As ScalarExpression, amb As Ambito) As Ex
        Select Case True
            Case TypeOf e Is IntegerLiteral
                Dim s = CType(e, IntegerLiteral).Value, l As Long = Long.Parse(s, Inv)
                ' An integer literal above the int range is typed bigint here; SQL Server types
                ' such a literal as numeric with scale 0.
                Return Literal(l, If(l > Integer.MaxValue, "bigint", "int"))
            Case TypeOf e Is NumericLiteral
                Dim s = CType(e, NumericLiteral).Value
                Dim esc = If(s.Contains("."c), s.Length - s.IndexOf("."c) - 1, 0)
                ' Numeric and money literals are held as Double here, so digits past about 15 to
                ' 17 significant ones are lost, while SQL Server keeps them exact.
                Return Literal(Double.Parse(s, Inv), "decimal", esc, Math.Max(s.Replace(".", "").TrimStart("0"c).Length, esc))
            Case TypeOf e Is RealLiteral : Return Literal(Double.Parse(CType(e, RealLiteral).Value, Inv), "float")
            Case TypeOf e Is MoneyLiteral : Return Literal(Double.Parse(CType(e, MoneyLiteral).Value.TrimStart("$"c), Inv), "money", 4, 19)
            Case TypeOf e Is StringLiteral
                Dim sl = CType(e, StringLiteral)
                Return Literal(sl.Value, If(sl.IsNational, "nvarchar", "varchar"))
            Case TypeOf e Is NullLiteral : Return New Ex With {.Sql = "NULL", .Tipo = "null", .EsLit = True, .Lit = DBNull.Value}
            Case TypeOf e Is BinaryLiteral
                Dim h = CType(e, BinaryLiteral).Value.Substring(2)
                Return Literal(If(h.Length Mod 2 = 1, "0" & h, h), "varbinary").Con("X'" & If(h.Length Mod 2 = 1, "0" & h, h) & "'")
            Case TypeOf e Is IdentifierLiteral : Return Literal(CType(e, IdentifierLiteral).Value, "varchar")
            Case TypeOf e Is DefaultLiteral : Return New Ex With {.Sql = "NULL", .Tipo = "null", .EsLit = True, .Lit = DBNull.Value}
            Case TypeOf e Is VariableReference : Return Variable(CType(e, VariableReference).Name)
            Case TypeOf e Is GlobalVariableExpression : Return VarGlobal(CType(e, GlobalVariableExpression).Name)
            Case TypeOf e Is ColumnReferenceExpression : Return Columna(CType(e, ColumnReferenceExpression), amb)
            Case TypeOf e Is ParenthesisExpression
                Dim x = Expr(CType(e, ParenthesisExpression).Expression, amb)
                Dim r = x.Con("(" & x.Sql & ")") : r.EsLit = x.EsLit : r.Lit = x.Lit
                Return r
            Case TypeOf e Is UnaryExpression
                Dim u = CType(e, UnaryExpression), x = Expr(u.Expression, amb)
                If u.UnaryExpressionType = UnaryExpressionType.Positive Then Return x
                If u.UnaryExpressionType = UnaryExpressionType.BitwiseNot Then Return x.Con("(~" & x.Sql & ")")
                If x.EsLit AndAlso TypeOf x.Lit Is Long Then Return Literal(-CLng(x.Lit), x.Tipo)
                If x.EsLit AndAlso TypeOf x.Lit Is Double Then Return Literal(-CDbl(x.Lit), x.Tipo, x.Escala, x.Prec)
                If Clase(x.Tipo) = "s" Then x = Conv(x, New ColDef With {.Tipo = "float"}, False)
                Return x.Con("(-" & x.Sql & ")")
            Case TypeOf e Is BinaryExpression : Return Binaria(CType(e, BinaryExpression), amb)
            Case TypeOf e Is FunctionCall : Return Funcion(CType(e, FunctionCall), amb)
            Case TypeOf e Is LeftFunctionCall, TypeOf e Is RightFunctionCall
                Dim ps = If(TypeOf e Is LeftFunctionCall, CType(e, LeftFunctionCall).Parameters, CType(e, RightFunctionCall).Parameters)
                Dim s = ATexto(Expr(ps(0), amb)), n = Expr(ps(1), amb)
                Return New Ex With {.Sql = $"{If(TypeOf e Is LeftFunctionCall, "tsql_left", "tsql_right")}({s.Sql}, {n.Sql})", .Tipo = If(s.Tipo = "nvarchar", "nvarchar", "varchar")}
            Case TypeOf e Is CastCall
                Dim c = CType(e, CastCall)
                Return Conv(Expr(c.Parameter, amb), TipoDe(c.DataType), True)
            Case TypeOf e Is ConvertCall
                Dim c = CType(e, ConvertCall)
                Return Conv(Expr(c.Parameter, amb), TipoDe(c.DataType), True, If(c.Style Is Nothing, Nothing, Expr(c.Style, amb)))
            ' TRY_CAST and TRY_CONVERT produce the same SQL as CAST and CONVERT, so a failing
            ' conversion behaves as under CAST; SQL Server returns NULL instead.
            Case TypeOf e Is TryCastCall
                Dim c = CType(e, TryCastCall)
                Return Conv(Expr(c.Parameter, amb), TipoDe(c.DataType), True)
            Case TypeOf e Is TryConvertCall
                Dim c = CType(e, TryConvertCall)
                Return Conv(Expr(c.Parameter, amb), TipoDe(c.DataType), True, If(c.Style Is Nothing, Nothing, Expr(c.Style, amb)))
            Case TypeOf e Is ParameterlessCall
                Select Case CType(e, ParameterlessCall).ParameterlessCallType
                    Case ParameterlessCallType.CurrentTimestamp : Return New Ex With {.Sql = "tsql_now()", .Tipo = "datetime"}
                    ' SYSTEM_USER is always 'sa' and the other parameterless user calls always
                    ' 'dbo' here, whatever the login; SQL Server returns the actual names.
                    Case ParameterlessCallType.SystemUser : Return Literal("sa", "nvarchar")
                    Case Else : Return Literal("dbo", "nvarchar")
                End Select
            Case TypeOf e Is ScalarSubquery
                Dim c = Consultar(CType(e, ScalarSubquery).QueryExpression, amb)
                Dim r = c.Columnas(0).Con("(" & c.Sql() & ")") : r.Nombre = ""
                Return r
            Case TypeOf e Is SearchedCaseExpression
                Dim c = CType(e, SearchedCaseExpression)
                Return Caso(c.WhenClauses.Select(Function(w) Booleana(w.WhenExpression, amb)).ToList(), c.WhenClauses.Select(Function(w) Expr(w.ThenExpression, amb)).ToList(), If(c.ElseExpression Is Nothing, Nothing, Expr(c.ElseExpression, amb)))
            Case TypeOf e Is SimpleCaseExpression
                Dim c = CType(e, SimpleCaseExpression)
                Dim x = Expr(c.InputExpression, amb)
                Return Caso(c.WhenClauses.Select(Function(w) Comparar(x, "=", Expr(w.WhenExpression, amb))).ToList(), c.WhenClauses.Select(Function(w) Expr(w.ThenExpression, amb)).ToList(), If(c.ElseExpression Is Nothing, Nothing, Expr(c.ElseExpression, amb)))
            Case TypeOf e Is IIfCall
                Dim c = CType(e, IIfCall)
                Return Caso({Booleana(c.Predicate, amb)}.ToList(), {Expr(c.ThenExpression, amb)}.ToList(), Expr(c.ElseExpression, amb))
            Case TypeOf e Is CoalesceExpression
                Dim xs = CType(e, CoalesceExpression).Expressions.Select(Function(x) Expr(x, amb)).ToList()
                Dim t = xs.Aggregate(Function(a, b) Comun(a, b))
                Return t.Con("coalesce(" & String.Join(", ", xs.Select(Function(x) Conv(x, t).Sql)) & ")")
            Case TypeOf e Is NullIfExpression
                Dim n = CType(e, NullIfExpression)
                Dim a = Expr(n.FirstExpression, amb), b = Expr(n.SecondExpression, amb)
                Return a.Con($"(CASE WHEN {Comparar(a, "=", b)} THEN NULL ELSE {a.Sql} END)")
        End Select
        Throw New ErrorSql(102, $"Sintaxis incorrecta: expresión no admitida ({e.GetType().Name}).")
    End Function

    Private Function Caso(conds As List(Of String), valores As List(Of Ex), otro As Ex) As Ex
        Dim t = valores.Aggregate(Function(a, b) Comun(a, b))
        If otro IsNot Nothing Then t = Comun(t, otro)
        Dim sb As New Text.StringBuilder("(CASE")
        For i = 0 To conds.Count - 1
            sb.Append(" WHEN ").Append(conds(i)).Append(" THEN ").Append(Conv(valores(i), t).Sql)
        Next
        If otro IsNot Nothing Then sb.Append(" ELSE ").Append(Conv(otro, t).Sql)
        Return t.Con(sb.Append(" END)").ToString())
    End Function

    ' Common table expressions (WITH x AS (...)) of the statement being translated.
    Private ReadOnly CtesVistas As New Dictionary(Of String, Tabla)(StringComparer.OrdinalIgnoreCase)
    Public Function Ctes(w As WithCtesAndXmlNamespaces) As String
        If w Is Nothing OrElse w.CommonTableExpressions.Count = 0 Then Return ""
        Dim partes As New List(Of String)
        For Each cte In w.CommonTableExpressions
            Dim n = cte.ExpressionName.Value
            Dim ancla = cte.QueryExpression
            While TypeOf ancla Is BinaryQueryExpression : ancla = CType(ancla, BinaryQueryExpression).FirstQueryExpression : End While
            Dim tb As New Tabla With {.Nombre = n}
            Dim registrar = Sub(c As Consulta)
                                tb.Columnas = c.Columnas.Select(Function(x, i) New ColDef With {.Nombre = If(i < cte.Columns.Count, cte.Columns(i).Value, x.Nombre), .Tipo = x.Tipo, .Prec = x.Prec, .Escala = x.Escala, .Largo = x.Largo}).ToList()
                                CtesVistas(n) = tb
                            End Sub
            If ancla IsNot cte.QueryExpression Then registrar(Consultar(ancla, Nothing))
            Dim cq = Consultar(cte.QueryExpression, Nothing)
            registrar(cq)
            partes.Add(Q(n) & " (" & String.Join(", ", tb.Columnas.Select(Function(c) Q(c.Nombre))) & ") AS (" & cq.Sql() & ")")
        Next
        Return "WITH RECURSIVE " & String.Join(", ", partes) & " "
    End Function

    ' Variables assigned by the SELECT being translated: read row by row (SELECT @s = @s + x).
    Public Vivas As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public Function Variable(nombre As String) As Ex
        Dim v As Variable = Nothing
        If Not Ctx.Vars.TryGetValue(nombre, v) Then Throw New ErrorSql(137, $"Debe declarar la variable escalar ""{nombre}"".")
        If Vivas.Contains(nombre) Then Return New Ex With {.Sql = $"tsql_var({L(nombre)})", .Tipo = v.Tipo.Tipo, .Prec = v.Tipo.Prec, .Escala = v.Tipo.Escala, .Largo = v.Tipo.Largo}
        Dim p As String = Nothing
        If Not ParVar.TryGetValue(nombre, p) Then p = Parametro(v.Valor) : ParVar(nombre) = p
        Return New Ex With {.Sql = p, .Tipo = v.Tipo.Tipo, .Prec = v.Tipo.Prec, .Escala = v.Tipo.Escala, .Largo = v.Tipo.Largo}
    End Function

    Private Function VarGlobal(nombre As String) As Ex
        Select Case nombre.ToUpperInvariant()
            Case "@@IDENTITY" : Return New Ex With {.Sql = Parametro(If(M.Identidad, DBNull.Value)), .Tipo = "decimal", .Prec = 38}
            Case "@@ROWCOUNT" : Return Literal(CLng(Ctx.Filas), "int")
            Case "@@ERROR" : Return Literal(CLng(Ctx.UltimoError), "int")
            Case "@@FETCH_STATUS" : Return Literal(CLng(Ctx.EstadoFetch), "int")
            ' @@TRANCOUNT and @@NESTLEVEL are always 0 here, whatever transactions or nesting are
            ' open; SQL Server reports the real counts.
            Case "@@TRANCOUNT", "@@NESTLEVEL" : Return Literal(0L, "int")
            ' @@SPID is always 55 here, not the spid the connection got at login, and @@DATEFIRST
            ' is always 1, whatever SET DATEFIRST says.
            Case "@@SPID" : Return Literal(55L, "smallint")
            Case "@@DATEFIRST" : Return Literal(1L, "tinyint")
            ' @@LANGUAGE and @@SERVERNAME are fixed strings here, not the session language or the
            ' server's real name.
            Case "@@LANGUAGE" : Return Literal("Español", "nvarchar")
            Case "@@SERVERNAME" : Return Literal("localhost", "nvarchar")
            Case "@@VERSION" : Return Literal("Microsoft SQL Server 2019 (stand-in)", "nvarchar")
        End Select
        Throw New ErrorSql(137, $"Debe declarar la variable escalar ""{nombre}"".")
    End Function

    Private Function Columna(cr As ColumnReferenceExpression, amb As Ambito) As Ex
        If cr.ColumnType = ColumnType.Wildcard Then Return New Ex With {.Sql = "*"}
        Dim ids = cr.MultiPartIdentifier.Identifiers
        Dim nombre = ids(ids.Count - 1).Value
        Dim cal = If(ids.Count > 1, ids(ids.Count - 2).Value, Nothing)
        Dim a = amb
        While a IsNot Nothing
            Dim hallado As Ex = Nothing, vistos = 0, fuenteVista = False
            For Each f In a.Fuentes
                If cal IsNot Nothing AndAlso Not String.Equals(f.Alias, cal, StringComparison.OrdinalIgnoreCase) Then Continue For
                fuenteVista = True
                Dim c = f.Columnas.FirstOrDefault(Function(x) String.Equals(x.Nombre, nombre, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then Continue For
                vistos += 1
                hallado = New Ex With {.Sql = Q(f.SqlAlias) & "." & Q(c.Nombre), .Tipo = c.Tipo, .Prec = c.Prec, .Escala = c.Escala, .Largo = c.Largo, .Nombre = nombre}
            Next
            If vistos > 1 Then Throw New ErrorSql(209, $"El nombre de columna '{nombre}' es ambiguo.")
            If hallado IsNot Nothing Then Return hallado
            If cal IsNot Nothing AndAlso fuenteVista Then Exit While
            a = a.Padre
        End While
        If cal IsNot Nothing AndAlso Not EnAmbito(amb, cal) Then Throw New ErrorSql(4104, $"No se pudo enlazar el identificador formado por varias partes ""{String.Join(".", ids.Select(Function(i) i.Value))}"".")
        Throw New ErrorSql(207, $"El nombre de columna '{nombre}' no es válido.")
    End Function
    Private Shared Function EnAmbito(amb As Ambito, cal As String) As Boolean
        While amb IsNot Nothing
            If amb.Fuentes.Any(Function(f) String.Equals(f.Alias, cal, StringComparison.OrdinalIgnoreCase)) Then Return True
            amb = amb.Padre
        End While
        Return False
    End Function

    Private Function Binaria(b As BinaryExpression, amb As Ambito) As Ex
        Dim x = Expr(b.FirstExpression, amb), y = Expr(b.SecondExpression, amb)
        Dim cx = Clase(x.Tipo), cy = Clase(y.Tipo)
        Dim op = b.BinaryExpressionType
        If x.Tipo = "null" OrElse y.Tipo = "null" Then
            Dim t = If(x.Tipo = "null", y, x)
            Return New Ex With {.Sql = "NULL", .Tipo = If(t.Tipo = "null", "int", t.Tipo)}
        End If
        If op = BinaryExpressionType.Add AndAlso cx = "s" AndAlso cy = "s" Then
            Return New Ex With {.Sql = $"({x.Sql} || {y.Sql})", .Tipo = If(x.Tipo = "nvarchar" OrElse y.Tipo = "nvarchar", "nvarchar", "varchar")}
        End If
        If (op = BinaryExpressionType.Add OrElse op = BinaryExpressionType.Subtract) AndAlso (cx = "d" OrElse cy = "d") AndAlso Not (cx = "d" AndAlso cy = "d") Then
            Dim f = If(cx = "d", x, y), n = If(cx = "d", y, x)
            If Clase(n.Tipo) = "s" Then n = Conv(n, New ColDef With {.Tipo = "float"}, False)
            Return New Ex With {.Sql = $"tsql_dateadd('day', {If(op = BinaryExpressionType.Subtract, "-", "")}({n.Sql}), {f.Sql})", .Tipo = "datetime"}
        End If
        If cx = "" OrElse cy = "" Then
            Select Case op
                Case BinaryExpressionType.Add : Return New Ex With {.Sql = $"tsql_add({x.Sql}, {y.Sql})", .Tipo = If(x.Tipo <> "", x.Tipo, y.Tipo)}
                Case BinaryExpressionType.Divide : Return New Ex With {.Sql = $"tsql_div({x.Sql}, {y.Sql})", .Tipo = If(x.Tipo <> "", x.Tipo, y.Tipo)}
            End Select
        End If
        ' text meets a number: the text is converted to the number's type
        If cx = "s" AndAlso cy <> "s" Then x = Conv(x, y)
        If cy = "s" AndAlso cx <> "s" Then y = Conv(y, x)
        Dim r = TipoAritmetico(x, y, op)
        Select Case op
            Case BinaryExpressionType.Add : r.Sql = $"({x.Sql} + {y.Sql})"
            Case BinaryExpressionType.Subtract : r.Sql = $"({x.Sql} - {y.Sql})"
            Case BinaryExpressionType.Multiply : r.Sql = $"({x.Sql} * {y.Sql})"
            Case BinaryExpressionType.Divide
                If y.EsLit AndAlso y.Lit IsNot DBNull.Value AndAlso Convert.ToDouble(y.Lit, Inv) <> 0 Then
                    r.Sql = $"({x.Sql} / {If(Not EsEntero(x.Tipo) AndAlso TypeOf y.Lit Is Long, y.Sql & ".0", y.Sql)})"
                Else
                    r.Sql = $"tsql_div({x.Sql}, {y.Sql})"
                End If
            Case BinaryExpressionType.Modulo : r.Sql = $"({x.Sql} % {y.Sql})"
            Case BinaryExpressionType.BitwiseAnd : r.Sql = $"({x.Sql} & {y.Sql})"
            Case BinaryExpressionType.BitwiseOr : r.Sql = $"({x.Sql} | {y.Sql})"
            Case Else : r.Sql = $"(({x.Sql} | {y.Sql}) - ({x.Sql} & {y.Sql}))"
        End Select
        Return r
    End Function

    Private Function DatePartNombre(e As ScalarExpression) As String
        If TypeOf e Is ColumnReferenceExpression Then Return CType(e, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value
        If TypeOf e Is Literal Then Return CType(e, Literal).Value
        Throw New ErrorSql(1023, "Parámetro no válido 1 especificado para la función de fecha.")
    End Function

    Private Function Funcion(fc As FunctionCall, amb As Ambito) As Ex
        Dim nombre = fc.FunctionName.Value.ToUpperInvariant()
        Dim ps = fc.Parameters
        Dim udf = M.BuscarRutina(fc.FunctionName.Value)
        If fc.CallTarget IsNot Nothing OrElse (udf IsNot Nothing AndAlso udf.EsFuncion) Then
            If udf Is Nothing OrElse Not udf.EsFuncion Then Throw New ErrorSql(4121, $"No se encuentra la columna ""dbo"" o la función definida por el usuario o el agregado ""dbo.{fc.FunctionName.Value}"", o el nombre es ambiguo.")
            Dim t = udf.Retorno
            Return New Ex With {.Sql = $"udf_{udf.Nombre.ToLowerInvariant()}({String.Join(", ", ps.Select(Function(p) Expr(p, amb).Sql))})", .Tipo = t.Tipo, .Prec = t.Prec, .Escala = t.Escala, .Largo = t.Largo}
        End If
        Dim A = Function(i As Integer) Expr(ps(i), amb)
        Dim distinto = If(fc.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")
        If fc.OverClause IsNot Nothing Then
            Dim ov = fc.OverClause
            Dim partes As New List(Of String)
            If ov.Partitions.Count > 0 Then partes.Add("PARTITION BY " & String.Join(", ", ov.Partitions.Select(Function(p) Expr(p, amb).Sql)))
            ' The OVER clause keeps only PARTITION BY and ORDER BY; a ROWS or RANGE frame is not
            ' read, so a frame SQL Server would honour is dropped.
            If ov.OrderByClause IsNot Nothing Then partes.Add("ORDER BY " & String.Join(", ", ov.OrderByClause.OrderByElements.Select(Function(o) OrdenTermino(Expr(o.Expression, amb).Sql, Expr(o.Expression, amb).Tipo, o.SortOrder))))
            Dim over = " OVER (" & String.Join(" ", partes) & ")"
            Select Case nombre
                Case "ROW_NUMBER", "RANK", "DENSE_RANK", "NTILE" : Return New Ex With {.Sql = nombre.ToLowerInvariant() & "(" & String.Join(", ", ps.Select(Function(p) Expr(p, amb).Sql)) & ")" & over, .Tipo = "bigint"}
            End Select
            ' Other windowed functions go through Agregado, which keeps only their first argument,
            ' so LAG or LEAD lose their offset and default, unlike SQL Server.
            Dim ag = Agregado(nombre, ps, distinto, amb)
            Return ag.Con(ag.Sql & over)
        End If
        Select Case nombre
            Case "COUNT", "COUNT_BIG", "SUM", "AVG", "MIN", "MAX" : Return Agregado(nombre, ps, distinto, amb)
            ' STRING_AGG becomes group_concat and its WITHIN GROUP ordering is never read; SQL
            ' Server orders the joined values as that clause asks.
            Case "STRING_AGG" : Return New Ex With {.Sql = $"group_concat({ATexto(A(0)).Sql}, {A(1).Sql})", .Tipo = "nvarchar"}
            Case "ISNULL"
                Dim a0 = A(0), a1 = A(1)
                Dim t = If(a0.Tipo = "null" OrElse a0.Tipo = "", a1, a0)
                Return t.Con($"ifnull({a0.Sql}, {Conv(a1, t).Sql})")
            ' SYSDATETIMEOFFSET yields a datetime with no offset here, while SQL Server returns a
            ' datetimeoffset; SYSDATETIME is likewise typed datetime rather than datetime2.
            Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP", "SYSDATETIMEOFFSET" : Return New Ex With {.Sql = "tsql_now()", .Tipo = "datetime"}
            Case "GETUTCDATE", "SYSUTCDATETIME" : Return New Ex With {.Sql = "tsql_utcnow()", .Tipo = "datetime"}
            Case "YEAR", "MONTH", "DAY" : Return New Ex With {.Sql = $"tsql_datepart('{nombre.ToLowerInvariant()}', {AFecha(A(0)).Sql})", .Tipo = "int"}
            Case "DATEPART" : Return New Ex With {.Sql = $"tsql_datepart({L(Parte(DatePartNombre(ps(0))))}, {AFecha(A(1)).Sql})", .Tipo = "int"}
            Case "DATENAME" : Return New Ex With {.Sql = $"tsql_datename({L(Parte(DatePartNombre(ps(0))))}, {AFecha(A(1)).Sql})", .Tipo = "nvarchar"}
            Case "DATEDIFF", "DATEDIFF_BIG" : Return New Ex With {.Sql = $"tsql_datediff({L(Parte(DatePartNombre(ps(0))))}, {AFecha(A(1)).Sql}, {AFecha(A(2)).Sql})", .Tipo = If(nombre = "DATEDIFF", "int", "bigint")}
            Case "DATEADD"
                Dim f = AFecha(A(2))
                Return New Ex With {.Sql = $"tsql_dateadd({L(Parte(DatePartNombre(ps(0))))}, {A(1).Sql}, {f.Sql})", .Tipo = If(Clase(f.Tipo) = "d", f.Tipo, "datetime")}
            Case "EOMONTH" : Return New Ex With {.Sql = $"tsql_eomonth({String.Join(", ", ps.Select(Function(p) AFecha(Expr(p, amb)).Sql))})", .Tipo = "date"}
            Case "FORMAT"
                Dim v = A(0)
                Return New Ex With {.Sql = $"tsql_format({v.Sql}, {A(1).Sql}, {If(ps.Count > 2, A(2).Sql, "NULL")}, '{v.Tipo}', {v.Escala})", .Tipo = "nvarchar"}
            Case "STR" : Return New Ex With {.Sql = $"tsql_str({String.Join(", ", ps.Select(Function(p) Expr(p, amb).Sql))})", .Tipo = "varchar"}
            Case "LEN", "DATALENGTH" : Return New Ex With {.Sql = $"tsql_{nombre.ToLowerInvariant()}({If(nombre = "LEN", ATexto(A(0)), A(0)).Sql})", .Tipo = "int"}
            Case "SUBSTRING", "REPLACE", "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "REPLICATE", "REVERSE", "STUFF"
                Dim xs = ps.Select(Function(p, i) If(i = 0 OrElse nombre = "REPLACE", ATexto(Expr(p, amb)), Expr(p, amb))).ToList()
                Return New Ex With {.Sql = $"tsql_{nombre.ToLowerInvariant()}({String.Join(", ", xs.Select(Function(x) x.Sql))})", .Tipo = If(xs(0).Tipo = "nvarchar", "nvarchar", "varchar"), .Largo = xs(0).Largo}
            Case "CHARINDEX" : Return New Ex With {.Sql = $"tsql_charindex({String.Join(", ", ps.Select(Function(p, i) If(i < 2, ATexto(Expr(p, amb)), Expr(p, amb)).Sql))})", .Tipo = "int"}
            Case "SPACE" : Return New Ex With {.Sql = $"tsql_space({A(0).Sql})", .Tipo = "varchar"}
            Case "CONCAT" : Return New Ex With {.Sql = $"tsql_concat({String.Join(", ", ps.Select(Function(p) ATexto(Expr(p, amb)).Sql))})", .Tipo = "nvarchar"}
            ' NCHAR is typed varchar here like CHAR; SQL Server returns nchar for NCHAR.
            Case "CHAR", "NCHAR" : Return New Ex With {.Sql = $"char({A(0).Sql})", .Tipo = "varchar"}
            Case "ASCII", "UNICODE" : Return New Ex With {.Sql = $"unicode({A(0).Sql})", .Tipo = "int"}
            Case "ROUND"
                Dim x = A(0)
                Return x.Con($"tsql_round({x.Sql}, {String.Join(", ", ps.Skip(1).Select(Function(p) Expr(p, amb).Sql))})")
            Case "ABS" : Return A(0).Con($"tsql_abs({A(0).Sql})")
            Case "CEILING", "FLOOR"
                Dim x = A(0), r = x.Con($"tsql_{nombre.ToLowerInvariant()}({x.Sql})")
                If x.Tipo = "decimal" Then r.Escala = 0
                Return r
            Case "POWER", "SQRT" : Return New Ex With {.Sql = $"tsql_{nombre.ToLowerInvariant()}({String.Join(", ", ps.Select(Function(p) Expr(p, amb).Sql))})", .Tipo = "float"}
            Case "SIGN" : Return A(0).Con($"sign({A(0).Sql})")
            Case "ISNUMERIC", "ISDATE" : Return New Ex With {.Sql = $"tsql_{nombre.ToLowerInvariant()}({A(0).Sql})", .Tipo = "int"}
            Case "NEWID" : Return New Ex With {.Sql = "tsql_newid()", .Tipo = "uniqueidentifier"}
            Case "SCOPE_IDENTITY" : Return New Ex With {.Sql = Parametro(If(Ctx.Identidad, DBNull.Value)), .Tipo = "decimal", .Prec = 38}
            Case "IDENT_CURRENT" : Return New Ex With {.Sql = $"(SELECT seq FROM sqlite_sequence WHERE name = {A(0).Sql} COLLATE NOCASE)", .Tipo = "decimal", .Prec = 38}
            Case "OBJECT_ID"
                ' OBJECT_ID reads only the last part of a literal name and ignores any object type
                ' argument; its id is a hash of the lowercased name, which .NET string hashing
                ' changes between process runs, not a stable catalog id as in SQL Server.
                Dim n = CStr(A(0).Lit).Split("."c).Last().Trim("["c, "]"c)
                Dim existe = M.BuscarTabla(n) IsNot Nothing OrElse M.BuscarRutina(n) IsNot Nothing
                Return Literal(If(existe, CObj(CLng(Math.Abs(n.ToLowerInvariant().GetHashCode()) Mod 1000000000)), DBNull.Value), "int")
            ' DB_NAME always returns one fixed name, ignores any id argument and does not follow
            ' another database named at login; the user, host and application name functions below
            ' also return fixed names.
            Case "DB_NAME" : Return Literal("BDTallerTemp", "nvarchar")
            Case "USER_NAME", "SUSER_SNAME", "SUSER_NAME", "HOST_NAME", "APP_NAME" : Return Literal(If(nombre = "USER_NAME", "dbo", "sa"), "nvarchar")
            Case "ERROR_MESSAGE" : Return Literal(If(Ctx.Error Is Nothing, DBNull.Value, CObj(Ctx.Error.Message)), "nvarchar")
            Case "ERROR_NUMBER", "ERROR_SEVERITY", "ERROR_STATE", "ERROR_LINE"
                If Ctx.Error Is Nothing Then Return Literal(DBNull.Value, "int")
                ' ERROR_STATE and ERROR_LINE always give 1 here through Select0, where SQL Server
                ' reports the error's real state and line.
                Return Literal(CLng(Select0(nombre, Ctx.Error)), "int")
            Case "@@ROWCOUNT" : Return VarGlobal(nombre)
        End Select
        Throw New ErrorSql(195, $"'{fc.FunctionName.Value}' no es un nombre de función integrada reconocido.")
    End Function
    Private Shared Function Select0(n As String, e As ErrorSql) As Integer
        Return If(n = "ERROR_NUMBER", e.Numero, If(n = "ERROR_SEVERITY", e.Severidad, 1))
    End Function

    Private Function Agregado(nombre As String, ps As IList(Of ScalarExpression), distinto As String, amb As Ambito) As Ex
        If nombre.StartsWith("COUNT") Then
            Dim x = Expr(ps(0), amb)
            Return New Ex With {.Sql = $"count({distinto}{x.Sql})", .Tipo = If(nombre = "COUNT", "int", "bigint")}
        End If
        Dim a = Expr(ps(0), amb)
        If Clase(a.Tipo) = "s" AndAlso (nombre = "SUM" OrElse nombre = "AVG") Then a = Conv(a, New ColDef With {.Tipo = "float"}, False)
        Dim r = a.Con($"{nombre.ToLowerInvariant()}({distinto}{a.Sql})")
        r.Nombre = ""
        Select Case nombre
            Case "SUM"
                If a.Tipo = "decimal" Then r.Prec = 38
                If a.Tipo = "smallint" OrElse a.Tipo = "tinyint" OrElse a.Tipo = "bit" Then r.Tipo = "int"
            Case "AVG"
                If EsEntero(a.Tipo) Then r.Sql = $"CAST({r.Sql} AS INTEGER)" : r.Tipo = If(a.Tipo = "bigint", "bigint", "int")
                If a.Tipo = "decimal" Then r.Prec = 38 : r.Escala = Math.Max(6, a.Escala)
        End Select
        Return r
    End Function

    ' ---------- predicates
    Public Function Comparar(a As Ex, op As String, b As Ex) As String
        Dim ca = Clase(a.Tipo), cb = Clase(b.Tipo)
        If ca <> "" AndAlso cb <> "" AndAlso ca <> cb Then
            If Rango(a.Tipo) <= Rango(b.Tipo) Then b = Conv(b, a) Else a = Conv(a, b)
        ElseIf ca = "" AndAlso cb = "d" AndAlso a.EsLit Then
            a = AFecha(a)
        ElseIf cb = "" AndAlso ca = "d" AndAlso b.EsLit Then
            b = AFecha(b)
        End If
        Dim col = If(Clase(a.Tipo) = "s" AndAlso Clase(b.Tipo) = "s", " COLLATE TSQL", "")
        Return $"({a.Sql} {op} {b.Sql}{col})"
    End Function

    Private Shared Function Operador(t As BooleanComparisonType) As String
        Select Case t
            Case BooleanComparisonType.Equals : Return "="
            Case BooleanComparisonType.GreaterThan : Return ">"
            Case BooleanComparisonType.LessThan : Return "<"
            Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : Return ">="
            Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : Return "<="
        End Select
        Return "<>"
    End Function

    Public Function Booleana(b As BooleanExpression, amb As Ambito) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = CType(b, BooleanComparisonExpression)
                Return Comparar(Expr(c.FirstExpression, amb), Operador(c.ComparisonType), Expr(c.SecondExpression, amb))
            Case TypeOf b Is BooleanBinaryExpression
                Dim c = CType(b, BooleanBinaryExpression)
                Return $"({Booleana(c.FirstExpression, amb)} {If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, "AND", "OR")} {Booleana(c.SecondExpression, amb)})"
            Case TypeOf b Is BooleanNotExpression : Return $"(NOT {Booleana(CType(b, BooleanNotExpression).Expression, amb)})"
            Case TypeOf b Is BooleanParenthesisExpression : Return $"({Booleana(CType(b, BooleanParenthesisExpression).Expression, amb)})"
            Case TypeOf b Is BooleanIsNullExpression
                Dim c = CType(b, BooleanIsNullExpression)
                Return $"({Expr(c.Expression, amb).Sql} IS {If(c.IsNot, "NOT ", "")}NULL)"
            Case TypeOf b Is LikePredicate
                Dim c = CType(b, LikePredicate)
                Dim x = Expr(c.FirstExpression, amb)
                If Clase(x.Tipo) = "d" Then x = ATexto(x)
                Return $"({x.Sql} {If(c.NotDefined, "NOT ", "")}LIKE {Expr(c.SecondExpression, amb).Sql}{If(c.EscapeExpression Is Nothing, "", " ESCAPE " & Expr(c.EscapeExpression, amb).Sql)})"
            Case TypeOf b Is BooleanTernaryExpression
                Dim c = CType(b, BooleanTernaryExpression)
                Dim x = Expr(c.FirstExpression, amb), lo = Expr(c.SecondExpression, amb), hi = Expr(c.ThirdExpression, amb)
                Dim s = $"({Comparar(x, ">=", lo)} AND {Comparar(x, "<=", hi)})"
                Return If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, "(NOT " & s & ")", s)
            Case TypeOf b Is InPredicate
                Dim c = CType(b, InPredicate)
                Dim x = Expr(c.Expression, amb)
                Dim neg = If(c.NotDefined, "NOT ", "")
                If c.Subquery IsNot Nothing Then
                    Dim sq = Consultar(c.Subquery.QueryExpression, amb)
                    Dim y = sq.Columnas(0)
                    If Clase(x.Tipo) <> "" AndAlso Clase(y.Tipo) <> "" AndAlso Clase(x.Tipo) <> Clase(y.Tipo) Then
                        If Rango(x.Tipo) <= Rango(y.Tipo) Then
                            Dim ali = "_c0" : Dim q1 = sq.Primera() : q1.Columnas(0).Nombre = ali
                            Return $"({x.Sql} {neg}IN (SELECT {Conv(New Ex With {.Sql = Q(ali), .Tipo = y.Tipo, .Escala = y.Escala}, x).Sql} FROM ({sq.Sql()})))"
                        End If
                        x = Conv(x, y)
                    End If
                    Dim col = If(Clase(x.Tipo) = "s" AndAlso Clase(y.Tipo) = "s", " COLLATE TSQL", "")
                    Return $"(({x.Sql}{col}) {neg}IN ({sq.Sql()}))"
                End If
                Dim vs = c.Values.Select(Function(v) Expr(v, amb)).ToList()
                Dim t = vs.Aggregate(x, Function(acc, v) Comun(acc, v))
                Dim xc = Conv(x, t)
                Dim col2 = If(Clase(t.Tipo) = "s", " COLLATE TSQL", "")
                Return $"(({xc.Sql}{col2}) {neg}IN ({String.Join(", ", vs.Select(Function(v) Conv(v, t).Sql))}))"
            Case TypeOf b Is ExistsPredicate : Return $"(EXISTS ({Consultar(CType(b, ExistsPredicate).Subquery.QueryExpression, amb).Sql()}))"
            Case TypeOf b Is SubqueryComparisonPredicate
                Dim c = CType(b, SubqueryComparisonPredicate)
                Dim x = Expr(c.Expression, amb)
                Dim sq = Consultar(c.Subquery.QueryExpression, amb)
                Dim y = sq.Columnas(0) : sq.Primera().Columnas(0).Nombre = "_c0"
                Dim cmp = Comparar(x, Operador(c.ComparisonType), New Ex With {.Sql = Q("_c0"), .Tipo = y.Tipo, .Escala = y.Escala})
                If c.SubqueryComparisonPredicateType = SubqueryComparisonPredicateType.All Then Return $"(NOT EXISTS (SELECT 1 FROM ({sq.Sql()}) WHERE NOT {cmp}))"
                Return $"(EXISTS (SELECT 1 FROM ({sq.Sql()}) WHERE {cmp}))"
        End Select
        Throw New ErrorSql(102, $"Sintaxis incorrecta: condición no admitida ({b.GetType().Name}).")
    End Function

    ' ---------- queries
    Private Shared Function OrdenTermino(sql As String, tipo As String, so As SortOrder) As String
        Return sql & If(Clase(tipo) = "s", " COLLATE TSQL", "") & If(so = SortOrder.Descending, " DESC", "")
    End Function

    Public Function Consultar(qe As QueryExpression, padre As Ambito) As Consulta
        Dim c As Consulta
        Dim amb As Ambito = Nothing
        If TypeOf qe Is QueryParenthesisExpression Then
            c = Consultar(CType(qe, QueryParenthesisExpression).QueryExpression, padre)
            If qe.OrderByClause Is Nothing AndAlso qe.OffsetClause Is Nothing Then Return c
            If c.Orden <> "" OrElse c.Limite <> "" Then
                Dim envuelta As New Consulta With {.Desde = "(" & c.Sql() & ")"}
                envuelta.Columnas = c.Columnas.Select(Function(x) x.Con(Q(x.Nombre))).ToList()
                c = envuelta
            End If
        ElseIf TypeOf qe Is BinaryQueryExpression Then
            Dim bq = CType(qe, BinaryQueryExpression)
            Dim i = Consultar(bq.FirstQueryExpression, padre), d = Consultar(bq.SecondQueryExpression, padre)
            If i.Columnas.Count <> d.Columnas.Count Then Throw New ErrorSql(205, "Todas las consultas combinadas mediante operadores UNION, INTERSECT o EXCEPT deben tener el mismo número de expresiones en sus listas de destino.")
            Dim tipos = i.Columnas.Select(Function(x, k) Comun(x, d.Columnas(k))).ToList()
            AjustarTipos(i, tipos) : AjustarTipos(d, tipos)
            c = New Consulta With {.Izq = i, .Der = d}
            c.Op = Select1(bq.BinaryQueryExpressionType) & If(bq.All, " ALL", "")
            c.Columnas = i.Columnas.Select(Function(x, k) New Ex With {.Sql = Q(x.Nombre), .Nombre = x.Nombre, .Tipo = tipos(k).Tipo, .Prec = tipos(k).Prec, .Escala = tipos(k).Escala, .Largo = tipos(k).Largo}).ToList()
        Else
            Dim qs = CType(qe, QuerySpecification)
            ' FOR XML and FOR JSON are rejected here, while SQL Server supports them.
            If qs.ForClause IsNot Nothing Then Throw New ErrorSql(102, "Sintaxis incorrecta: la cláusula FOR no se admite en este servidor.")
            c = New Consulta
            amb = New Ambito With {.Padre = padre}
            If qs.FromClause IsNot Nothing Then c.Desde = String.Join(", ", qs.FromClause.TableReferences.Select(Function(t) Desde(t, amb)))
            For Each el In qs.SelectElements
                If TypeOf el Is SelectStarExpression Then
                    Dim st = CType(el, SelectStarExpression)
                    Dim fs = amb.Fuentes.AsEnumerable()
                    If st.Qualifier IsNot Nothing Then
                        Dim cal = st.Qualifier.Identifiers.Last().Value
                        fs = fs.Where(Function(f) String.Equals(f.Alias, cal, StringComparison.OrdinalIgnoreCase)).ToList()
                        If Not fs.Any() Then Throw New ErrorSql(4104, $"No se pudo enlazar el identificador formado por varias partes ""{cal}"".")
                    End If
                    For Each f In fs
                        For Each col In f.Columnas
                            c.Columnas.Add(New Ex With {.Sql = Q(f.SqlAlias) & "." & Q(col.Nombre), .Nombre = col.Nombre, .Tipo = col.Tipo, .Prec = col.Prec, .Escala = col.Escala, .Largo = col.Largo})
                        Next
                    Next
                ElseIf TypeOf el Is SelectScalarExpression Then
                    Dim se = CType(el, SelectScalarExpression)
                    Dim x = Expr(se.Expression, amb)
                    If x.Sql = "*" Then Throw New ErrorSql(102, "Sintaxis incorrecta cerca de '*'.")
                    x = x.Con(x.Sql) : x.EsLit = False
                    Dim ex0 = se.Expression
                    While TypeOf ex0 Is ParenthesisExpression : ex0 = CType(ex0, ParenthesisExpression).Expression : End While
                    x.Nombre = If(se.ColumnName IsNot Nothing, se.ColumnName.Value, If(TypeOf ex0 Is ColumnReferenceExpression, CType(ex0, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value, ""))
                    c.Columnas.Add(x)
                ElseIf TypeOf el Is SelectSetVariable Then
                    Dim sv = CType(el, SelectSetVariable)
                    Dim x = Expr(sv.Expression, amb)
                    If sv.AssignmentKind <> AssignmentKind.Equals Then
                        Dim v = Variable(sv.Variable.Name)
                        x = Binaria(New BinaryExpression With {.FirstExpression = sv.Variable, .SecondExpression = sv.Expression, .BinaryExpressionType = Compuesta(sv.AssignmentKind)}, amb)
                    End If
                    x = x.Con(x.Sql) : x.Nombre = sv.Variable.Name
                    c.Columnas.Add(x)
                End If
            Next
            If qs.WhereClause IsNot Nothing Then c.Donde = Booleana(qs.WhereClause.SearchCondition, amb)
            ' Only plain expressions survive GROUP BY: ROLLUP, CUBE and GROUPING SETS are filtered
            ' out without an error, so the subtotal rows SQL Server adds are missing.
            If qs.GroupByClause IsNot Nothing Then c.Grupo = String.Join(", ", qs.GroupByClause.GroupingSpecifications.OfType(Of ExpressionGroupingSpecification)().Select(Function(g) Expr(g.Expression, amb).Sql))
            If qs.HavingClause IsNot Nothing Then c.Tener = Booleana(qs.HavingClause.SearchCondition, amb)
            c.Distinto = qs.UniqueRowFilter = UniqueRowFilter.Distinct
            ' TOP ... WITH TIES is never read here, so rows tied with the last one are not added
            ' as SQL Server adds them.
            If qs.TopRowFilter IsNot Nothing Then
                Dim n = Expr(qs.TopRowFilter.Expression, amb)
                If Not qs.TopRowFilter.Percent Then
                    c.Limite = "(" & n.Sql & ")"
                ElseIf Not (n.EsLit AndAlso Convert.ToDouble(n.Lit, Inv) >= 100) Then
                    c.Limite = $"(SELECT CAST((count(*) * ({n.Sql}) + 99.999) / 100 AS INTEGER) FROM {If(c.Desde <> "", c.Desde, "(SELECT 1)")}{If(c.Donde <> "", " WHERE " & c.Donde, "")})"
                End If
            End If
        End If
        If qe.OrderByClause IsNot Nothing Then
            Dim partes As New List(Of String)
            For Each o In qe.OrderByClause.OrderByElements
                Dim e = o.Expression
                Dim pos = -1
                If TypeOf e Is IntegerLiteral Then
                    pos = CInt(CType(e, IntegerLiteral).Value) - 1
                ElseIf TypeOf e Is ColumnReferenceExpression AndAlso CType(e, ColumnReferenceExpression).MultiPartIdentifier.Count = 1 Then
                    Dim n = CType(e, ColumnReferenceExpression).MultiPartIdentifier.Identifiers(0).Value
                    pos = c.Columnas.FindIndex(Function(x) String.Equals(x.Nombre, n, StringComparison.OrdinalIgnoreCase))
                    If pos < 0 AndAlso amb Is Nothing Then Throw New ErrorSql(207, $"El nombre de columna '{n}' no es válido.")
                End If
                If pos >= c.Columnas.Count Then Throw New ErrorSql(108, $"El número de ORDER BY {pos + 1} está fuera del intervalo del número de elementos en la lista de selección.")
                If pos >= 0 Then
                    partes.Add(OrdenTermino((pos + 1).ToString(), c.Columnas(pos).Tipo, o.SortOrder))
                Else
                    If amb Is Nothing Then Throw New ErrorSql(104, "Los elementos ORDER BY deben aparecer en la lista de selección si la instrucción contiene un operador UNION, INTERSECT o EXCEPT.")
                    Dim x = Expr(e, amb)
                    partes.Add(OrdenTermino(x.Sql, x.Tipo, o.SortOrder))
                End If
            Next
            c.Orden = String.Join(", ", partes)
        End If
        If qe.OffsetClause IsNot Nothing Then
            Dim ambo = If(amb, New Ambito With {.Padre = padre})
            c.Limite = If(qe.OffsetClause.FetchExpression Is Nothing, "-1", "(" & Expr(qe.OffsetClause.FetchExpression, ambo).Sql & ")") & " OFFSET (" & Expr(qe.OffsetClause.OffsetExpression, ambo).Sql & ")"
        End If
        Return c
    End Function
    Private Shared Function Select1(t As BinaryQueryExpressionType) As String
        Return If(t = BinaryQueryExpressionType.Union, "UNION", If(t = BinaryQueryExpressionType.Except, "EXCEPT", "INTERSECT"))
    End Function
    Friend Shared Function Compuesta(k As AssignmentKind) As BinaryExpressionType
        Select Case k
            Case AssignmentKind.SubtractEquals : Return BinaryExpressionType.Subtract
            Case AssignmentKind.MultiplyEquals : Return BinaryExpressionType.Multiply
            Case AssignmentKind.DivideEquals : Return BinaryExpressionType.Divide
            Case AssignmentKind.ModEquals : Return BinaryExpressionType.Modulo
        End Select
        Return BinaryExpressionType.Add
    End Function
    Private Sub AjustarTipos(c As Consulta, tipos As List(Of Ex))
        If c.Izq IsNot Nothing Then AjustarTipos(c.Izq, tipos) : AjustarTipos(c.Der, tipos) : Return
        For k = 0 To c.Columnas.Count - 1
            Dim x = c.Columnas(k)
            If Clase(x.Tipo) <> Clase(tipos(k).Tipo) AndAlso x.Tipo <> "null" AndAlso tipos(k).Tipo <> "" Then
                Dim n = x.Nombre
                c.Columnas(k) = Conv(x, tipos(k)) : c.Columnas(k).Nombre = n
            End If
        Next
    End Sub

    Public Function Desde(t As TableReference, amb As Ambito) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim nt = CType(t, NamedTableReference)
                Dim tb As Tabla = Nothing
                ' A table is looked up by its last name part only, so a schema or database prefix
                ' is ignored; SQL Server resolves the name within that schema and database.
                If nt.SchemaObject.Identifiers.Count > 1 OrElse Not CtesVistas.TryGetValue(nt.SchemaObject.BaseIdentifier.Value, tb) Then tb = M.BuscarTabla(nt.SchemaObject.BaseIdentifier.Value)
                If tb Is Nothing Then Throw New ErrorSql(208, $"El nombre de objeto '{String.Join(".", nt.SchemaObject.Identifiers.Select(Function(i) i.Value))}' no es válido.")
                Return AgregarFuente(amb, tb, If(nt.Alias?.Value, nt.SchemaObject.BaseIdentifier.Value))
            Case TypeOf t Is VariableTableReference
                Dim vt = CType(t, VariableTableReference)
                Dim tb = M.BuscarTabla(vt.Variable.Name)
                If tb Is Nothing Then Throw New ErrorSql(1087, $"Debe declarar la variable de tabla ""{vt.Variable.Name}"".")
                Return AgregarFuente(amb, tb, If(vt.Alias?.Value, vt.Variable.Name))
            Case TypeOf t Is QueryDerivedTable
                Dim qd = CType(t, QueryDerivedTable)
                Dim c = Consultar(qd.QueryExpression, amb.Padre)
                Dim nombres = c.Primera().Columnas
                For k = 0 To qd.Columns.Count - 1
                    nombres(k).Nombre = qd.Columns(k).Value : c.Columnas(k).Nombre = qd.Columns(k).Value
                Next
                Dim ali = qd.Alias.Value
                amb.Fuentes.Add(New Fuente With {.Alias = ali, .SqlAlias = ali, .Columnas = c.Columnas.Select(Function(x) New ColDef With {.Nombre = x.Nombre, .Tipo = x.Tipo, .Prec = x.Prec, .Escala = x.Escala, .Largo = x.Largo}).ToList()})
                Return "(" & c.Sql() & ") AS " & Q(ali)
            Case TypeOf t Is QualifiedJoin
                Dim j = CType(t, QualifiedJoin)
                Dim a = Desde(j.FirstTableReference, amb), b = Desde(j.SecondTableReference, amb)
                Dim tipo = Select2(j.QualifiedJoinType)
                Return $"{a} {tipo} {b} ON {Booleana(j.SearchCondition, amb)}"
            Case TypeOf t Is UnqualifiedJoin
                Dim j = CType(t, UnqualifiedJoin)
                ' CROSS APPLY and OUTER APPLY are rejected here; SQL Server supports both.
                If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw New ErrorSql(102, "Sintaxis incorrecta: APPLY no admitido.")
                Return $"{Desde(j.FirstTableReference, amb)} CROSS JOIN {Desde(j.SecondTableReference, amb)}"
            Case TypeOf t Is JoinParenthesisTableReference : Return "(" & Desde(CType(t, JoinParenthesisTableReference).Join, amb) & ")"
        End Select
        Throw New ErrorSql(102, $"Sintaxis incorrecta: origen no admitido ({t.GetType().Name}).")
    End Function
    Private Shared Function Select2(t As QualifiedJoinType) As String
        Select Case t
            Case QualifiedJoinType.LeftOuter : Return "LEFT JOIN"
            Case QualifiedJoinType.RightOuter : Return "RIGHT JOIN"
            Case QualifiedJoinType.FullOuter : Return "FULL JOIN"
        End Select
        Return "INNER JOIN"
    End Function
    Private Function AgregarFuente(amb As Ambito, tb As Tabla, ali As String) As String
        amb.Fuentes.Add(New Fuente With {.Alias = ali, .SqlAlias = ali, .Tabla = tb.Nombre, .Columnas = tb.Columnas})
        Return Q(tb.Nombre) & " AS " & Q(ali)
    End Function
End Class
