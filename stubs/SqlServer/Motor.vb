' Stand-in for Microsoft SQL Server: the engine. Keeps the data in SQLite, runs T-SQL batches,
' stored procedures and scalar functions with SQL Server's meaning, and answers with SQL Server's types.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Columna
    Public Nombre As String
    Public Tipo As String
    Public Precision As Byte = 18
    Public Escala As Byte = 2
End Class

Public Class Resultado
    Public Columnas As List(Of Columna)
    Public Filas As List(Of Object())
    Public FilasAfectadas As Integer = -1
End Class

Public Class ErrorSql
    Inherits Exception
    Public Numero As Integer
    Public Severidad As Byte
    Public Parciales As List(Of Resultado)
    Public Sub New(numero As Integer, mensaje As String, Optional severidad As Byte = 16)
        MyBase.New(mensaje)
        Me.Numero = numero : Me.Severidad = severidad
    End Sub
End Class

Public Class Parametro
    Public Nombre As String
    Public Tipo As String
    Public Valor As Object
    Public Salida As Boolean
End Class

Friend Class ColDef
    Public Nombre As String, Tipo As String = ""
    Public Prec As Integer = 18, Escala As Integer, Largo As Integer
    Public Identidad, NoNulo, PK As Boolean
    Public Defecto As ScalarExpression
End Class

