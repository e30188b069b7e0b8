' Stand-in for Microsoft SQL Server: INSERT, UPDATE and DELETE as SQL Server reads them
' (INSERT without INTO or column list, DELETE without FROM, UPDATE/DELETE with FROM).
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Partial Friend Class Traductor
    Public Function Objetivo(t As TableReference) As Tabla
        Dim nombre As String
        If TypeOf t Is VariableTableReference Then
            nombre = CType(t, VariableTableReference).Variable.Name
        ElseIf TypeOf t Is NamedTableReference Then
            nombre = CType(t, NamedTableReference).SchemaObject.BaseIdentifier.Value
        Else
            Throw New ErrorSql(102, "Sintaxis incorrecta: destino no admitido.")
        End If
        Dim tb = M.BuscarTabla(nombre)
        If tb Is Nothing Then Throw New ErrorSql(208, $"El nombre de objeto '{nombre}' no es válido.")
        ' Any view is refused here with error 4405. SQL Server itself lets INSERT, UPDATE and
        ' DELETE go through a view when the change touches only one base table.
        If tb.EsVista Then Throw New ErrorSql(4405, $"La vista '{tb.Nombre}' no es actualizable en este servidor.")
        Return tb
    End Function
    Private Shared Function NombreObjetivo(t As TableReference) As String
        If TypeOf t Is VariableTableReference Then Return CType(t, VariableTableReference).Variable.Name
        Return CType(t, NamedTableReference).SchemaObject.BaseIdentifier.Value
    End Function
    Private Shared Function ColDe(tb As Tabla, n As String) As ColDef
        Dim c = tb.Columna(n)
        If c Is Nothing Then Throw New ErrorSql(207, $"El nombre de columna '{n}' no es válido.")
        Return c
    End Function
    ' The value stored into a column: converted to its type (decimal rounded), text kept whole.
    Private Function Guardar(e As Ex, c As ColDef) As Ex
        Dim t = New ColDef With {.Tipo = c.Tipo, .Prec = c.Prec, .Escala = c.Escala}
        Return Conv(e, t, Clase(e.Tipo) <> "s" OrElse Clase(c.Tipo) <> "s")
    End Function
    Private Function Defecto(c As ColDef) As String
        If c.Defecto Is Nothing Then Return "NULL"
        Return Guardar(Expr(c.Defecto, New Ambito), c).Sql
    End Function

    Public Function Insertar(ins As InsertSpecification, ByRef tb As Tabla) As String
        ' An OUTPUT or OUTPUT INTO clause is rejected with error 102 in this stub. SQL Server
        ' accepts OUTPUT on INSERT and returns the inserted rows.
        If ins.OutputClause IsNot Nothing OrElse ins.OutputIntoClause IsNot Nothing Then Throw New ErrorSql(102, "Sintaxis incorrecta: la cláusula OUTPUT no se admite en este servidor.")
        tb = Objetivo(ins.Target)
        Dim t = tb
        Dim cols = If(ins.Columns.Count > 0, ins.Columns.Select(Function(c) ColDe(t, c.MultiPartIdentifier.Identifiers.Last().Value)).ToList(), tb.Columnas.Where(Function(c) Not c.Identidad).ToList())
        Dim extra = tb.Columnas.Where(Function(c) Not cols.Contains(c) AndAlso c.Defecto IsNot Nothing).ToList()
        Dim nombres = String.Join(", ", cols.Concat(extra).Select(Function(c) Q(c.Nombre)))
        Dim cabeza = "INSERT INTO " & Q(tb.Nombre)
        If TypeOf ins.InsertSource Is ValuesInsertSource Then
            Dim vs = CType(ins.InsertSource, ValuesInsertSource)
            If vs.IsDefaultValues Then
                If extra.Count = 0 Then Return cabeza & " DEFAULT VALUES"
                Return cabeza & " (" & String.Join(", ", extra.Select(Function(c) Q(c.Nombre))) & ") VALUES (" & String.Join(", ", extra.Select(Function(c) Defecto(c))) & ")"
            End If
            Dim filas As New List(Of String)
            For Each fila In vs.RowValues
                Dim n = fila.ColumnValues.Count
                If n <> cols.Count Then
                    If ins.Columns.Count = 0 Then Throw New ErrorSql(213, "El nombre de columna o los valores especificados no corresponden a la definición de la tabla.")
                    If n > cols.Count Then Throw New ErrorSql(110, "Hay menos columnas en la instrucción INSERT que valores especificados en la cláusula VALUES. El número de valores de la cláusula VALUES debe coincidir con el número de columnas especificado en la instrucción INSERT.")
                    Throw New ErrorSql(109, "Hay más columnas en la instrucción INSERT que valores especificados en la cláusula VALUES. El número de valores de la cláusula VALUES debe coincidir con el número de columnas especificado en la instrucción INSERT.")
                End If
                Dim valores = fila.ColumnValues.Select(Function(v, i) If(TypeOf v Is DefaultLiteral, Defecto(cols(i)), Guardar(Expr(v, New Ambito), cols(i)).Sql)).Concat(extra.Select(Function(c) Defecto(c)))
                filas.Add("(" & String.Join(", ", valores) & ")")
            Next
            Return cabeza & " (" & nombres & ") VALUES " & String.Join(", ", filas)
        ElseIf TypeOf ins.InsertSource Is SelectInsertSource Then
            Dim c = Consultar(CType(ins.InsertSource, SelectInsertSource).Select, Nothing)
            If c.Columnas.Count <> cols.Count Then Throw New ErrorSql(If(c.Columnas.Count < cols.Count, 120, 121), $"La lista de selección de la instrucción INSERT contiene {If(c.Columnas.Count < cols.Count, "menos", "más")} elementos que la lista de inserción. El número de valores de SELECT debe coincidir con el número de columnas de INSERT.")
            Dim primera = c.Primera()
            For i = 0 To primera.Columnas.Count - 1
                primera.Columnas(i).Nombre = "_c" & i
            Next
            Dim valores = c.Columnas.Select(Function(x, i) Guardar(New Ex With {.Sql = Q("_c" & i), .Tipo = x.Tipo, .Prec = x.Prec, .Escala = x.Escala, .Largo = x.Largo}, cols(i)).Sql).Concat(extra.Select(Function(x) Defecto(x)))
            Return cabeza & " (" & nombres & ") SELECT " & String.Join(", ", valores) & " FROM (" & c.Sql() & ")"
        End If
        Throw New ErrorSql(102, "Sintaxis incorrecta: INSERT no admitido.")
    End Function

    ''' INSERT of rows already read (INSERT ... EXEC): one statement with parameters per row.
    Public Function InsertarFila(tb As Tabla, cols As List(Of ColDef), valores As Object(), tipos As List(Of Ex)) As String
        Dim xs = cols.Select(Function(c, i) Guardar(New Ex With {.Sql = Parametro(valores(i)), .Tipo = If(i < tipos.Count, tipos(i).Tipo, ""), .Escala = If(i < tipos.Count, tipos(i).Escala, 0)}, c).Sql)
        Return "INSERT INTO " & Q(tb.Nombre) & " (" & String.Join(", ", cols.Select(Function(c) Q(c.Nombre))) & ") VALUES (" & String.Join(", ", xs) & ")"
    End Function

    ' UPDATE/DELETE: without FROM the target itself is the scope; with FROM the rows are picked by rowid.
    Private Function Alcance(spec As UpdateDeleteSpecificationBase, tb As Tabla, ByRef origen As String, ByRef aliasObjetivo As String) As Ambito
        Dim amb As New Ambito
        Dim nombre = NombreObjetivo(spec.Target)
        If spec.FromClause Is Nothing Then
            amb.Fuentes.Add(New Fuente With {.Alias = nombre, .SqlAlias = tb.Nombre, .Tabla = tb.Nombre, .Columnas = tb.Columnas})
            Return amb
        End If
        origen = String.Join(", ", spec.FromClause.TableReferences.Select(Function(t) Desde(t, amb)))
        Dim f = amb.Fuentes.FirstOrDefault(Function(x) String.Equals(x.Alias, nombre, StringComparison.OrdinalIgnoreCase))
        If f Is Nothing Then
            f = New Fuente With {.Alias = nombre, .SqlAlias = nombre, .Tabla = tb.Nombre, .Columnas = tb.Columnas}
            amb.Fuentes.Add(f)
            origen = Q(tb.Nombre) & " AS " & Q(nombre) & ", " & origen
        Else
            tb = M.BuscarTabla(f.Tabla)
        End If
        aliasObjetivo = f.SqlAlias
        Return amb
    End Function

    ''' <summary>
    ''' The UPDATE's OUTPUT clause is never read here, so it is silently dropped. SQL Server returns
    ''' the affected rows for it.
    ''' </summary>
    Public Function Actualizar(upd As UpdateSpecification) As String
        Dim tb As Tabla
        If TypeOf upd.Target Is NamedTableReference AndAlso upd.FromClause IsNot Nothing AndAlso M.BuscarTabla(NombreObjetivo(upd.Target)) Is Nothing Then
            tb = Nothing
        Else
            tb = Objetivo(upd.Target)
        End If
        Dim origen As String = Nothing, ali As String = Nothing
        If tb Is Nothing Then
            ' the target is an alias of the FROM clause
            Dim amb0 As New Ambito
            For Each t In upd.FromClause.TableReferences : Desde(t, amb0) : Next
            Dim f = amb0.Fuentes.FirstOrDefault(Function(x) String.Equals(x.Alias, NombreObjetivo(upd.Target), StringComparison.OrdinalIgnoreCase))
            If f Is Nothing OrElse f.Tabla Is Nothing Then Throw New ErrorSql(208, $"El nombre de objeto '{NombreObjetivo(upd.Target)}' no es válido.")
            tb = M.BuscarTabla(f.Tabla)
        End If
        Dim amb = Alcance(upd, tb, origen, ali)
        Dim donde = If(upd.WhereClause Is Nothing, "", Booleana(upd.WhereClause.SearchCondition, amb))
        Dim sets As New List(Of String)
        For Each sc In upd.SetClauses.OfType(Of AssignmentSetClause)()
            ' A SET @variable = ... item is refused with error 102 in this stub. SQL Server
            ' accepts variable assignment in an UPDATE's SET list.
            If sc.Column Is Nothing Then Throw New ErrorSql(102, "Sintaxis incorrecta: asignación de variable en UPDATE no admitida.")
            Dim col = ColDe(tb, sc.Column.MultiPartIdentifier.Identifiers.Last().Value)
            Dim v As Ex
            If sc.AssignmentKind = AssignmentKind.Equals Then
                v = Expr(sc.NewValue, amb)
            Else
                v = Binaria(New BinaryExpression With {.FirstExpression = sc.Column, .SecondExpression = sc.NewValue, .BinaryExpressionType = Compuesta(sc.AssignmentKind)}, amb)
            End If
            v = Guardar(v, col)
            If origen Is Nothing Then
                sets.Add(Q(col.Nombre) & " = " & v.Sql)
            Else
                sets.Add($"{Q(col.Nombre)} = (SELECT {v.Sql} FROM {origen} WHERE {If(donde = "", "", donde & " AND ")}{Q(ali)}.rowid = ""_u"".rowid LIMIT 1)")
            End If
        Next
        If origen Is Nothing Then
            Dim filtro = donde
            If upd.TopRowFilter IsNot Nothing Then filtro = $"rowid IN (SELECT rowid FROM {Q(tb.Nombre)}{If(donde = "", "", " WHERE " & donde)} LIMIT {Expr(upd.TopRowFilter.Expression, amb).Sql})"
            Return "UPDATE " & Q(tb.Nombre) & " SET " & String.Join(", ", sets) & If(filtro = "", "", " WHERE " & filtro)
        End If
        Return $"UPDATE {Q(tb.Nombre)} AS ""_u"" SET {String.Join(", ", sets)} WHERE ""_u"".rowid IN (SELECT {Q(ali)}.rowid FROM {origen}{If(donde = "", "", " WHERE " & donde)}{If(upd.TopRowFilter Is Nothing, "", " LIMIT " & Expr(upd.TopRowFilter.Expression, amb).Sql)})"
    End Function

    ''' <summary>
    ''' The DELETE's OUTPUT clause is never read here, so it is silently dropped. SQL Server returns
    ''' the deleted rows for it.
    ''' </summary>
    Public Function Borrar(del As DeleteSpecification) As String
        Dim tb As Tabla = M.BuscarTabla(NombreObjetivo(del.Target))
        If tb Is Nothing AndAlso del.FromClause IsNot Nothing Then
            Dim amb0 As New Ambito
            For Each t In del.FromClause.TableReferences : Desde(t, amb0) : Next
            Dim f = amb0.Fuentes.FirstOrDefault(Function(x) String.Equals(x.Alias, NombreObjetivo(del.Target), StringComparison.OrdinalIgnoreCase))
            If f IsNot Nothing AndAlso f.Tabla IsNot Nothing Then tb = M.BuscarTabla(f.Tabla)
        End If
        If tb Is Nothing Then tb = Objetivo(del.Target)
        If tb.EsVista Then Objetivo(del.Target)
        Dim origen As String = Nothing, ali As String = Nothing
        Dim amb = Alcance(del, tb, origen, ali)
        Dim donde = If(del.WhereClause Is Nothing, "", Booleana(del.WhereClause.SearchCondition, amb))
        Dim limite = If(del.TopRowFilter Is Nothing, "", " LIMIT " & Expr(del.TopRowFilter.Expression, amb).Sql)
        If origen Is Nothing Then
            If limite <> "" Then Return $"DELETE FROM {Q(tb.Nombre)} WHERE rowid IN (SELECT rowid FROM {Q(tb.Nombre)}{If(donde = "", "", " WHERE " & donde)}{limite})"
            Return "DELETE FROM " & Q(tb.Nombre) & If(donde = "", "", " WHERE " & donde)
        End If
        Return $"DELETE FROM {Q(tb.Nombre)} WHERE rowid IN (SELECT {Q(ali)}.rowid FROM {origen}{If(donde = "", "", " WHERE " & donde)}{limite})"
    End Function
End Class
