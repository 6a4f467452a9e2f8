' Runs T-SQL batches on a SQLite database file: each statement is rewritten by Translate; the
' catalogue views sysobjects and syscolumns, and the functions getdate, datediff_day,
' convert_text and object_id, give SQL Server's answers.
Imports System.Globalization
Imports Mono.Data.Sqlite

Partial Public Class Engine
    Private ReadOnly conn As SqliteConnection

    Public Sub New(ByVal file As String)
        For Each f As Type In {GetType(GetDateFunction), GetType(DateDiffFunction), GetType(ConvertFunction), GetType(ObjectIdFunction)}
            SqliteFunction.RegisterFunction(f)
        Next
        conn = New SqliteConnection("Data Source=" & file)
        conn.Open()
        Run("create table if not exists sys_procs (name text primary key collate nocase, body text)")
        ' Unlike SQL Server, where sysobjects.id is an integer, id here is the lowercased name as
        ' text, and syscolumns' id likewise.
        Run("create view if not exists sysobjects as select name, lower(name) as id, case type when 'table' then 'U' else 'V' end as xtype from sqlite_master where type in ('table', 'view') and name not in ('sys_procs', 'sysobjects', 'syscolumns', 'sqlite_sequence') union all select name, lower(name), 'P' from sys_procs")
        Run("create view if not exists syscolumns as select p.name as name, lower(m.name) as id from sqlite_master m, pragma_table_info(m.name) p where m.type in ('table', 'view')")
    End Sub

    ' Runs a script of batches separated by GO lines.
    Public Sub RunScript(ByVal script As String)
        For Each batch As String In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If batch.Trim <> "" Then RunBatch(batch, Nothing)
        Next
    End Sub

    Public Function RunBatch(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object)) As List(Of Result)
        Dim results As New List(Of Result)
        SyncLock conn
            Dim create As Match = Regex.Match(Translate.Mask(sql, New List(Of String)), "^\s*create\s+(proc|procedure|function)\s+(?:dbo\.)?(\w+)", RegexOptions.IgnoreCase)
            If create.Success Then
                Store(create.Groups(2).Value, sql)
                Return results
            End If
            For Each st As String In Translate.Statements(sql)
                results.AddRange(RunStatement(st, parameters))
            Next
        End SyncLock
        Return results
    End Function

    Friend Function Run(ByVal sql As String, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing) As Result
        Dim r As New Result
        Using cmd As New SqliteCommand(sql, conn)
            If parameters IsNot Nothing Then
                For Each p As KeyValuePair(Of String, Object) In parameters
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
            End If
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                If reader.FieldCount > 0 Then
                    r.Columns = New List(Of String)
                    For i As Integer = 0 To reader.FieldCount - 1
                        r.Columns.Add(reader.GetName(i))
                    Next
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As String
                        For i As Integer = 0 To reader.FieldCount - 1
                            ' Every value comes back as invariant-culture text and NULL as
                            ' Nothing, whereas SQL Server returns typed values.
                            row(i) = Text(reader.GetValue(i))
                        Next
                        r.Rows.Add(row)
                    End While
                    r.Count = r.Rows.Count
                Else
                    r.Count = Math.Max(reader.RecordsAffected, 0)
                End If
            End Using
        End Using
        Return r
    End Function

    Private Shared Function Text(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        If TypeOf v Is Double Then Return CDbl(v).ToString(CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Friend Shared Function ToDate(ByVal v As Object) As Date
        Return Date.Parse(CStr(v), CultureInfo.InvariantCulture)
    End Function
End Class

<SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class GetDateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        ' Gives text to the whole second, unlike SQL Server's getdate, which returns a datetime
        ' with fractions of a second.
        Return Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function
End Class

' datediff(day, a, b): the number of day boundaries from a to b.
<SqliteFunction(Name:="datediff_day", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class DateDiffFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
        Return CLng((Engine.ToDate(args(1)).Date - Engine.ToDate(args(0)).Date).TotalDays)
    End Function
End Class

' CONVERT(varchar(n), x, style): style 23 is yyyy-mm-dd; without a style the value as text.
<SqliteFunction(Name:="convert_text", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class ConvertFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsDBNull(args(0)) Then Return DBNull.Value
        If args.Length > 1 AndAlso CInt(args(1)) = 23 Then Return Engine.ToDate(args(0)).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        Return Convert.ToString(args(0), CultureInfo.InvariantCulture)
    End Function
End Class

' object_id('name') is the key that sysobjects and syscolumns list an object under.
<SqliteFunction(Name:="object_id", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class ObjectIdFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        ' Returns the lowercased name for any argument, whether or not the object exists, where
        ' SQL Server returns an integer and NULL for an unknown object.
        Return Regex.Replace(CStr(args(0)), "^dbo\.", "", RegexOptions.IgnoreCase).ToLower
    End Function
End Class
