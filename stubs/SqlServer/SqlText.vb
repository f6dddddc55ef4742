' Stand-in for SQL Server LocalDB for Synora on Linux: splits a T-SQL batch into statements and
' rewrites only what SQLite reads otherwise (dbo. prefix, + between strings, SCOPE_IDENTITY(),
' N'..' literals, INFORMATION_SCHEMA.COLUMNS).

Friend Structure Tok
    Public Text As String
    ''' <summary>W word, Q [quoted] or "quoted" name, S string literal, P @parameter, N number, O operator, space for blanks and comments.</summary>
    Public Kind As Char
    Public Function Name() As String
        Return If(Kind = "Q"c, Text.Substring(1, Text.Length - 2), Text)
    End Function
    Public Function Is_(s As String) As Boolean
        Return (Kind = "W"c OrElse Kind = "O"c OrElse Kind = "Q"c) AndAlso String.Equals(Name(), s, StringComparison.OrdinalIgnoreCase)
    End Function
End Structure

Friend Module SqlText

    Private Const InfoColumns As String =
        "(SELECT 'main' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name COLLATE NOCASE AS TABLE_NAME, " &
        "p.name COLLATE NOCASE AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " &
        "CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, " &
        "lower(CASE WHEN instr(p.type, '(') > 0 THEN substr(p.type, 1, instr(p.type, '(') - 1) ELSE p.type END) AS DATA_TYPE " &
        "FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table')"

    Function Tokenize(sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i), j = i + 1, kind = "O"c
            Dim nx = If(j < sql.Length, sql(j), ControlChars.NullChar)
            If Char.IsWhiteSpace(c) Then
                kind = " "c
                While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
            ElseIf c = "-"c AndAlso nx = "-"c Then
                kind = " "c
                While j < sql.Length AndAlso sql(j) <> ControlChars.Lf : j += 1 : End While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                kind = " "c
                j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                j = If(j < 0, sql.Length, j + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                kind = "S"c
                j = ClosingQuote(sql, If(c = "'"c, i, i + 1), "'"c)
            ElseIf c = "["c OrElse c = """"c Then
                kind = "Q"c
                j = ClosingQuote(sql, i, If(c = "["c, "]"c, """"c))
            ElseIf c = "@"c Then
                kind = "P"c
                If nx = "@"c Then j += 1
                While j < sql.Length AndAlso IsNameChar(sql(j)) : j += 1 : End While
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                kind = "W"c
                While j < sql.Length AndAlso IsNameChar(sql(j)) : j += 1 : End While
            ElseIf Char.IsDigit(c) Then
                kind = "N"c
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
            ElseIf "<>!|".IndexOf(c) >= 0 AndAlso "=>|".IndexOf(nx) >= 0 Then
                j += 1
            End If
            toks.Add(New Tok With {.Text = sql.Substring(i, j - i), .Kind = kind})
            i = j
        End While
        Return toks
    End Function

    Private Function IsNameChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c OrElse c = "@"c
    End Function

    ''' <summary>Index after the closing quote that matches the one at start (a doubled quote is part of the text).</summary>
    Private Function ClosingQuote(sql As String, start As Integer, q As Char) As Integer
        Dim j = start + 1
        While j < sql.Length
            If sql(j) = q Then
                If j + 1 < sql.Length AndAlso sql(j + 1) = q Then j += 2 : Continue While
                Return j + 1
            End If
            j += 1
        End While
        Return sql.Length
    End Function

    ''' <summary>The statements of a batch, split at semicolons and before "SET option ON|OFF" (the client
    ''' appends "SET FMTONLY OFF" without a semicolon); empty ones are left out.</summary>
    Function SplitStatements(sql As String) As List(Of List(Of Tok))
        Dim toks = Tokenize(sql)
        Dim result As New List(Of List(Of Tok)), cur As New List(Of Tok)
        For i = 0 To toks.Count
            Dim a = NextSig(toks, i, 1), b = If(a >= 0, NextSig(toks, a, 1), -1)
            Dim startsSet = i < toks.Count AndAlso toks(i).Is_("SET") AndAlso toks(i).Kind = "W"c AndAlso
                            b >= 0 AndAlso toks(a).Kind = "W"c AndAlso (toks(b).Is_("ON") OrElse toks(b).Is_("OFF"))
            If i = toks.Count OrElse startsSet OrElse (toks(i).Kind = "O"c AndAlso toks(i).Text = ";") Then
                If cur.Any(Function(x) x.Kind <> " "c) Then result.Add(cur)
                cur = New List(Of Tok)
            End If
            If i < toks.Count AndAlso Not (toks(i).Kind = "O"c AndAlso toks(i).Text = ";") Then cur.Add(toks(i))
        Next
        Return result
    End Function

    ''' <summary>The words of a statement, upper case, blanks left out (for the statement's kind).</summary>
    Function Words(stmt As List(Of Tok)) As List(Of String)
        Return stmt.Where(Function(t) t.Kind <> " "c).Select(Function(t) t.Text.ToUpperInvariant()).ToList()
    End Function

    Private Function NextSig(toks As List(Of Tok), i As Integer, dir As Integer) As Integer
        i += dir
        While i >= 0 AndAlso i < toks.Count AndAlso toks(i).Kind = " "c : i += dir : End While
        Return If(i >= 0 AndAlso i < toks.Count, i, -1)
    End Function

    ''' <summary>The statement as SQLite reads it.</summary>
    Function ToSqlite(toks As List(Of Tok), params As Dictionary(Of String, Object), textColumns As HashSet(Of String)) As String
        Dim sb As New StringBuilder
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i), nxt = NextSig(toks, i, 1)
            If t.Kind = "S"c AndAlso t.Text(0) <> "'"c Then
                sb.Append(t.Text.Substring(1))
            ElseIf t.Is_("dbo") AndAlso nxt >= 0 AndAlso toks(nxt).Is_(".") Then
                i = nxt
            ElseIf t.Kind = "W"c AndAlso t.Is_("SCOPE_IDENTITY") Then
                sb.Append("last_insert_rowid")
            ElseIf t.Kind = "P"c AndAlso t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                sb.Append("last_insert_rowid()")
            ElseIf t.Is_("INFORMATION_SCHEMA") AndAlso nxt >= 0 AndAlso toks(nxt).Is_(".") AndAlso
                    NextSig(toks, nxt, 1) >= 0 AndAlso toks(NextSig(toks, nxt, 1)).Is_("COLUMNS") Then
                sb.Append(InfoColumns)
                i = NextSig(toks, nxt, 1)
            ElseIf t.Kind = "O"c AndAlso t.Text = "+" AndAlso
                    (IsText(toks, NextSig(toks, i, -1), params, textColumns) OrElse IsText(toks, LastPart(toks, nxt), params, textColumns)) Then
                sb.Append("||")
            Else
                sb.Append(t.Text)
            End If
            i += 1
        End While
        Return sb.ToString()
    End Function

    ''' <summary>For a dotted name a.b.c starting at i, the index of c.</summary>
    Private Function LastPart(toks As List(Of Tok), i As Integer) As Integer
        While i >= 0 AndAlso (toks(i).Kind = "W"c OrElse toks(i).Kind = "Q"c)
            Dim dot = NextSig(toks, i, 1)
            If dot < 0 OrElse Not toks(dot).Is_(".") OrElse NextSig(toks, dot, 1) < 0 Then Exit While
            i = NextSig(toks, dot, 1)
        End While
        Return i
    End Function

    ''' <summary>Whether the operand token at i is a string: a literal, a text column, or a parameter holding a string.</summary>
    Private Function IsText(toks As List(Of Tok), i As Integer, params As Dictionary(Of String, Object), textColumns As HashSet(Of String)) As Boolean
        If i < 0 Then Return False
        Dim t = toks(i)
        Select Case t.Kind
            Case "S"c : Return True
            Case "P"c : Return params.ContainsKey(t.Text) AndAlso TypeOf params(t.Text) Is String
            Case "W"c, "Q"c : Return textColumns.Contains(t.Name())
        End Select
        Return False
    End Function
End Module
