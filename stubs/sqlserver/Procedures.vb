' Stored procedures and scalar functions for the SQL Server stand-in. CREATE PROC / FUNCTION keeps
' the text in sys_procs; a call runs the body statement by statement: DECLARE, SET, SELECT @v = ..,
' IF .. [ELSE], BEGIN .. END, RETURN, and other statements with the variables put in as literals.
Imports System.Globalization
Imports Mono.Data.Sqlite

Partial Public Class Engine
    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private Shared ReadOnly StatementWords As String() = {"declare", "set", "select", "if", "else", "begin", "end", "return", "insert", "update", "delete"}

    Private Sub Store(ByVal name As String, ByVal text As String)
        If ProcText(name) IsNot Nothing Then Throw New InvalidOperationException("There is already an object named '" & name & "' in the database.")
        Using cmd As New SqliteCommand("insert into sys_procs (name, body) values (@name, @body)", conn)
            cmd.Parameters.AddWithValue("@name", name)
            cmd.Parameters.AddWithValue("@body", text)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function ProcText(ByVal name As String) As String
        Using cmd As New SqliteCommand("select body from sys_procs where name = @name", conn)
            cmd.Parameters.AddWithValue("@name", name)
            Dim body As Object = cmd.ExecuteScalar()
            Return If(body Is Nothing OrElse IsDBNull(body), Nothing, CStr(body))
        End Using
    End Function

    ' One statement of a batch: DROP of a procedure, a procedure call, or SQL for SQLite with the
    ' scalar functions' values put in.
    Private Function RunStatement(ByVal st As String, ByVal parameters As Dictionary(Of String, Object)) As List(Of Result)
        Dim literals As New List(Of String)
        Dim masked As String = Translate.Mask(st, literals)
        Dim drop As Match = Regex.Match(masked, "^\s*drop\s+(proc|procedure|function)\s+(?:dbo\.)?(\w+)\s*$", Opt)
        If drop.Success Then
            If ProcText(drop.Groups(2).Value) Is Nothing Then Throw New InvalidOperationException("Cannot drop '" & drop.Groups(2).Value & "', because it does not exist.")
            Run("delete from sys_procs where name = '" & drop.Groups(2).Value & "'")
            Return New List(Of Result)
        End If
        Dim exec As Match = Regex.Match(masked, "^\s*(?:exec(?:ute)?\s+)?(?:dbo\.)?(\w+)(\s.*)?$", Opt)
        ' A bare procedure name runs as a call in any statement of a batch, while SQL Server
        ' allows leaving out EXEC only in a batch's first statement.
        If exec.Success AndAlso ProcText(exec.Groups(1).Value) IsNot Nothing Then
            Dim args As New List(Of Object)
            For Each arg As String In exec.Groups(2).Value.Split(","c)
                If arg.Trim <> "" Then args.Add(Scalar("select " & Translate.Unmask(arg, literals), Nothing))
            Next
            Dim frame As New Frame(Me, exec.Groups(1).Value, args)
            Return frame.Results
        End If
        Return New List(Of Result) From {Run(Translate.Statement(Functions(st)), parameters)}
    End Function

    ' Puts in the value of each call of a stored scalar function, such as dbo.listname('..').
    Private Function Functions(ByVal sql As String) As String
        Do
            Dim literals As New List(Of String)
            Dim masked As String = Translate.Mask(sql, literals)
            Dim found As Match = Nothing
            For Each m As Match In Regex.Matches(masked, "\b(?:dbo\.)?(\w+)\s*\(([^()]*)\)", RegexOptions.IgnoreCase)
                Dim text As String = ProcText(m.Groups(1).Value)
                If text IsNot Nothing AndAlso Regex.IsMatch(text, "^\s*create\s+function", RegexOptions.IgnoreCase) Then
                    found = m
                    Exit For
                End If
            Next
            If found Is Nothing Then Return sql
            Dim args As New List(Of Object)
            For Each arg As String In found.Groups(2).Value.Split(","c)
                If arg.Trim <> "" Then args.Add(Scalar("select " & Translate.Unmask(arg, literals), Nothing))
            Next
            Dim value As Object = New Frame(Me, found.Groups(1).Value, args).ReturnValue
            sql = Translate.Unmask(masked.Substring(0, found.Index) & Literal(value) & masked.Substring(found.Index + found.Length), literals)
        Loop
    End Function

    Friend Function Scalar(ByVal sql As String, ByVal vars As Dictionary(Of String, Object)) As Object
        Using cmd As New SqliteCommand(Translate.Statement(Functions(Substitute(sql, vars))), conn)
            Dim v As Object = cmd.ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ' SELECT @a = x, @b = y ..: each variable takes its value from the last row; no row leaves them.
    Friend Sub Assign(ByVal sql As String, ByVal names As List(Of String), ByVal vars As Dictionary(Of String, Object))
        Using cmd As New SqliteCommand(sql, conn)
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    For j As Integer = 0 To names.Count - 1
                        vars(names(j)) = If(reader.IsDBNull(j), Nothing, reader.GetValue(j))
                    Next
                End While
            End Using
        End Using
    End Sub

    Friend Shared Function Literal(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
        If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
        Return "'" & CStr(v).Replace("'", "''") & "'"
    End Function

    ' Puts each @variable's value into the SQL as a literal.
    Friend Shared Function Substitute(ByVal sql As String, ByVal vars As Dictionary(Of String, Object)) As String
        If vars Is Nothing Then Return sql
        Dim literals As New List(Of String)
        Dim masked As String = Translate.Mask(sql, literals)
        masked = Regex.Replace(masked, "@(\w+)", Function(m) If(vars.ContainsKey(m.Groups(1).Value.ToLower), Literal(vars(m.Groups(1).Value.ToLower)), m.Value))
        Return Translate.Unmask(masked, literals)
    End Function

    ' Splits a body at the words that begin a statement, outside brackets and CASE .. END.
    Friend Shared Function BodyStatements(ByVal body As String) As List(Of String)
        Dim literals As New List(Of String)
        Dim result As New List(Of String)
        Dim current As New StringBuilder
        Dim depth As Integer = 0, caseDepth As Integer = 0
        Dim first As String = "", previous As String = ""
        For Each t As Match In Regex.Matches(Translate.Mask(body, literals), "\w+|[()]|[^\w()]+")
            Dim w As String = t.Value.ToLower
            If w = "(" Then depth += 1
            If w = ")" Then depth -= 1
            Dim starts As Boolean = depth = 0 AndAlso Array.IndexOf(StatementWords, w) >= 0
            If w = "case" Then caseDepth += 1
            If w = "end" AndAlso caseDepth > 0 Then
                caseDepth -= 1
                starts = False
            End If
            If caseDepth > 0 OrElse (w = "set" AndAlso first = "update") OrElse (w = "select" AndAlso (first = "insert" OrElse previous = "union" OrElse previous = "all")) Then starts = False
            If starts Then
                If current.ToString.Trim <> "" Then result.Add(Translate.Unmask(current.ToString, literals).Trim)
                current.Clear()
                first = w
            End If
            current.Append(t.Value)
            If Regex.IsMatch(w, "^\w+$") Then previous = w
        Next
        If current.ToString.Trim <> "" Then result.Add(Translate.Unmask(current.ToString, literals).Trim)
        Return result
    End Function

    ' One call of a procedure or function: its parameters bound to the arguments, its body run.
    Private Class Frame
        Private ReadOnly engine As Engine
        Private ReadOnly vars As New Dictionary(Of String, Object)
        Private ReadOnly statements As List(Of String)
        Public ReadOnly Results As New List(Of Result)
        Public ReturnValue As Object
        Private returned As Boolean

        Sub New(ByVal engine As Engine, ByVal name As String, ByVal args As List(Of Object))
            Me.engine = engine
            Dim literals As New List(Of String)
            Dim parts As Match = Regex.Match(Translate.Mask(engine.ProcText(name), literals), "^\s*create\s+(?:proc|procedure|function)\s+(?:dbo\.)?\w+(.*?)\bas\b(.*)$", Opt)
            Dim i As Integer = 0
            For Each p As Match In Regex.Matches(parts.Groups(1).Value, "@(\w+)")
                ' Arguments bind by position only. One that is left out becomes NULL, and a
                ' default in the parameter list is never applied, where SQL Server would use the
                ' default or raise an error for a parameter not supplied.
                vars(p.Groups(1).Value.ToLower) = If(i < args.Count, args(i), Nothing)
                i += 1
            Next
            statements = BodyStatements(Translate.Unmask(parts.Groups(2).Value, literals))
            Dim k As Integer = 0
            While k < statements.Count AndAlso Not returned
                Execute(k)
            End While
        End Sub

        Private Function Word(ByVal k As Integer) As String
            Return Regex.Match(statements(k), "^\w+").Value.ToLower
        End Function

        Private Sub Execute(ByRef k As Integer)
            Dim s As String = statements(k)
            Dim rest As String = s.Substring(Word(k).Length)
            k += 1
            Select Case Word(k - 1)
                Case "begin"
                    While k < statements.Count AndAlso Word(k) <> "end" AndAlso Not returned
                        Execute(k)
                    End While
                    k += 1
                Case "if"
                    Dim yes As Boolean = Convert.ToInt64(engine.Scalar("select case when " & rest & " then 1 else 0 end", vars)) = 1
                    If yes Then Execute(k) Else Skip(k)
                    If Not returned AndAlso k < statements.Count AndAlso Word(k) = "else" Then
                        k += 1
                        If yes Then Skip(k) Else Execute(k)
                    End If
                Case "declare"
                    For Each v As Match In Regex.Matches(rest, "@(\w+)")
                        ' Each declared variable starts as NULL and keeps no type. An initial
                        ' value written in the DECLARE is dropped, and later SET values are not
                        ' converted, unlike SQL Server, which assigns the initializer and converts
                        ' to the declared type.
                        vars(v.Groups(1).Value.ToLower) = Nothing
                    Next
                Case "set"
                    Dim a As Match = Regex.Match(rest, "^\s*@(\w+)\s*=(.*)$", Opt)
                    vars(a.Groups(1).Value.ToLower) = engine.Scalar("select " & a.Groups(2).Value, vars)
                Case "return"
                    ' A procedure's RETURN value is kept in ReturnValue, but RunStatement passes
                    ' on only Results, so the caller never gets it, unlike SQL Server's EXEC @r =
                    ' procedure.
                    If rest.Trim <> "" Then ReturnValue = engine.Scalar("select " & rest, vars)
                    returned = True
                Case "select"
                    Dim names As New List(Of String)
                    Dim query As String = Regex.Replace(s, "(?<=^select\s+|,\s*)@(\w+)\s*=\s*", Function(m)
                                                                                                names.Add(m.Groups(1).Value.ToLower)
                                                                                                Return ""
                                                                                            End Function, RegexOptions.IgnoreCase)
                    If names.Count = 0 Then
                        Results.Add(engine.Run(Translate.Statement(engine.Functions(Substitute(query, vars)))))
                    Else
                        engine.Assign(Translate.Statement(engine.Functions(Substitute(query, vars))), names, vars)
                    End If
                Case Else
                    Results.Add(engine.Run(Translate.Statement(engine.Functions(Substitute(s, vars)))))
            End Select
        End Sub

        ' Passes over one statement, a whole BEGIN .. END block, or an IF with its branches.
        Private Sub Skip(ByRef k As Integer)
            Dim w As String = Word(k)
            k += 1
            If w = "begin" Then
                Dim depth As Integer = 1
                While depth > 0
                    If Word(k) = "begin" Then depth += 1
                    If Word(k) = "end" Then depth -= 1
                    k += 1
                End While
            ElseIf w = "if" Then
                Skip(k)
                If k < statements.Count AndAlso Word(k) = "else" Then
                    k += 1
                    Skip(k)
                End If
            End If
        End Sub
    End Class
End Class