Friend Class Tabla
    Public Nombre As String, EsVista, Temporal As Boolean
    Public Columnas As New List(Of ColDef)
    Public Function Columna(n As String) As ColDef
        Return Columnas.FirstOrDefault(Function(c) String.Equals(c.Nombre, n, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Friend Class Rutina
    Public Nombre As String, EsFuncion As Boolean
    Public Cuerpo As ProcedureStatementBodyBase
    Public Texto As String
    Public Retorno As ColDef
End Class

Friend Class Variable
    Public Tipo As ColDef, Valor As Object = DBNull.Value
End Class

Friend Class Cursor
    Public Consulta As SelectStatement, Filas As List(Of Object()), Pos As Integer
End Class

Friend Class Contexto
    Public Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    Public Resultados As New List(Of Resultado)
    Public Cursores As New Dictionary(Of String, Cursor)(StringComparer.OrdinalIgnoreCase)
    Public Temporales As New List(Of String)
    Public NoCount As Boolean
    Public Filas As Integer, UltimoError As Integer, EstadoFetch As Integer = -1
    Public Identidad As Object
    Public [Error] As ErrorSql
    Public Retorno As Object
End Class

Public Class Motor
    Private ReadOnly Cn As SqliteConnection
    Private ReadOnly Tablas As New Dictionary(Of String, Tabla)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Rutinas As New Dictionary(Of String, Rutina)(StringComparer.OrdinalIgnoreCase)
    Friend Identidad As Object
    Private Cargando As Boolean
    Private Vivo As Contexto
    Private Enum Flujo
        Normal
        Retorno
        Romper
        Seguir
    End Enum

    Public Sub New(rutaBd As String, rutaScript As String)
        Dim nuevo = Not File.Exists(rutaBd)
        Cn = New SqliteConnection("Data Source=" & rutaBd & ";Pooling=False")
        Cn.Open()
        Registrar(Cn)
        Cn.CreateFunction(Of Object, Object)("tsql_var", Function(nv) Vivo.Vars(CStr(nv)).Valor, False)
        Cn.CreateFunction(Of Object)("tsql_set", Function(a)
                                                     Dim v = Vivo.Vars(CStr(a(0)))
                                                     Try
                                                         v.Valor = Convertir(a(1), v.Tipo.Tipo, v.Tipo.Escala, v.Tipo.Largo, CStr(a(2)), CInt(a(3)))
                                                     Catch ex As ErrorSql
                                                         UltimoError = ex : Throw
                                                     End Try
                                                     Return DBNull.Value
                                                 End Function, False)
        Sql("PRAGMA synchronous=OFF; CREATE TABLE IF NOT EXISTS _objetos (id INTEGER PRIMARY KEY AUTOINCREMENT, nombre TEXT COLLATE NOCASE, tipo TEXT, texto TEXT)")
        Cargando = True
        For Each fila In Filas("SELECT texto FROM _objetos ORDER BY id", New Dictionary(Of String, Object))
            For Each lote In Analizar(CStr(fila(0))).Batches
                Ejecutar(lote.Statements, New Contexto, CStr(fila(0)))
            Next
        Next
        Cargando = False
        If Not nuevo Then Return
        Dim n = 0
        Try
            Sql("BEGIN")
            For Each lote In Regex.Split(File.ReadAllText(rutaScript), "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                n += 1
                If lote.Trim() <> "" Then EjecutarLote(lote, New List(Of Parametro))
            Next
            Sql("COMMIT")
        Catch ex As Exception
            Cn.Close()
            SqliteConnection.ClearAllPools()
            For Each f In {rutaBd, rutaBd & "-wal", rutaBd & "-shm"}
                If File.Exists(f) Then File.Delete(f)
            Next
            Throw New Exception($"{Path.GetFileName(rutaScript)}, lote {n}: {ex.Message}", ex)
        End Try
    End Sub

    ' ---------- public API
    Public Function EjecutarLote(sql As String, parametros As List(Of Parametro)) As List(Of Resultado)
        Dim ctx As New Contexto
        For Each p In If(parametros, New List(Of Parametro))
            Dim t = TipoDeNombre(p.Tipo), v = AAlmacen(p.Valor)
            If t.Tipo = "" Then t = New ColDef With {.Tipo = If(TypeOf p.Valor Is DateTime, "datetime", If(TypeOf v Is Long, "bigint", If(TypeOf v Is Double, "float", If(TypeOf v Is Byte(), "varbinary", "nvarchar"))))}
            If t.Tipo = "decimal" AndAlso TypeOf p.Valor Is Decimal Then t = New ColDef With {.Tipo = "decimal", .Prec = 38, .Escala = (Decimal.GetBits(p.Valor)(3) >> 16) And &HFF}
            ctx.Vars(Arroba(p.Nombre)) = New Variable With {.Tipo = t, .Valor = v}
        Next
        Return Proteger(ctx, Sub()
                                 For Each lote In Analizar(sql).Batches
                                     Ejecutar(lote.Statements, ctx, sql)
                                 Next
                                 For Each p In If(parametros, New List(Of Parametro))
                                     If p.Salida Then Dim v = ctx.Vars(Arroba(p.Nombre)) : p.Valor = ASalida(v.Valor, TipoContrato(v.Tipo.Tipo), v.Tipo.Escala)
                                 Next
                             End Sub)
    End Function

    Public Function EjecutarProcedimiento(nombre As String, parametros As List(Of Parametro), ByRef valorRetorno As Integer) As List(Of Resultado)
        Dim ctx As New Contexto
        Dim ret As Object = 0L
        Dim ps = If(parametros, New List(Of Parametro))
        If nombre.Split("."c).Last().Trim("["c, "]"c).Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim texto = CStr(ps(0).Valor)
            Dim resto = ps.Skip(2).ToList()
            Dim decl = If(ps.Count > 1, CStr(ps(1).Valor), "")
            If decl <> "" Then
                Dim nombres = Regex.Matches(decl, "@[\w@#$]+").Select(Function(x) x.Value).ToList()
                Dim tipos = Regex.Split(decl, "@[\w@#$]+").Skip(1).Select(Function(x) x.Trim().TrimEnd(","c).Trim()).ToList()
                For i = 0 To resto.Count - 1
                    If String.IsNullOrEmpty(resto(i).Nombre) AndAlso i < nombres.Count Then resto(i).Nombre = nombres(i)
                    Dim k = nombres.FindIndex(Function(x) x.Equals(Arroba(resto(i).Nombre), StringComparison.OrdinalIgnoreCase))
                    If k >= 0 Then resto(i).Tipo = Regex.Replace(tipos(k), "(?i)\s+(output|out)$", "")
                Next
            End If
            Return EjecutarLote(texto, resto)
        End If
        Dim r = Proteger(ctx, Sub()
                                  Dim rut = BuscarRutina(nombre.Split("."c).Last().Trim("["c, "]"c))
                                  If rut Is Nothing OrElse rut.EsFuncion Then Throw New ErrorSql(2812, $"No se encuentra el procedimiento almacenado '{nombre}'.")
                                  Dim args = ps.Select(Function(p) New Argumento With {.Nombre = If(String.IsNullOrEmpty(p.Nombre), Nothing, Arroba(p.Nombre)), .Valor = AAlmacen(p.Valor), .Tipo = TipoDeNombre(p.Tipo).Tipo, .Salida = p}).ToList()
                                  ret = Llamar(rut, args, ctx)
                              End Sub)
        valorRetorno = CInt(If(ret Is DBNull.Value, 0L, ret))
        Return r
    End Function

    Private Function Proteger(ctx As Contexto, accion As Action) As List(Of Resultado)
        Try
            accion()
            Return ctx.Resultados
        Catch ex As ErrorSql
            ex.Parciales = ctx.Resultados
            Throw
        Catch ex As SqliteException
            Dim e = ErrorDe(ex) : e.Parciales = ctx.Resultados
            Throw e
        Catch ex As Exception When Not TypeOf ex Is ErrorSql
            Dim e = New ErrorSql(50000, ex.Message) With {.Parciales = ctx.Resultados}
            Throw e
        Finally
            Limpiar(ctx)
        End Try
    End Function
    Private Sub Limpiar(ctx As Contexto)
        For Each t In ctx.Temporales
            Tablas.Remove(t)
            Try
                Sql("DROP TABLE IF EXISTS temp." & Traductor.Q(t))
            Catch
            End Try
        Next
        ctx.Temporales.Clear()
    End Sub

    Private Shared Function Arroba(n As String) As String
        Return If(n.StartsWith("@"), n, "@" & n)
    End Function
    Private Shared ReadOnly Tipos As New Dictionary(Of String, ColDef)(StringComparer.OrdinalIgnoreCase)
    Friend Shared Function TipoDeNombre(t As String) As ColDef
        If String.IsNullOrWhiteSpace(t) Then Return New ColDef
        Dim c As ColDef = Nothing
        If Not Tipos.TryGetValue(t, c) Then c = TipoDeTexto(t) : Tipos(t) = c
        Return c
    End Function
    Private Shared Function TipoDeTexto(t As String) As ColDef
        Dim p = New TSql160Parser(False)
        Dim errs As IList(Of ParseError) = Nothing
        Dim frag = p.Parse(New StringReader("DECLARE @x " & t), errs)
        If errs.Count > 0 Then Return New ColDef
        Return Traductor.TipoDe(CType(CType(frag, TSqlScript).Batches(0).Statements(0), DeclareVariableStatement).Declarations(0).DataType)
    End Function
    Private Shared Function TipoContrato(t As String) As String
        Select Case t
            Case "time" : Return "datetime"
            Case "" : Return ""
        End Select
        Return t
    End Function

    Friend Function BuscarTabla(n As String) As Tabla
        Dim t As Tabla = Nothing
        Tablas.TryGetValue(n, t)
        Return t
    End Function
    Friend Function BuscarRutina(n As String) As Rutina
        Dim r As Rutina = Nothing
        Rutinas.TryGetValue(n, r)
        Return r
    End Function

    ' ---------- SQLite access
    Private Function Comando(sql As String, pars As Dictionary(Of String, Object)) As SqliteCommand
        Dim cmd = Cn.CreateCommand()
        cmd.CommandText = sql
        For Each kv In pars
            cmd.Parameters.AddWithValue(kv.Key, If(kv.Value, DBNull.Value))
        Next
        UltimoError = Nothing
        Return cmd
    End Function
    Private Sub Sql(texto As String)
        Using cmd = Comando(texto, New Dictionary(Of String, Object))
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    Friend Function Filas(sql As String, pars As Dictionary(Of String, Object)) As List(Of Object())
        Dim r As New List(Of Object())
        Try
            Using cmd = Comando(sql, pars), rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim f(rd.FieldCount - 1) As Object
                    rd.GetValues(f)
                    r.Add(f)
                End While
            End Using
        Catch ex As SqliteException
            Throw ErrorDe(ex)
        End Try
        Return r
    End Function
    Private Function NoConsulta(sql As String, pars As Dictionary(Of String, Object)) As Integer
        Try
            Using cmd = Comando(sql, pars)
                Return cmd.ExecuteNonQuery()
            End Using
        Catch ex As SqliteException
            Throw ErrorDe(ex)
        End Try
    End Function
    Private Function ErrorDe(ex As SqliteException) As ErrorSql
        If UltimoError IsNot Nothing Then
            Dim e = UltimoError : UltimoError = Nothing
            Return e
        End If
        Dim m = ex.Message
        Dim r = Regex.Match(m, "UNIQUE constraint failed: (\w+)\.")
        ' Every SQLite UNIQUE failure becomes error 2627 with a PRIMARY KEY message and a
        ' constraint named PK_ plus the table name, including failures of plain UNIQUE
        ' constraints. SQL Server names the actual constraint and says UNIQUE KEY when a unique
        ' constraint, rather than a primary key, is violated.
        If r.Success Then Return New ErrorSql(2627, $"Infracción de la restricción PRIMARY KEY 'PK_{r.Groups(1).Value}'. No se puede insertar una clave duplicada en el objeto 'dbo.{r.Groups(1).Value}'.", 14)
        r = Regex.Match(m, "NOT NULL constraint failed: (\S+)\.(\w+)")
        ' The database name in this message is fixed text in this stub. SQL Server names the
        ' database the statement actually ran in.
        If r.Success Then Return New ErrorSql(515, $"No se puede insertar el valor NULL en la columna '{r.Groups(2).Value}', tabla 'BDTallerTemp.dbo.{r.Groups(1).Value}'. La columna no admite valores NULL. Error de INSERT.")
        r = Regex.Match(m, "no such table: (?:\w+\.)?(\S+)")
        If r.Success Then Return New ErrorSql(208, $"El nombre de objeto '{r.Groups(1).Value.TrimEnd("'"c, "."c)}' no es válido.")
        r = Regex.Match(m, "no such column: (\S+)")
        If r.Success Then Return New ErrorSql(207, $"El nombre de columna '{r.Groups(1).Value.TrimEnd("'"c, "."c)}' no es válido.")
        Return New ErrorSql(50000, m)
    End Function

    Private Function Analizar(sql As String) As TSqlScript
        Dim p = New TSql160Parser(False)
        Dim errs As IList(Of ParseError) = Nothing
        Dim frag = p.Parse(New StringReader(sql), errs)
        If errs.Count > 0 Then
            Dim m = errs(0).Message
            If m.StartsWith("Expected but did not find a closing quotation mark") Then Throw New ErrorSql(105, "Falta la comilla de cierre después de la cadena de caracteres" & m.Substring(m.IndexOf(" '")))
            If m.StartsWith("Unexpected end of file") Then m = "Sintaxis incorrecta cerca del final de la entrada."
            Throw New ErrorSql(102, m.Replace("Incorrect syntax near", "Sintaxis incorrecta cerca de"))
        End If
        Return CType(frag, TSqlScript)
    End Function

    ' ---------- statements
    Private Function Ejecutar(stmts As IList(Of TSqlStatement), ctx As Contexto, texto As String) As Flujo
        For Each s In stmts
            Dim f = Ejecutar1(s, ctx, texto)
            If f <> Flujo.Normal Then Return f
        Next
        Return Flujo.Normal
    End Function

    Private Function Ejecutar1(s As TSqlStatement, ctx As Contexto, texto As String) As Flujo
        Select Case True
            Case TypeOf s Is SelectStatement : HacerSelect(CType(s, SelectStatement), ctx)
            Case TypeOf s Is InsertStatement, TypeOf s Is UpdateStatement, TypeOf s Is DeleteStatement : HacerDml(s, ctx)
            Case TypeOf s Is TruncateTableStatement
                Dim t = CType(s, TruncateTableStatement)
                NoConsulta("DELETE FROM " & Traductor.Q(New Traductor(Me, ctx).Objetivo(New NamedTableReference With {.SchemaObject = t.TableName}).Nombre), New Dictionary(Of String, Object))
            Case TypeOf s Is CreateTableStatement : CrearTabla(CType(s, CreateTableStatement), ctx, Fragmento(s, texto))
            Case TypeOf s Is ViewStatementBody : CrearVista(CType(s, ViewStatementBody), Fragmento(s, texto))
            Case TypeOf s Is ProcedureStatementBodyBase : CrearRutina(CType(s, ProcedureStatementBodyBase), Fragmento(s, texto), texto)
            Case TypeOf s Is DropObjectsStatement : Borrar(CType(s, DropObjectsStatement))
            Case TypeOf s Is AlterTableAddTableElementStatement : AgregarColumnas(CType(s, AlterTableAddTableElementStatement), Fragmento(s, texto))
            Case TypeOf s Is DeclareVariableStatement
                For Each d In CType(s, DeclareVariableStatement).Declarations
                    Dim t = Traductor.TipoDe(d.DataType)
                    Dim v As Variable = Nothing
                    ' A repeated DECLARE of a name already in the context is accepted here.
                    ' Without an initializer it keeps the earlier value, and with one it replaces
                    ' that value. SQL Server rejects a second declaration of the same variable
                    ' name within one batch.
                    If d.Value Is Nothing AndAlso ctx.Vars.TryGetValue(d.VariableName.Value, v) Then Continue For
                    ctx.Vars(d.VariableName.Value) = New Variable With {.Tipo = t, .Valor = If(d.Value Is Nothing, DBNull.Value, Evaluar(d.Value, ctx, t))}
                Next
            Case TypeOf s Is DeclareTableVariableStatement
                Dim b = CType(s, DeclareTableVariableStatement).Body
                CrearTabla(New CreateTableStatement With {.SchemaObjectName = Nombre(b.VariableName.Value), .Definition = b.Definition}, ctx, Nothing)
            Case TypeOf s Is SetVariableStatement
                Dim sv = CType(s, SetVariableStatement)
                Dim v = Var(sv.Variable.Name, ctx)
                Dim e = sv.Expression
                If sv.AssignmentKind <> AssignmentKind.Equals Then e = New BinaryExpression With {.FirstExpression = sv.Variable, .SecondExpression = sv.Expression, .BinaryExpressionType = Traductor.Compuesta(sv.AssignmentKind)}
                v.Valor = Evaluar(e, ctx, v.Tipo)
                ctx.Filas = 1
            Case TypeOf s Is IfStatement
                Dim i = CType(s, IfStatement)
                If Condicion(i.Predicate, ctx) Then Return Ejecutar1(i.ThenStatement, ctx, texto)
                If i.ElseStatement IsNot Nothing Then Return Ejecutar1(i.ElseStatement, ctx, texto)
            Case TypeOf s Is WhileStatement
                Dim w = CType(s, WhileStatement)
                While Condicion(w.Predicate, ctx)
                    Dim f = Ejecutar1(w.Statement, ctx, texto)
                    If f = Flujo.Romper Then Exit While
                    If f = Flujo.Retorno Then Return f
                End While
            Case TypeOf s Is BeginEndBlockStatement : Return Ejecutar(CType(s, BeginEndBlockStatement).StatementList.Statements, ctx, texto)
            Case TypeOf s Is BreakStatement : Return Flujo.Romper
            Case TypeOf s Is ContinueStatement : Return Flujo.Seguir
            Case TypeOf s Is ReturnStatement
                Dim r = CType(s, ReturnStatement)
                ctx.Retorno = If(r.Expression Is Nothing, 0L, Evaluar(r.Expression, ctx))
                Return Flujo.Retorno
            Case TypeOf s Is ExecuteStatement : Exec(CType(s, ExecuteStatement).ExecuteSpecification, ctx)
            Case TypeOf s Is RaiseErrorStatement
                Dim r = CType(s, RaiseErrorStatement)
                Dim msg = Evaluar(r.FirstParameter, ctx)
                Dim sev = CInt(Convertir(Evaluar(r.SecondParameter, ctx), "int", 0, 0, "", 0))
                Dim texto1 = CStr(Convertir(msg, "nvarchar", 0, 0, "", 0))
                For Each p In r.OptionalParameters
                    Dim v = Evaluar(p, ctx)
                    texto1 = New Regex("%[-+ 0#]*\d*(?:\.\d+)?[sdiuxXo]").Replace(texto1, ATexto(If(v Is DBNull.Value, "(null)", v)), 1)
                Next
                ' RAISERROR with severity below 11 does nothing here. SQL Server still sends the
                ' formatted text to the client as an informational message. A numeric first
                ' argument is used as the error number, but its text is just that number converted
                ' to nvarchar. SQL Server instead looks the message up among the defined messages.
                If sev >= 11 Then Throw New ErrorSql(If(TypeOf msg Is Long, CInt(msg), 50000), texto1.Replace("%%", "%"), CByte(Math.Min(sev, 25)))
            Case TypeOf s Is ThrowStatement
                Dim t = CType(s, ThrowStatement)
                If t.ErrorNumber Is Nothing Then Throw If(ctx.Error, New ErrorSql(10704, "Para volver a producir un error, una instrucción THROW debe estar dentro del ámbito de un bloque CATCH."))
                Throw New ErrorSql(CInt(Convertir(Evaluar(t.ErrorNumber, ctx), "int", 0, 0, "", 0)), CStr(Evaluar(t.Message, ctx)))
            Case TypeOf s Is TryCatchStatement
                Dim t = CType(s, TryCatchStatement)
                Try
                    Return Ejecutar(t.TryStatements.Statements, ctx, texto)
                Catch ex As ErrorSql
                    Dim previo = ctx.Error
                    ctx.Error = ex : ctx.UltimoError = ex.Numero
                    Dim f = Ejecutar(t.CatchStatements.Statements, ctx, texto)
                    ctx.Error = previo
                    Return f
                End Try
            Case TypeOf s Is DeclareCursorStatement
                Dim d = CType(s, DeclareCursorStatement)
                ctx.Cursores(d.Name.Value) = New Cursor With {.Consulta = d.CursorDefinition.Select}
            Case TypeOf s Is OpenCursorStatement
                Dim c = CursorDe(CType(s, CursorStatement), ctx)
                Dim tr = New Traductor(Me, ctx)
                c.Filas = Filas(tr.Consultar(c.Consulta.QueryExpression, Nothing).Sql(), tr.Params) : c.Pos = 0
            Case TypeOf s Is FetchCursorStatement
                Dim fc = CType(s, FetchCursorStatement)
                Dim c = CursorDe(fc, ctx)
                ' Only FETCH NEXT behaviour exists: the fetch orientation (PRIOR, FIRST, LAST,
                ' ABSOLUTE, RELATIVE) is ignored, and each fetch advances one row. The INTO list
                ' is not checked against the column count. SQL Server honours the orientation and
                ' raises an error when the number of variables differs from the number of columns.
                If c.Filas IsNot Nothing AndAlso c.Pos < c.Filas.Count Then
                    For i = 0 To fc.IntoVariables.Count - 1
                        Dim v = Var(fc.IntoVariables(i).Name, ctx)
                        v.Valor = Convertir(c.Filas(c.Pos)(i), v.Tipo.Tipo, v.Tipo.Escala, 0, "", 0)
                    Next
                    c.Pos += 1 : ctx.EstadoFetch = 0
                Else
                    ctx.EstadoFetch = -1
                End If
            ' CLOSE has an empty body, so the cursor keeps its rows and position, and later
            ' FETCHes continue from where they were. In SQL Server a closed cursor releases its
            ' result set, and FETCH on it fails until it is opened again.
            Case TypeOf s Is CloseCursorStatement
            Case TypeOf s Is DeallocateCursorStatement : ctx.Cursores.Remove(CType(s, CursorStatement).Cursor.Name.Value)
            Case TypeOf s Is PredicateSetStatement
                Dim p = CType(s, PredicateSetStatement)
                If p.Options.HasFlag(SetOptions.NoCount) Then ctx.NoCount = p.IsOn
            ' These statements are accepted and ignored, and PredicateSetStatement above honours
            ' only NOCOUNT. So BEGIN TRAN, COMMIT and ROLLBACK change nothing, PRINT sends no
            ' message, WAITFOR does not wait, SET ROWCOUNT does not limit rows, USE keeps the same
            ' data, and CREATE INDEX adds no uniqueness check. SQL Server applies all of them; for
            ' example, ROLLBACK undoes the changes made inside the transaction.
            Case TypeOf s Is SetCommandStatement, TypeOf s Is SetOnOffStatement, TypeOf s Is SetTransactionIsolationLevelStatement, TypeOf s Is SetTextSizeStatement,
                 TypeOf s Is SetRowCountStatement, TypeOf s Is SetErrorLevelStatement, TypeOf s Is TransactionStatement, TypeOf s Is PrintStatement,
                 TypeOf s Is UseStatement, TypeOf s Is CreateIndexStatement, TypeOf s Is WaitForStatement
            Case Else
                ' Any statement kind not listed above is rejected here with error 102, even when
                ' SQL Server would run it.
                Throw New ErrorSql(102, $"Instrucción no admitida por este servidor: {s.GetType().Name}.")
        End Select
        Return Flujo.Normal
    End Function

    Private Shared Function Nombre(n As String) As SchemaObjectName
        Dim so As New SchemaObjectName
        so.Identifiers.Add(New Identifier With {.Value = n})
        Return so
    End Function
    Private Shared Function Fragmento(s As TSqlFragment, texto As String) As String
        If texto Is Nothing OrElse s.StartOffset < 0 Then Return Nothing
        Return texto.Substring(s.StartOffset, s.FragmentLength)
    End Function
    Private Function Var(n As String, ctx As Contexto) As Variable
        Dim v As Variable = Nothing
        If Not ctx.Vars.TryGetValue(n, v) Then Throw New ErrorSql(137, $"Debe declarar la variable escalar ""{n}"".")
        Return v
    End Function
    Private Function CursorDe(s As CursorStatement, ctx As Contexto) As Cursor
        Dim c As Cursor = Nothing
        If Not ctx.Cursores.TryGetValue(s.Cursor.Name.Value, c) Then Throw New ErrorSql(16916, $"No existe ningún cursor con el nombre '{s.Cursor.Name.Value}'.")
        Return c
    End Function

    ''' Value of an expression (stored form), converted to `destino` when given.
    Private Function Evaluar(e As ScalarExpression, ctx As Contexto, Optional destino As ColDef = Nothing) As Object
        Dim tr = New Traductor(Me, ctx)
        Dim x = tr.Expr(e, New Ambito)
        If destino IsNot Nothing AndAlso destino.Tipo <> "" Then x = tr.Conv(x, destino, True)
        If x.EsLit Then Return x.Lit
        Return Filas("SELECT " & x.Sql, tr.Params)(0)(0)
    End Function
    Private Function Condicion(b As BooleanExpression, ctx As Contexto) As Boolean
        Dim tr = New Traductor(Me, ctx)
        Dim c = tr.Booleana(b, New Ambito)
        Return CLng(Filas("SELECT CASE WHEN " & c & " THEN 1 ELSE 0 END", tr.Params)(0)(0)) = 1
    End Function

    Private Sub HacerSelect(s As SelectStatement, ctx As Contexto)
        Dim tr = New Traductor(Me, ctx)
        Dim qs = TryCast(s.QueryExpression, QuerySpecification)
        If qs IsNot Nothing AndAlso qs.SelectElements.Any(Function(x) TypeOf x Is SelectSetVariable) Then
            For Each sv In qs.SelectElements.OfType(Of SelectSetVariable)()
                Var(sv.Variable.Name, ctx)
                tr.Vivas.Add(sv.Variable.Name)
            Next
            Dim ca = tr.Consultar(s.QueryExpression, Nothing)
            ca.Columnas = ca.Columnas.Select(Function(x) New Ex With {.Sql = $"tsql_set({Traductor.L(x.Nombre)}, {x.Sql}, '{x.Tipo}', {x.Escala})"}).ToList()
            Dim previo = Vivo
            Vivo = ctx
            Try
                ctx.Filas = Filas(ca.Sql(), tr.Params).Count
            Finally
                Vivo = previo
            End Try
            Return
        End If
        Dim pre = tr.Ctes(s.WithCtesAndXmlNamespaces)
        Dim c = tr.Consultar(s.QueryExpression, Nothing)
        c.Prefijo = pre
        If s.Into IsNot Nothing Then
            Dim ct As New CreateTableStatement With {.SchemaObjectName = s.Into, .Definition = New TableDefinition}
            Dim tb = CrearTabla(ct, ctx, Nothing, c.Columnas)
            Dim primera = c.Primera()
            For i = 0 To primera.Columnas.Count - 1 : primera.Columnas(i).Nombre = tb.Columnas(i).Nombre : Next
            ctx.Filas = NoConsulta("INSERT INTO " & Traductor.Q(tb.Nombre) & " SELECT * FROM (" & c.Sql() & ")", tr.Params)
            If Not ctx.NoCount Then ctx.Resultados.Add(New Resultado With {.FilasAfectadas = ctx.Filas})
            Return
        End If
        Dim filas0 = Filas(c.Sql(), tr.Params)
        Dim res As New Resultado With {.Columnas = New List(Of Columna), .Filas = New List(Of Object())}
        For i = 0 To c.Columnas.Count - 1
            Dim x = c.Columnas(i)
            Dim t = TipoContrato(x.Tipo)
            If t = "" OrElse t = "null" Then
                Dim k = i
                Dim muestra = filas0.Select(Function(f) f(k)).Where(Function(v) v IsNot DBNull.Value).ToList()
                ' When the translated expression carries no type, the column type is guessed from
                ' the returned non-null values. So the same query can report int, bigint, float,
                ' varbinary or nvarchar depending on the data, and an all-null or empty column is
                ' reported as int. SQL Server takes result column types from the expressions,
                ' whatever the rows contain.
                t = If(muestra.Count = 0, "int", If(muestra.All(Function(v) TypeOf v Is Long), If(muestra.All(Function(v) Math.Abs(CLng(v)) <= Integer.MaxValue), "int", "bigint"), If(muestra.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double), "float", If(muestra.All(Function(v) TypeOf v Is Byte()), "varbinary", "nvarchar"))))
            End If
            Dim col As New Columna With {.Nombre = x.Nombre, .Tipo = t}
            If t = "decimal" Then col.Precision = CByte(Math.Min(38, Math.Max(x.Prec, x.Escala + 1))) : col.Escala = CByte(Math.Min(x.Escala, col.Precision))
            If t = "money" Then col.Precision = 19 : col.Escala = 4
            res.Columnas.Add(col)
        Next
        For Each f In filas0
            Dim o(f.Length - 1) As Object
            For i = 0 To f.Length - 1
                o(i) = ASalida(f(i), res.Columnas(i).Tipo, res.Columnas(i).Escala)
            Next
            res.Filas.Add(o)
        Next
        res.FilasAfectadas = res.Filas.Count
        ctx.Filas = res.Filas.Count
        ctx.Resultados.Add(res)
    End Sub

    Private Sub HacerDml(s As TSqlStatement, ctx As Contexto)
        Dim tr = New Traductor(Me, ctx)
        Dim tb As Tabla = Nothing
        Dim sql As String = tr.Ctes(CType(s, DataModificationStatement).WithCtesAndXmlNamespaces)
        If TypeOf s Is InsertStatement Then
            Dim ins = CType(s, InsertStatement).InsertSpecification
            If TypeOf ins.InsertSource Is ExecuteInsertSource Then
                InsertarExec(ins, ctx) : Return
            End If
            sql &= tr.Insertar(ins, tb)
        ElseIf TypeOf s Is UpdateStatement Then
            sql &= tr.Actualizar(CType(s, UpdateStatement).UpdateSpecification)
        Else
            sql &= tr.Borrar(CType(s, DeleteStatement).DeleteSpecification)
        End If
        Dim n = NoConsulta(sql, tr.Params)
        If tb IsNot Nothing AndAlso n > 0 AndAlso tb.Columnas.Any(Function(c) c.Identidad) Then
            Dim id = Filas("SELECT last_insert_rowid()", New Dictionary(Of String, Object))(0)(0)
            ctx.Identidad = id : Identidad = id
        End If
        ctx.Filas = n
        If Not ctx.NoCount Then ctx.Resultados.Add(New Resultado With {.FilasAfectadas = n})
    End Sub

    Private Sub InsertarExec(ins As InsertSpecification, ctx As Contexto)
        Dim hijo As New Contexto With {.Vars = ctx.Vars, .NoCount = True}
        Exec(CType(ins.InsertSource, ExecuteInsertSource).Execute, hijo)
        Dim tb = New Traductor(Me, ctx).Objetivo(ins.Target)
        Dim cols = If(ins.Columns.Count > 0, ins.Columns.Select(Function(c) tb.Columna(c.MultiPartIdentifier.Identifiers.Last().Value)).ToList(), tb.Columnas.Where(Function(c) Not c.Identidad).ToList())
        Dim total = 0
        For Each r In hijo.Resultados.Where(Function(x) x.Columnas IsNot Nothing)
            Dim tipos = r.Columnas.Select(Function(c) New Ex With {.Tipo = c.Tipo, .Escala = c.Escala}).ToList()
            For Each f In r.Filas
                Dim tr = New Traductor(Me, ctx)
                total += NoConsulta(tr.InsertarFila(tb, cols, f.Select(Function(v) AAlmacen(v)).ToArray(), tipos), tr.Params)
            Next
        Next
        ctx.Filas = total
        If Not ctx.NoCount Then ctx.Resultados.Add(New Resultado With {.FilasAfectadas = total})
    End Sub

    ' ---------- procedures and functions
    Private Class Argumento
        Public Nombre As String, Valor As Object, Tipo As String = "", EsDefecto As Boolean
        Public VarSalida As String, Salida As Parametro
    End Class

    Private Sub Exec(es As ExecuteSpecification, ctx As Contexto)
        If TypeOf es.ExecutableEntity Is ExecutableStringList Then
            Dim texto = String.Concat(CType(es.ExecutableEntity, ExecutableStringList).Strings.Select(Function(x) CStr(Convertir(Evaluar(x, ctx), "nvarchar", 0, 0, "", 0))))
            Dim hijo As New Contexto With {.Resultados = ctx.Resultados, .NoCount = ctx.NoCount}
            For Each lote In Analizar(texto).Batches
                Ejecutar(lote.Statements, hijo, texto)
            Next
            Limpiar(hijo)
            Return
        End If
        Dim pr = CType(es.ExecutableEntity, ExecutableProcedureReference)
        Dim nombre = If(pr.ProcedureReference.ProcedureVariable IsNot Nothing, CStr(Evaluar(pr.ProcedureReference.ProcedureVariable, ctx)), pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value)
        Dim args As New List(Of Argumento)
        For Each p In pr.Parameters
            Dim a As New Argumento With {.Nombre = p.Variable?.Name}
            If TypeOf p.ParameterValue Is DefaultLiteral Then
                a.EsDefecto = True
            ElseIf TypeOf p.ParameterValue Is ColumnReferenceExpression Then
                a.Valor = CType(p.ParameterValue, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value : a.Tipo = "varchar"
            Else
                Dim tr = New Traductor(Me, ctx)
                Dim x = tr.Expr(p.ParameterValue, New Ambito)
                a.Tipo = x.Tipo
                a.Valor = If(x.EsLit, x.Lit, Filas("SELECT " & x.Sql, tr.Params)(0)(0))
                If p.IsOutput AndAlso TypeOf p.ParameterValue Is VariableReference Then a.VarSalida = CType(p.ParameterValue, VariableReference).Name
            End If
            args.Add(a)
        Next
        If nombre.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim texto = CStr(args(0).Valor)
            Dim hijo As New Contexto With {.Resultados = ctx.Resultados, .NoCount = ctx.NoCount}
            If args.Count > 1 Then
                Dim decl = Analizar("DECLARE " & CStr(args(1).Valor)).Batches(0).Statements(0)
                Dim ds = CType(decl, DeclareVariableStatement).Declarations
                For i = 0 To ds.Count - 1
                    Dim t = Traductor.TipoDe(ds(i).DataType)
                    Dim a = args.Skip(2).FirstOrDefault(Function(x) String.Equals(x.Nombre, ds(i).VariableName.Value, StringComparison.OrdinalIgnoreCase))
                    If a Is Nothing AndAlso i + 2 < args.Count AndAlso args(i + 2).Nombre Is Nothing Then a = args(i + 2)
                    hijo.Vars(ds(i).VariableName.Value) = New Variable With {.Tipo = t, .Valor = If(a Is Nothing, DBNull.Value, Convertir(a.Valor, t.Tipo, t.Escala, t.Largo, a.Tipo, 0))}
                Next
            End If
            For Each lote In Analizar(texto).Batches
                Ejecutar(lote.Statements, hijo, texto)
            Next
            For Each a In args.Skip(2).Where(Function(x) x.VarSalida IsNot Nothing AndAlso x.Nombre IsNot Nothing)
                Dim v = Var(a.VarSalida, ctx)
                v.Valor = hijo.Vars(a.Nombre).Valor
            Next
            Limpiar(hijo)
            ctx.Filas = hijo.Filas
            Return
        End If
        Dim rut = BuscarRutina(nombre)
        If rut Is Nothing OrElse rut.EsFuncion Then Throw New ErrorSql(2812, $"No se encuentra el procedimiento almacenado '{nombre}'.")
        Dim ret = Llamar(rut, args, ctx)
        If es.Variable IsNot Nothing Then Var(es.Variable.Name, ctx).Valor = ret
    End Sub

    Private Function Llamar(rut As Rutina, args As List(Of Argumento), ctx As Contexto) As Object
        Dim hijo As New Contexto With {.Resultados = ctx.Resultados, .NoCount = ctx.NoCount}
        Dim ps = rut.Cuerpo.Parameters
        If args.Count > ps.Count Then Throw New ErrorSql(8144, $"El procedimiento o la función {rut.Nombre} tiene demasiados argumentos especificados.")
        For i = 0 To ps.Count - 1
            Dim p = ps(i)
            Dim t = Traductor.TipoDe(p.DataType)
            Dim a As Argumento = args.FirstOrDefault(Function(x) String.Equals(x.Nombre, p.VariableName.Value, StringComparison.OrdinalIgnoreCase))
            If a Is Nothing AndAlso i < args.Count AndAlso args(i).Nombre Is Nothing Then a = args(i)
            Dim v As Object
            If a Is Nothing OrElse a.EsDefecto Then
                If p.Value Is Nothing Then
                    If p.Modifier = ParameterModifier.Output AndAlso a IsNot Nothing Then
                        v = DBNull.Value
                    Else
                        Throw New ErrorSql(201, $"El procedimiento o la función '{rut.Nombre}' esperaba el parámetro '{p.VariableName.Value}', que no se ha especificado.")
                    End If
                Else
                    v = Evaluar(p.Value, hijo, t)
                End If
            Else
                v = Convertir(a.Valor, t.Tipo, t.Escala, t.Largo, a.Tipo, 0)
            End If
            hijo.Vars(p.VariableName.Value) = New Variable With {.Tipo = t, .Valor = v}
        Next
        For Each a In args.Where(Function(x) x.Nombre IsNot Nothing)
            If Not ps.Any(Function(p) String.Equals(p.VariableName.Value, a.Nombre, StringComparison.OrdinalIgnoreCase)) Then Throw New ErrorSql(8145, $"{a.Nombre} no es un parámetro para el procedimiento {rut.Nombre}.")
        Next
        Try
            Ejecutar(rut.Cuerpo.StatementList.Statements, hijo, rut.Texto)
        Finally
            Limpiar(hijo)
        End Try
        For i = 0 To ps.Count - 1
            If ps(i).Modifier <> ParameterModifier.Output Then Continue For
            Dim nombre = ps(i).VariableName.Value
            Dim a As Argumento = args.FirstOrDefault(Function(x) String.Equals(x.Nombre, nombre, StringComparison.OrdinalIgnoreCase))
            If a Is Nothing AndAlso i < args.Count AndAlso args(i).Nombre Is Nothing Then a = args(i)
            If a Is Nothing Then Continue For
            Dim v = hijo.Vars(nombre)
            If a.VarSalida IsNot Nothing Then
                Dim dest = Var(a.VarSalida, ctx)
                dest.Valor = Convertir(v.Valor, dest.Tipo.Tipo, dest.Tipo.Escala, dest.Tipo.Largo, v.Tipo.Tipo, v.Tipo.Escala)
            End If
            If a.Salida IsNot Nothing Then a.Salida.Valor = ASalida(v.Valor, TipoContrato(v.Tipo.Tipo), v.Tipo.Escala)
        Next
        ctx.Filas = hijo.Filas
        Return If(hijo.Retorno, 0L)
    End Function

    Private Function LlamarFuncion(nombre As String, args As Object()) As Object
        Dim rut = BuscarRutina(nombre)
        Dim hijo As New Contexto
        Dim ps = rut.Cuerpo.Parameters
        ' Both too few and too many arguments give error 313 here, and parameter defaults of
        ' scalar functions are never used, so the argument count must match exactly. SQL Server
        ' reports too many arguments as error 8144. It fills a parameter from its default when the
        ' DEFAULT keyword is passed.
        If args.Length <> ps.Count Then Throw New ErrorSql(313, $"Se ha proporcionado un número insuficiente de argumentos para el procedimiento o la función {nombre}.")
        For i = 0 To ps.Count - 1
            Dim t = Traductor.TipoDe(ps(i).DataType)
            hijo.Vars(ps(i).VariableName.Value) = New Variable With {.Tipo = t, .Valor = Convertir(args(i), t.Tipo, t.Escala, t.Largo, "", 0)}
        Next
        Ejecutar(rut.Cuerpo.StatementList.Statements, hijo, rut.Texto)
        Return Convertir(If(hijo.Retorno, DBNull.Value), rut.Retorno.Tipo, rut.Retorno.Escala, rut.Retorno.Largo, "", 0)
    End Function

    ' ---------- definitions
    Private Sub Guardar(nombre As String, tipo As String, texto As String)
        If Cargando OrElse texto Is Nothing Then Return
        NoConsulta("INSERT INTO _objetos (nombre, tipo, texto) VALUES (@n, @t, @x)", New Dictionary(Of String, Object) From {{"@n", nombre}, {"@t", tipo}, {"@x", texto}})
    End Sub
    Private Sub Olvidar(nombre As String)
        If Not Cargando Then NoConsulta("DELETE FROM _objetos WHERE nombre = @n", New Dictionary(Of String, Object) From {{"@n", nombre}})
    End Sub
    Private Sub Existe(nombre As String)
        If Tablas.ContainsKey(nombre) OrElse Rutinas.ContainsKey(nombre) Then Throw New ErrorSql(2714, $"Ya hay un objeto con el nombre '{nombre}' en la base de datos.")
    End Sub

    Private Function CrearTabla(s As CreateTableStatement, ctx As Contexto, texto As String, Optional desde As List(Of Ex) = Nothing) As Tabla
        Dim nombre = s.SchemaObjectName.BaseIdentifier.Value
        Dim temporal = nombre.StartsWith("#") OrElse nombre.StartsWith("@")
        If Not Cargando Then Existe(nombre)
        Dim tb As New Tabla With {.Nombre = nombre, .Temporal = temporal}
        If desde IsNot Nothing Then
            For i = 0 To desde.Count - 1
                tb.Columnas.Add(New ColDef With {.Nombre = If(desde(i).Nombre = "", "Column" & (i + 1), desde(i).Nombre), .Tipo = desde(i).Tipo, .Prec = desde(i).Prec, .Escala = desde(i).Escala, .Largo = desde(i).Largo})
            Next
        End If
        Dim pk As New List(Of String), unicas As New List(Of List(Of String))
        For Each cd In s.Definition.ColumnDefinitions
            Dim c = If(cd.DataType Is Nothing, New ColDef, Traductor.TipoDe(cd.DataType))
            c.Nombre = cd.ColumnIdentifier.Value
            c.Identidad = cd.IdentityOptions IsNot Nothing
            c.Defecto = cd.DefaultConstraint?.Expression
            For Each k In cd.Constraints
                If TypeOf k Is NullableConstraintDefinition Then c.NoNulo = Not CType(k, NullableConstraintDefinition).Nullable
                If TypeOf k Is UniqueConstraintDefinition Then
                    If CType(k, UniqueConstraintDefinition).IsPrimaryKey Then pk.Add(c.Nombre) Else unicas.Add(New List(Of String) From {c.Nombre})
                End If
                If TypeOf k Is DefaultConstraintDefinition Then c.Defecto = CType(k, DefaultConstraintDefinition).Expression
            Next
            tb.Columnas.Add(c)
        Next
        For Each k In s.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)()
            Dim cols = k.Columns.Select(Function(x) x.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList()
            If k.IsPrimaryKey Then pk.AddRange(cols) Else unicas.Add(cols)
        Next
        For Each n In pk
            Dim c = tb.Columna(n)
            If c IsNot Nothing Then c.PK = True : c.NoNulo = True
        Next
        Dim ident = tb.Columnas.FirstOrDefault(Function(c) c.Identidad)
        If ident IsNot Nothing AndAlso pk.Count > 0 AndAlso Not (pk.Count = 1 AndAlso tb.Columna(pk(0)) Is ident) Then unicas.Add(pk) : pk = New List(Of String)
        If Not Cargando Then
            Dim defs = tb.Columnas.Select(Function(c) Traductor.Q(c.Nombre) & " " & TipoSqlite(c)).ToList()
            If pk.Count > 0 AndAlso ident Is Nothing Then defs.Add("PRIMARY KEY (" & String.Join(", ", pk.Select(Function(x) Traductor.Q(x))) & ")")
            For Each u In unicas
                defs.Add("UNIQUE (" & String.Join(", ", u.Select(Function(x) Traductor.Q(x))) & ")")
            Next
            Sql("CREATE " & If(temporal, "TEMP ", "") & "TABLE " & Traductor.Q(nombre) & " (" & String.Join(", ", defs) & ")")
            If ident IsNot Nothing Then
                Dim io = s.Definition.ColumnDefinitions.First(Function(x) x.IdentityOptions IsNot Nothing).IdentityOptions
                If io.IdentitySeed IsNot Nothing Then
                    Dim sem = CLng(Convertir(Evaluar(io.IdentitySeed, ctx), "bigint", 0, 0, "", 0))
                    ' Only the identity seed is applied, by pre-setting sqlite_sequence to seed
                    ' minus one; the increment is ignored, since AUTOINCREMENT always steps by
                    ' one. With IDENTITY(100, 5), the rows here get 100, 101, 102, whereas SQL
                    ' Server gives 100, 105, 110.
                    If sem <> 1 Then NoConsulta("INSERT INTO sqlite_sequence (name, seq) VALUES (@n, @s)", New Dictionary(Of String, Object) From {{"@n", nombre}, {"@s", sem - 1}})
                End If
            End If
        End If
        Tablas(nombre) = tb
        If temporal Then ctx.Temporales.Add(nombre) Else Guardar(nombre, "U", texto)
        Return tb
    End Function
    Private Shared Function TipoSqlite(c As ColDef) As String
        If c.Identidad Then Return "INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim t As String
        Select Case Clase(c.Tipo)
            Case "n" : t = If(EsEntero(c.Tipo), "INT", "REAL")
            Case "s" : t = "TEXT COLLATE TSQL"
            Case "d" : t = "TEXT"
            Case "b" : t = "BLOB"
            Case "g" : t = "TEXT COLLATE NOCASE"
            Case Else : t = ""
        End Select
        Return t & If(c.NoNulo, " NOT NULL", "")
    End Function

    Private Sub AgregarColumnas(s As AlterTableAddTableElementStatement, texto As String)
        Dim tb = New Traductor(Me, New Contexto).Objetivo(New NamedTableReference With {.SchemaObject = s.SchemaObjectName})
        For Each cd In s.Definition.ColumnDefinitions
            Dim c = Traductor.TipoDe(cd.DataType)
            c.Nombre = cd.ColumnIdentifier.Value
            c.Defecto = cd.DefaultConstraint?.Expression
            If Not Cargando Then
                ' Of an added column's constraints, only DEFAULT is read; NOT NULL, PRIMARY KEY,
                ' UNIQUE and IDENTITY are not applied. The default is then written into every
                ' existing row. SQL Server leaves existing rows NULL for a nullable column added
                ' with a default unless WITH VALUES is given, and it enforces the other
                ' constraints.
                Sql("ALTER TABLE " & Traductor.Q(tb.Nombre) & " ADD COLUMN " & Traductor.Q(c.Nombre) & " " & TipoSqlite(c))
                If c.Defecto IsNot Nothing Then
                    Dim tr = New Traductor(Me, New Contexto)
                    NoConsulta($"UPDATE {Traductor.Q(tb.Nombre)} SET {Traductor.Q(c.Nombre)} = {tr.Conv(tr.Expr(c.Defecto, New Ambito), c, True).Sql}", tr.Params)
                End If
            End If
            tb.Columnas.Add(c)
        Next
        Guardar(tb.Nombre, "A", texto)
    End Sub

    Private Sub CrearVista(s As ViewStatementBody, texto As String)
        Dim nombre = s.SchemaObjectName.BaseIdentifier.Value
        ' ALTER VIEW (any form other than CREATE VIEW) skips the existence check, so altering a
        ' view that does not exist simply creates it. SQL Server raises an error when ALTER VIEW
        ' names a missing view.
        Dim reemplazar = Not TypeOf s Is CreateViewStatement
        If Not Cargando AndAlso Not reemplazar Then Existe(nombre)
        Dim tr = New Traductor(Me, New Contexto)
        Dim c = tr.Consultar(s.SelectStatement.QueryExpression, Nothing)
        Dim nombres = If(s.Columns.Count > 0, s.Columns.Select(Function(x) x.Value).ToList(), c.Columnas.Select(Function(x) x.Nombre).ToList())
        For i = 0 To nombres.Count - 1
            If nombres(i) = "" Then Throw New ErrorSql(4511, $"Error al crear la vista o la función porque no se especificó ningún nombre de columna para la columna {i + 1}.")
            If nombres.Take(i).Contains(nombres(i), StringComparer.OrdinalIgnoreCase) Then Throw New ErrorSql(4506, $"Los nombres de columna de cada vista o función deben ser únicos. El nombre de columna '{nombres(i)}' de la vista o función '{nombre}' se ha especificado más de una vez.")
        Next
        If Not Cargando Then
            If reemplazar Then Sql("DROP VIEW IF EXISTS " & Traductor.Q(nombre)) : Olvidar(nombre)
            If tr.Params.Count > 0 Then Throw New ErrorSql(1054, "Una vista no puede hacer referencia a variables.")
            Sql("CREATE VIEW " & Traductor.Q(nombre) & " (" & String.Join(", ", nombres.Select(Function(x) Traductor.Q(x))) & ") AS " & c.Sql())
        End If
        Dim tb As New Tabla With {.Nombre = nombre, .EsVista = True}
        For i = 0 To nombres.Count - 1
            Dim x = c.Columnas(i)
            tb.Columnas.Add(New ColDef With {.Nombre = nombres(i), .Tipo = x.Tipo, .Prec = x.Prec, .Escala = x.Escala, .Largo = x.Largo})
        Next
        Tablas(nombre) = tb
        Guardar(nombre, "V", texto)
    End Sub

    Private Sub CrearRutina(s As ProcedureStatementBodyBase, texto As String, fuente As String)
        Dim r As New Rutina With {.Cuerpo = s, .Texto = fuente}
        Dim reemplazar As Boolean
        If TypeOf s Is ProcedureStatementBody Then
            r.Nombre = CType(s, ProcedureStatementBody).ProcedureReference.Name.BaseIdentifier.Value
            ' ALTER PROCEDURE and ALTER FUNCTION likewise skip the existence check and create the
            ' routine if it is missing. SQL Server fails an ALTER on a routine that does not
            ' exist.
            reemplazar = Not TypeOf s Is CreateProcedureStatement
        Else
            Dim f = CType(s, FunctionStatementBody)
            r.Nombre = f.Name.BaseIdentifier.Value
            r.EsFuncion = True
            reemplazar = Not TypeOf s Is CreateFunctionStatement
            ' Table-valued functions are rejected here. SQL Server supports inline and
            ' multi-statement table-valued functions.
            If Not TypeOf f.ReturnType Is ScalarFunctionReturnType Then Throw New ErrorSql(102, "Solo se admiten funciones escalares.")
            r.Retorno = Traductor.TipoDe(CType(f.ReturnType, ScalarFunctionReturnType).DataType)
            Dim nombre = r.Nombre
            Cn.CreateFunction(Of Object)("udf_" & nombre.ToLowerInvariant(), Function(a)
                                                                                 Try
                                                                                     Return LlamarFuncion(nombre, a)
                                                                                 Catch ex As ErrorSql
                                                                                     UltimoError = ex : Throw
                                                                                 End Try
                                                                             End Function, False)
        End If
        If Not Cargando Then
            If reemplazar Then Olvidar(r.Nombre) Else Existe(r.Nombre)
        End If
        Rutinas(r.Nombre) = r
        Guardar(r.Nombre, If(r.EsFuncion, "FN", "P"), texto)
    End Sub

    Private Sub Borrar(s As DropObjectsStatement)
        For Each o In s.Objects
            Dim n = o.BaseIdentifier.Value
            Dim tb = BuscarTabla(n)
            ' DROP PROCEDURE and DROP FUNCTION remove any routine with that name, whatever its
            ' kind, and DROP TABLE or DROP VIEW drops whichever object the name finds, choosing
            ' VIEW or TABLE from the stored flag. SQL Server raises an error when the DROP
            ' statement's object type does not match the object, for example DROP TABLE on a view.
            Dim esRutina = TypeOf s Is DropProcedureStatement OrElse TypeOf s Is DropFunctionStatement
            If (esRutina AndAlso Not Rutinas.ContainsKey(n)) OrElse (Not esRutina AndAlso tb Is Nothing) Then
                If s.IsIfExists Then Continue For
                Throw New ErrorSql(3701, $"No se puede quitar el objeto '{n}' porque no existe o no tiene permiso.")
            End If
            If esRutina Then
                Rutinas.Remove(n)
            Else
                Sql($"DROP {If(tb.EsVista, "VIEW", "TABLE")} {Traductor.Q(tb.Nombre)}")
                Tablas.Remove(n)
            End If
            Olvidar(n)
        Next
    End Sub
End Class
