' T-SQL -> SQLite: the statement's own tokens are copied, and the parts SQLite reads otherwise are rewritten
' ([names], N'', +, ISNULL/CONVERT/CAST/DATEPART..., TOP, dbo., 'True' against bit columns, user functions).
Imports System.Text
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Tr
    Private ReadOnly E As Engine
    Private Toks As IList(Of TSqlParserToken)
    Private ReadOnly Marks As New Dictionary(Of Integer, List(Of TSqlFragment))
    Private ReadOnly IdentToks As New HashSet(Of Integer), Active As New HashSet(Of TSqlFragment)
    Public ReadOnly Vars As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Sub New(e As Engine)
        Me.E = e
    End Sub

    Private Class Marker
        Inherits TSqlFragmentVisitor
        Public T As Tr
        Public Overrides Sub Visit(node As TSqlFragment)
            If node.FirstTokenIndex < 0 Then Return
            If TypeOf node Is Identifier Then T.IdentToks.Add(node.FirstTokenIndex)
            If T.Needs(node) Then
                Dim l As List(Of TSqlFragment) = Nothing
                If Not T.Marks.TryGetValue(node.FirstTokenIndex, l) Then l = New List(Of TSqlFragment) : T.Marks(node.FirstTokenIndex) = l
                l.Add(node)
            End If
            If TypeOf node Is VariableReference Then T.Vars.Add(DirectCast(node, VariableReference).Name)
        End Sub
    End Class

    Sub Prepare(f As TSqlFragment)
        Toks = f.ScriptTokenStream
        f.Accept(New Marker With {.T = Me})
    End Sub

    Function Run(f As TSqlFragment) As String
        Prepare(f)
        Return Gen(f)
    End Function

    Function Needs(f As TSqlFragment) As Boolean
        Select Case True
            Case TypeOf f Is BinaryExpression : Return DirectCast(f, BinaryExpression).BinaryExpressionType = BinaryExpressionType.Add
            Case TypeOf f Is FunctionCall, TypeOf f Is CastCall, TypeOf f Is ConvertCall, TypeOf f Is TryCastCall, TypeOf f Is TryConvertCall,
                 TypeOf f Is LeftFunctionCall, TypeOf f Is RightFunctionCall, TypeOf f Is QuerySpecification, TypeOf f Is NamedTableReference,
                 TypeOf f Is GlobalVariableExpression, TypeOf f Is BooleanComparisonExpression, TypeOf f Is VariableTableReference,
                 TypeOf f Is BinaryLiteral, TypeOf f Is SchemaObjectName, TypeOf f Is ParameterlessCall, TypeOf f Is ExistsPredicate
                Return True
            Case TypeOf f Is ColumnReferenceExpression
                Dim c = DirectCast(f, ColumnReferenceExpression)
                Return c.MultiPartIdentifier IsNot Nothing AndAlso c.MultiPartIdentifier.Count > 2
        End Select
        Return False
    End Function

    Function Gen(f As TSqlFragment) As String
        If f Is Nothing Then Return ""
        Dim r = If(Needs(f), Rewrite(f), Nothing)
        Return If(r, Emit(f.FirstTokenIndex, f.LastTokenIndex, f))
    End Function

    Function Emit(a As Integer, b As Integer, self As TSqlFragment) As String
        Dim sb As New StringBuilder, i = a
        While i <= b
            Dim l As List(Of TSqlFragment) = Nothing, best As TSqlFragment = Nothing
            If Marks.TryGetValue(i, l) Then
                For Each g In l
                    If g IsNot self AndAlso Not Active.Contains(g) AndAlso g.LastTokenIndex <= b AndAlso (best Is Nothing OrElse g.LastTokenIndex > best.LastTokenIndex) Then best = g
                Next
            End If
            If best IsNot Nothing Then
                sb.Append(" "c).Append(Rewrite(best)).Append(" "c) : i = best.LastTokenIndex + 1 : Continue While
            End If
            ' The named collation is dropped and NOCASE is used even for case-sensitive or binary
            ' collations, which SQL Server would honour.
            If Toks(i).TokenType = TSqlTokenType.Collate Then
                ' COLLATE <name>: text compares without case here anyway
                sb.Append(" COLLATE NOCASE ") : i += 1
                While i <= b AndAlso Toks(i).TokenType = TSqlTokenType.WhiteSpace : i += 1 : End While
                i += 1 : Continue While
            End If
            sb.Append(Tok(i)) : i += 1
        End While
        Return sb.ToString()
    End Function

    Function Tok(i As Integer) As String
        Dim t = Toks(i)
        Select Case t.TokenType
            Case TSqlTokenType.QuotedIdentifier
                Dim s = t.Text
                If s.StartsWith("[") Then s = s.Substring(1, s.Length - 2).Replace("]]", "]") Else s = s.Substring(1, s.Length - 2).Replace("""""", """")
                Return Q(s)
            Case TSqlTokenType.UnicodeStringLiteral : Return t.Text.Substring(1)
            Case TSqlTokenType.SingleLineComment, TSqlTokenType.MultilineComment, TSqlTokenType.Exists : Return " "
            Case TSqlTokenType.Identifier : Return If(IdentToks.Contains(i), Q(t.Text), t.Text)
        End Select
        Return t.Text
    End Function

    Shared Function Q(s As String) As String
        Return """" & s.Replace("""", """""") & """"
    End Function

    Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Function Raw(f As TSqlFragment) As String
        Dim sb As New StringBuilder
        For i = f.FirstTokenIndex To f.LastTokenIndex
            If Toks(i).TokenType <> TSqlTokenType.SingleLineComment AndAlso Toks(i).TokenType <> TSqlTokenType.MultilineComment Then sb.Append(Toks(i).Text)
        Next
        Return sb.ToString()
    End Function

    Shared Function TypeText(dt As DataTypeReference) As String
        Dim sb As New StringBuilder
        For i = dt.FirstTokenIndex To dt.LastTokenIndex
            Dim t = dt.ScriptTokenStream(i)
            If t.TokenType <> TSqlTokenType.WhiteSpace Then sb.Append(t.Text)
        Next
        Dim s = sb.ToString().Replace("[", "").Replace("]", "").ToLowerInvariant()
        If s.StartsWith("dbo.") Then s = s.Substring(4)
        Return s
    End Function

    Shared Function ObjName(n As SchemaObjectName) As String
        Return n.BaseIdentifier.Value
    End Function

    Private Function Args(ps As IEnumerable(Of ScalarExpression)) As String
        Return String.Join(",", ps.Select(Function(p) Gen(p)))
    End Function

    Private Shared Function IsTrueFalse(e As ScalarExpression, ByRef v As String) As Boolean
        Dim s = TryCast(e, StringLiteral)
        If s Is Nothing Then Return False
        If s.Value.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) Then v = "1" : Return True
        If s.Value.Trim().Equals("false", StringComparison.OrdinalIgnoreCase) Then v = "0" : Return True
        Return False
    End Function

    Private Shared Function IsCol(e As ScalarExpression) As Boolean
        Do While TypeOf e Is ParenthesisExpression : e = DirectCast(e, ParenthesisExpression).Expression : Loop
        Return TypeOf e Is ColumnReferenceExpression
    End Function

    Private Function ColName(e As ScalarExpression) As String
        Do While TypeOf e Is ParenthesisExpression : e = DirectCast(e, ParenthesisExpression).Expression : Loop
        Dim c = TryCast(e, ColumnReferenceExpression)
        If c Is Nothing OrElse c.MultiPartIdentifier Is Nothing Then Return Nothing
        Return c.MultiPartIdentifier.Identifiers.Last().Value
    End Function

    ' (a fragment being rewritten is not rewritten again inside itself: some share their tokens with a child)
    Function Rewrite(f As TSqlFragment) As String
        Active.Add(f)
        Try
            Return RewriteCore(f)
        Finally
            Active.Remove(f)
        End Try
    End Function

    Function RewriteCore(f As TSqlFragment) As String
        Select Case True
            Case TypeOf f Is BinaryExpression
                Dim b = DirectCast(f, BinaryExpression)
                Return "tadd(" & Gen(b.FirstExpression) & "," & Gen(b.SecondExpression) & ")"
            Case TypeOf f Is BooleanComparisonExpression
                Dim b = DirectCast(f, BooleanComparisonExpression)
                Dim op As String
                Select Case b.ComparisonType
                    Case BooleanComparisonType.Equals : op = "="
                    Case BooleanComparisonType.GreaterThan : op = ">"
                    Case BooleanComparisonType.LessThan : op = "<"
                    Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : op = ">="
                    Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : op = "<="
                    Case Else : op = "<>"
                End Select
                Dim x = b.FirstExpression, y = b.SecondExpression, tf As String = Nothing
                If IsCol(x) OrElse IsCol(y) Then
                    Dim col = If(IsCol(x), x, y), other = If(IsCol(x), y, x)
                    Dim os As String
                    If IsTrueFalse(other, tf) AndAlso E.IsBitColumn(ColName(col)) Then
                        os = tf
                    ElseIf TypeOf other Is VariableReference Then
                        Return "tcmp(" & Gen(x) & "," & Gen(y) & ") " & op & " 0"
                    Else
                        os = Gen(other)
                    End If
                    Return If(IsCol(x), Gen(x) & " " & op & " " & os, os & " " & op & " " & Gen(y))
                End If
                Return "tcmp(" & Gen(x) & "," & Gen(y) & ") " & op & " 0"
            Case TypeOf f Is CastCall
                Dim c = DirectCast(f, CastCall)
                Return "tconvert(" & Lit(TypeText(c.DataType)) & "," & Gen(c.Parameter) & ")"
            Case TypeOf f Is TryCastCall
                Dim c = DirectCast(f, TryCastCall)
                Return "tconvert(" & Lit(TypeText(c.DataType)) & "," & Gen(c.Parameter) & ")"
            Case TypeOf f Is ConvertCall
                Dim c = DirectCast(f, ConvertCall)
                Return "tconvert(" & Lit(TypeText(c.DataType)) & "," & Gen(c.Parameter) & If(c.Style IsNot Nothing, "," & Gen(c.Style), "") & ")"
            Case TypeOf f Is TryConvertCall
                Dim c = DirectCast(f, TryConvertCall)
                Return "tconvert(" & Lit(TypeText(c.DataType)) & "," & Gen(c.Parameter) & If(c.Style IsNot Nothing, "," & Gen(c.Style), "") & ")"
            Case TypeOf f Is LeftFunctionCall
                Return "tleft(" & Args(DirectCast(f, LeftFunctionCall).Parameters) & ")"
            Case TypeOf f Is RightFunctionCall
                Return "tright(" & Args(DirectCast(f, RightFunctionCall).Parameters) & ")"
            Case TypeOf f Is ParameterlessCall
                ' Only CURRENT_TIMESTAMP gives the time. CURRENT_USER, SESSION_USER, SYSTEM_USER
                ' and USER all give 'sa' whatever login the session used, unlike SQL Server.
                Return If(DirectCast(f, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp, GetDate, "'sa'")
            Case TypeOf f Is FunctionCall : Return Func(DirectCast(f, FunctionCall))
            Case TypeOf f Is ExistsPredicate : Return "EXISTS " & Gen(DirectCast(f, ExistsPredicate).Subquery)
            Case TypeOf f Is GlobalVariableExpression
                ' @@VERSION and @@SPID are fixed values, and every global not listed, such as
                ' @@ERROR or @@FETCH_STATUS, reads as 0, while SQL Server gives their live values.
                Select Case DirectCast(f, GlobalVariableExpression).Name.ToUpperInvariant()
                    Case "@@ROWCOUNT" : Vars.Add("@__rowcount") : Return "@__rowcount"
                    Case "@@IDENTITY" : Vars.Add("@__ident") : Return "@__ident"
                    Case "@@TRANCOUNT" : Vars.Add("@__trancount") : Return "@__trancount"
                    Case "@@VERSION" : Return "'Microsoft SQL Server (SQLite stand-in)'"
                    Case "@@SPID" : Return "51"
                    Case Else : Return "0"
                End Select
            Case TypeOf f Is BinaryLiteral
                Dim s = DirectCast(f, BinaryLiteral).Value.Substring(2)
                Return "X'" & If(s.Length Mod 2 = 1, "0" & s, s) & "'"
            Case TypeOf f Is ColumnReferenceExpression
                Dim ids = DirectCast(f, ColumnReferenceExpression).MultiPartIdentifier.Identifiers
                ' Of a three- or four-part column name only the last two parts are kept.
                Return Q(ids(ids.Count - 2).Value) & "." & Q(ids(ids.Count - 1).Value)
            Case TypeOf f Is SchemaObjectName : Return TableName(DirectCast(f, SchemaObjectName))
            Case TypeOf f Is VariableTableReference
                Dim v = DirectCast(f, VariableTableReference)
                Return Q(v.Variable.Name) & If(v.Alias IsNot Nothing, " AS " & Q(v.Alias.Value), "")
            Case TypeOf f Is NamedTableReference
                Dim n = DirectCast(f, NamedTableReference)
                Return TableName(n.SchemaObject) & If(n.Alias IsNot Nothing, " AS " & Q(n.Alias.Value), "")
            Case TypeOf f Is QuerySpecification : Return Query(DirectCast(f, QuerySpecification))
        End Select
        Return Emit(f.FirstTokenIndex, f.LastTokenIndex, f)
    End Function

    Public Const GetDate As String = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"

    Function TableName(n As SchemaObjectName) As String
        Dim name = ObjName(n)
        If name.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) OrElse
           (name.Equals("databases", StringComparison.OrdinalIgnoreCase) AndAlso n.SchemaIdentifier?.Value?.ToLowerInvariant() = "sys") Then
            E.FillSysDatabases() : Return "temp.""__sysdatabases"""
        End If
        ' Every object of the sys schema, such as sys.tables or sys.columns, and also sysobjects
        ' read the one temp table __sysobjects, whereas SQL Server has a separate view with its
        ' own columns for each.
        If n.SchemaIdentifier?.Value?.Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse name.ToLowerInvariant() = "sysobjects" Then
            E.FillSysObjects() : Return "temp.""__sysobjects"""
        End If
        If n.SchemaIdentifier?.Value?.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) Then
            E.FillSysObjects() : Return "temp.""__is_" & name.ToLowerInvariant() & """"
        End If
        ' Only the base name is kept, so dbo.T, other.T and db.dbo.T all name the same SQLite
        ' table, while SQL Server keeps them apart.
        Return Q(name)
    End Function

    Function Func(fc As FunctionCall) As String
        Dim name = fc.FunctionName.Value, ps = fc.Parameters
        Dim over = If(fc.OverClause IsNot Nothing, " " & Gen(fc.OverClause), "")
        Dim distinct = If(fc.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")
        Dim target = TryCast(fc.CallTarget, MultiPartIdentifierCallTarget)
        If target IsNot Nothing OrElse E.IsUserFunction(name) Then
            Return "tudf(" & Lit(name) & If(ps.Count > 0, "," & Args(ps), "") & ")"
        End If
        Dim a = Function(i As Integer) Gen(ps(i))
        Dim part = Function() Lit(Raw(ps(0)).Trim().Trim("'"c))
        Select Case name.ToUpperInvariant()
            Case "ISNULL" : Return "ifnull(" & Args(ps) & ")"
            Case "LEN" : Return "tlen(" & Args(ps) & ")"
            ' DATALENGTH(N'ab') gives 2 here, because SQLite's length counts the characters of
            ' text, but 4 in SQL Server, which counts bytes.
            Case "DATALENGTH" : Return "length(" & Args(ps) & ")"
            Case "SUBSTRING" : Return "tsubstr(" & Args(ps) & ")"
            ' All three give local time to the millisecond, whereas SQL Server's GETUTCDATE gives
            ' UTC and SYSDATETIME gives a finer fraction.
            Case "GETDATE", "SYSDATETIME", "GETUTCDATE" : Return GetDate
            Case "MONTH", "YEAR", "DAY" : Return "tdatepart(" & Lit(name) & "," & a(0) & ")"
            Case "DATEPART" : Return "tdatepart(" & part() & "," & a(1) & ")"
            ' DATENAME gives the DATEPART number as text, so DATENAME(month, ...) gives a number
            ' where SQL Server gives the month's name.
            Case "DATENAME" : Return "tconvert('nvarchar',tdatepart(" & part() & "," & a(1) & "))"
            Case "DATEADD" : Return "tdateadd(" & part() & "," & a(1) & "," & a(2) & ")"
            Case "DATEDIFF" : Return "tdatediff(" & part() & "," & a(1) & "," & a(2) & ")"
            Case "CHARINDEX" : Return "tcharindex(" & Args(ps) & If(ps.Count = 2, ",NULL", "") & ")"
            ' Both give the session's single last identity, the same value @@IDENTITY reads. SQL
            ' Server limits SCOPE_IDENTITY to the current scope, and its IDENT_CURRENT gives the
            ' named table's last identity from any session.
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Vars.Add("@__ident") : Return "@__ident"
            ' NEWID gives 32 lowercase hex digits without hyphens, not the uniqueidentifier that
            ' SQL Server returns.
            Case "NEWID" : Return "lower(hex(randomblob(16)))"
            Case "ISNUMERIC" : Return "tisnumeric(" & a(0) & ")"
            Case "STR" : Return "tstr(" & a(0) & "," & If(ps.Count > 1, a(1), "NULL") & "," & If(ps.Count > 2, a(2), "NULL") & ")"
            Case "REPLICATE" : Return "treplicate(" & Args(ps) & ")"
            Case "SPACE" : Return "treplicate(' '," & a(0) & ")"
            Case "CONCAT" : Return "(" & String.Join("||", ps.Select(Function(p) "ifnull(" & Gen(p) & ",'')")) & ")"
            Case "OBJECT_ID" : Return "tobjectid(" & a(0) & ")"
            ' The name is fixed when the statement is translated and any database id argument is
            ' ignored, unlike SQL Server's DB_NAME(id).
            Case "DB_NAME" : Return Lit(E.Db)
            Case "CEILING" : Return "tceiling(" & a(0) & ")"
            Case "FLOOR" : Return "tfloor(" & a(0) & ")"
            ' A third ROUND argument, which asks SQL Server to truncate, is dropped, so the value
            ' is always rounded.
            Case "ROUND" : Return "round(" & a(0) & If(ps.Count > 1, "," & a(1), "") & ")"
            Case "AVG" : Return "avg(" & distinct & Args(ps) & ")" & over
            Case "COUNT_BIG" : Return "count(" & distinct & If(ps.Count = 0, "*", Args(ps)) & ")" & over
            ' HOST_NAME and APP_NAME give 'sa' rather than the client's host and application names
            ' that SQL Server returns.
            Case "USER_NAME", "SUSER_SNAME", "HOST_NAME", "APP_NAME" : Return "'sa'"
        End Select
        Dim argText = If(ps.Count = 1 AndAlso TypeOf ps(0) Is ColumnReferenceExpression AndAlso DirectCast(ps(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard, "*", Args(ps))
        Return name & "(" & distinct & argText & ")" & over
    End Function

    ' result types SQLite can't report for expressions (used when no declared type tells): from CAST/CONVERT,
    ' literals, functions, and the declared types of the columns named (views keep theirs in __viewtypes)
    Public Hints As List(Of String), FromTables As List(Of String)

    Shared Sub Tables(t As TableReference, l As List(Of (Al As String, Name As String, Q As QuerySpecification)))
        If TypeOf t Is NamedTableReference Then
            Dim n = DirectCast(t, NamedTableReference)
            l.Add((If(n.Alias?.Value, ObjName(n.SchemaObject)), ObjName(n.SchemaObject), Nothing))
        ElseIf TypeOf t Is QueryDerivedTable Then
            Dim d = DirectCast(t, QueryDerivedTable), qe = d.QueryExpression
            Do While TypeOf qe Is BinaryQueryExpression OrElse TypeOf qe Is QueryParenthesisExpression
                qe = If(TypeOf qe Is BinaryQueryExpression, DirectCast(qe, BinaryQueryExpression).FirstQueryExpression, DirectCast(qe, QueryParenthesisExpression).QueryExpression)
            Loop
            If d.Alias IsNot Nothing AndAlso TypeOf qe Is QuerySpecification Then l.Add((d.Alias.Value, Nothing, DirectCast(qe, QuerySpecification)))
        ElseIf TypeOf t Is JoinTableReference Then
            Tables(DirectCast(t, JoinTableReference).FirstTableReference, l) : Tables(DirectCast(t, JoinTableReference).SecondTableReference, l)
        ElseIf TypeOf t Is JoinParenthesisTableReference Then
            Tables(DirectCast(t, JoinParenthesisTableReference).Join, l)
        End If
    End Sub

    Function StaticType(e As ScalarExpression, tabs As List(Of (Al As String, Name As String, Q As QuerySpecification))) As String
        Select Case True
            Case TypeOf e Is ParenthesisExpression : Return StaticType(DirectCast(e, ParenthesisExpression).Expression, tabs)
            Case TypeOf e Is CastCall : Return TypeText(DirectCast(e, CastCall).DataType)
            Case TypeOf e Is ConvertCall : Return TypeText(DirectCast(e, ConvertCall).DataType)
            Case TypeOf e Is IntegerLiteral : Return "int"
            Case TypeOf e Is NumericLiteral : Return "decimal"
            Case TypeOf e Is StringLiteral : Return "nvarchar"
            Case TypeOf e Is ColumnReferenceExpression
                Dim ids = DirectCast(e, ColumnReferenceExpression).MultiPartIdentifier?.Identifiers
                If ids Is Nothing Then Return Nothing
                Dim col = ids.Last().Value
                For Each t In tabs
                    If ids.Count >= 2 AndAlso Not t.Al.Equals(ids(ids.Count - 2).Value, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim ty As String = Nothing
                    If t.Q IsNot Nothing Then
                        Dim inner As New List(Of (Al As String, Name As String, Q As QuerySpecification))
                        If t.Q.FromClause IsNot Nothing Then
                            For Each x In t.Q.FromClause.TableReferences : Tables(x, inner) : Next
                        End If
                        For Each el In t.Q.SelectElements.OfType(Of SelectScalarExpression)()
                            Dim nm = If(el.ColumnName IsNot Nothing, If(el.ColumnName.Identifier?.Value, el.ColumnName.Value), ColName(el.Expression))
                            If col.Equals(nm, StringComparison.OrdinalIgnoreCase) Then ty = StaticType(el.Expression, inner) : Exit For
                        Next
                    Else
                        ty = Me.E.ColumnType(t.Name, col)
                    End If
                    If ty IsNot Nothing Then Return ty
                Next
                Return Nothing
            Case TypeOf e Is SearchedCaseExpression
                Dim c = DirectCast(e, SearchedCaseExpression)
                Return If(StaticType(c.WhenClauses(0).ThenExpression, tabs), If(c.ElseExpression IsNot Nothing, StaticType(c.ElseExpression, tabs), Nothing))
            Case TypeOf e Is SimpleCaseExpression
                Dim c = DirectCast(e, SimpleCaseExpression)
                Return If(StaticType(c.WhenClauses(0).ThenExpression, tabs), If(c.ElseExpression IsNot Nothing, StaticType(c.ElseExpression, tabs), Nothing))
            Case TypeOf e Is FunctionCall
                Dim f = DirectCast(e, FunctionCall), n = f.FunctionName.Value.ToUpperInvariant()
                If n = "COUNT" OrElse n = "ROW_NUMBER" OrElse n = "LEN" OrElse n = "DATEPART" OrElse n = "MONTH" OrElse n = "YEAR" OrElse n = "DAY" OrElse n = "DATEDIFF" Then Return "int"
                If (n = "ISNULL" OrElse n = "SUM" OrElse n = "MAX" OrElse n = "MIN") AndAlso f.Parameters.Count > 0 Then
                    Return If(StaticType(f.Parameters(0), tabs), If(n = "ISNULL", StaticType(f.Parameters(1), tabs), Nothing))
                End If
                If n = "GETDATE" OrElse n = "DATEADD" OrElse n = "SYSDATETIME" Then Return "datetime"
                If n = "SUBSTRING" OrElse n = "LTRIM" OrElse n = "RTRIM" OrElse n = "REPLACE" Then Return "nvarchar"
        End Select
        Return Nothing
    End Function

    Function SelectTypes(qs As QuerySpecification) As List(Of String)
        Dim tabs As New List(Of (Al As String, Name As String, Q As QuerySpecification))
        If qs.FromClause IsNot Nothing Then
            For Each t In qs.FromClause.TableReferences : Tables(t, tabs) : Next
        End If
        FromTables = tabs.Where(Function(x) x.Name IsNot Nothing).Select(Function(x) x.Name).ToList()
        Return qs.SelectElements.Select(Function(el) If(TypeOf el Is SelectScalarExpression, StaticType(DirectCast(el, SelectScalarExpression).Expression, tabs), Nothing)).ToList()
    End Function

    Function Query(qs As QuerySpecification) As String
        If Hints Is Nothing Then Hints = SelectTypes(qs)
        Dim sb As New StringBuilder("SELECT ")
        If qs.UniqueRowFilter = UniqueRowFilter.Distinct Then sb.Append("DISTINCT ")
        Dim items As New List(Of String)
        Dim n = 0
        For Each el In qs.SelectElements
            If TypeOf el Is SelectScalarExpression Then
                Dim s = DirectCast(el, SelectScalarExpression)
                Dim nm As String = Nothing
                If s.ColumnName IsNot Nothing Then
                    nm = If(s.ColumnName.Identifier IsNot Nothing, s.ColumnName.Identifier.Value, s.ColumnName.Value)
                ElseIf IsCol(s.Expression) Then
                    nm = ColName(s.Expression)
                End If
                items.Add(Gen(s.Expression) & " AS " & Q(If(nm, "__noname" & n)))
            ElseIf TypeOf el Is SelectSetVariable Then
                Dim s = DirectCast(el, SelectSetVariable)
                items.Add(Gen(s.Expression) & " AS " & Q("__v" & n))
            Else
                items.Add(Gen(el))
            End If
            n += 1
        Next
        sb.Append(String.Join(", ", items))
        For Each c As TSqlFragment In {qs.FromClause, qs.WhereClause, qs.GroupByClause, qs.HavingClause, qs.OrderByClause}
            If c IsNot Nothing Then sb.Append(" "c).Append(Gen(c))
        Next
        If qs.TopRowFilter IsNot Nothing Then
            ' TOP with PERCENT sets no limit at all, so every row is returned, and WITH TIES is
            ' ignored, while SQL Server returns only that share of the rows.
            If Not qs.TopRowFilter.Percent Then sb.Append(" LIMIT ").Append(Gen(qs.TopRowFilter.Expression))
        End If
        If qs.OffsetClause IsNot Nothing Then
            sb.Append(" LIMIT ").Append(Gen(qs.OffsetClause.FetchExpression)).Append(" OFFSET ").Append(Gen(qs.OffsetClause.OffsetExpression))
        End If
        Return sb.ToString()
    End Function
End Class
