' Rewrites the T-SQL forms that the program's own SQL and its schema use into SQLite's, and no
' others: TOP, alias = value select items, + joining strings, ISNULL, CONVERT(varchar, x, 23),
' datediff(day, ..), dbo. prefixes, and in DDL identity, (non)clustered, a trailing comma in a
' column list, index names that T-SQL scopes to their table and character columns that compare
' without trailing spaces.
Public Module Translate
    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase

    ' Functions whose value is text: + next to one of them joins strings.
    Private ReadOnly StringFunctions As String() = {"rtrim", "ltrim", "substring", "substr", "upper", "lower", "replace", "convert_text"}

    ' String literals are set aside while rewriting, so their text is never touched; comments go.
    Function Mask(ByVal sql As String, ByVal literals As List(Of String)) As String
        Return Regex.Replace(sql, "'(?:[^']|'')*'|--[^\r\n]*", Function(m)
                                                         If m.Value.StartsWith("-") Then Return ""
                                                         literals.Add(m.Value)
                                                         Return ChrW(1) & (literals.Count - 1) & ChrW(2)
                                                     End Function)
    End Function

    Function Unmask(ByVal sql As String, ByVal literals As List(Of String)) As String
        Return Regex.Replace(sql, "\x01(\d+)\x02", Function(m) literals(CInt(m.Groups(1).Value)))
    End Function

    ' Splits a batch at the semicolons outside string literals.
    Function Statements(ByVal batch As String) As List(Of String)
        Dim literals As New List(Of String)
        Dim result As New List(Of String)
        For Each part As String In Mask(batch, literals).Split(";"c)
            If part.Trim <> "" Then result.Add(Unmask(part, literals))
        Next
        Return result
    End Function

    Function Statement(ByVal sql As String) As String
        Dim literals As New List(Of String)
        Dim s As String = Mask(sql, literals)
        s = Regex.Replace(s, "\bdbo\.", "", Opt)
        s = Regex.Replace(s, "\bisnull\s*\(", "ifnull(", Opt)
        s = Regex.Replace(s, "\bdatediff\s*\(\s*day\s*,", "datediff_day(", Opt)
        s = Regex.Replace(s, "\bconvert\s*\(\s*n?varchar\s*\(\s*\d+\s*\)\s*,", "convert_text(", Opt)
        If Regex.IsMatch(s, "^\s*create\s+table\b", Opt) Then
            s = Regex.Replace(s, "\bint\s+identity\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+not\s+for\s+replication)?", "integer", Opt)
            s = Regex.Replace(s, "\s+(non)?clustered\b", "", Opt)
            s = Regex.Replace(s, "\[?\bdatetime\b\]?", "text", Opt)
            s = Regex.Replace(s, ",\s*\)\s*$", ")")
        End If
        ' SQL Server compares character columns ignoring trailing spaces: so does SQLite's RTRIM.
        If Regex.IsMatch(s, "^\s*(create|alter)\s+table\b", Opt) Then
            s = Regex.Replace(s, "\bn?(var)?char\s*\(\s*\d+\s*\)", "$0 collate rtrim", Opt)
        End If
        s = Regex.Replace(s, "^\s*create\s+index\s+(\w+)\s+on\s+(\w+)", "create index $2_$1 on $2", Opt)
        s = SelectLists(s)
        s = JoinStrings(s)
        Return Unmask(s, literals)
    End Function

    ' Position where the clause that starts at pos ends: a closing bracket of the enclosing
    ' level, the end of the text, or (when stopAtFrom) FROM on the same level.
    Private Function ScopeEnd(ByVal s As String, ByVal pos As Integer, ByVal stopAtFrom As Boolean) As Integer
        Dim depth As Integer = 0
        For i As Integer = pos To s.Length - 1
            Select Case s(i)
                Case "("c : depth += 1
                Case ")"c
                    depth -= 1
                    If depth < 0 Then Return i
                Case Else
                    If stopAtFrom AndAlso depth = 0 AndAlso Regex.IsMatch(s.Substring(i), "^\bfrom\b", Opt) AndAlso (i = 0 OrElse Not Char.IsLetterOrDigit(s(i - 1))) Then Return i
            End Select
        Next
        Return s.Length
    End Function

    ' select top N .. becomes select .. limit N; a select item name = value becomes value as name.
    Private Function SelectLists(ByVal s As String) As String
        Dim selects As MatchCollection = Regex.Matches(s, "\bselect\s+", Opt)
        For k As Integer = selects.Count - 1 To 0 Step -1
            Dim start As Integer = selects(k).Index + selects(k).Length
            Dim top As Match = Regex.Match(s.Substring(start), "^top\s+(\d+)\s+", Opt)
            If top.Success Then
                s = s.Remove(start, top.Length)
                Dim scope As Integer = ScopeEnd(s, start, False)
                s = s.Insert(scope, " limit " & top.Groups(1).Value & " ")
            End If
            Dim listEnd As Integer = ScopeEnd(s, start, True)
            Dim items As New List(Of String)
            Dim depth As Integer = 0, from As Integer = start
            For i As Integer = start To listEnd
                If i = listEnd OrElse (s(i) = ","c AndAlso depth = 0) Then
                    items.Add(Regex.Replace(s.Substring(from, i - from), "^(\s*)([^\s=(),]+)\s*=\s*(.+?)(\s*)$", "$1$3 as $2$4", RegexOptions.Singleline))
                    from = i + 1
                ElseIf s(i) = "("c Then
                    depth += 1
                ElseIf s(i) = ")"c Then
                    depth -= 1
                End If
            Next
            s = s.Substring(0, start) & String.Join(",", items) & s.Substring(listEnd)
        Next
        Return s
    End Function

    ' T-SQL's + joins strings when an operand is text: next to a string literal or a text
    ' function, and on along the same chain of +.
    Private Function JoinStrings(ByVal s As String) As String
        Dim tokens As New List(Of String)
        For Each m As Match In Regex.Matches(s, "\x01\d+\x02|[\w@#.\[\]]+|\s+|.", RegexOptions.Singleline)
            tokens.Add(m.Value)
        Next
        Dim chain As New Dictionary(Of Integer, Boolean)
        Dim depth As Integer = 0
        For i As Integer = 0 To tokens.Count - 1
            Dim t As String = tokens(i)
            If t = "(" Then
                depth += 1
                chain(depth) = False
            ElseIf t = ")" Then
                depth -= 1
            ElseIf t = "+" Then
                If chain.ContainsKey(depth) AndAlso chain(depth) OrElse IsText(tokens, i, -1) OrElse IsText(tokens, i, 1) Then
                    tokens(i) = "||"
                    chain(depth) = True
                End If
            ElseIf t.Trim <> "" AndAlso Not Regex.IsMatch(t, "^([\w@#.\[\]]+|\x01\d+\x02)$") Then
                chain(depth) = False
            ElseIf Regex.IsMatch(t, "^(as|from|where|and|or|on|when|then|else|end|like|between|in|is)$", Opt) Then
                chain(depth) = False
            End If
        Next
        Return String.Join("", tokens)
    End Function

    ' Is the operand on one side (dir -1 left, 1 right) of the + at i text?
    Private Function IsText(ByVal tokens As List(Of String), ByVal i As Integer, ByVal dir As Integer) As Boolean
        Dim j As Integer = i + dir
        While j >= 0 AndAlso j < tokens.Count AndAlso tokens(j).Trim = ""
            j += dir
        End While
        If j < 0 OrElse j >= tokens.Count Then Return False
        If tokens(j).StartsWith(ChrW(1)) Then Return True
        If dir = 1 Then Return Array.IndexOf(StringFunctions, tokens(j).ToLower) >= 0
        If tokens(j) <> ")" Then Return False
        Dim depth As Integer = 0
        For k As Integer = j To 0 Step -1
            If tokens(k) = ")" Then depth += 1
            If tokens(k) = "(" Then depth -= 1
            If depth = 0 Then
                k -= 1
                While k >= 0 AndAlso tokens(k).Trim = ""
                    k -= 1
                End While
                Return k >= 0 AndAlso Array.IndexOf(StringFunctions, tokens(k).ToLower) >= 0
            End If
        Next
        Return False
    End Function
End Module
