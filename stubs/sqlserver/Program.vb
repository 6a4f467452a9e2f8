' Stand-in for SQL Server: sqlserver.exe PORT DATABASE-FILE SCHEMA-FILE
' A new database file is loaded with the schema first; the program's SQL then arrives over TDS.
Module Program
    Sub Main(ByVal args As String())
        Dim isNew As Boolean = Not File.Exists(args(1))
        Dim engine As New Engine(args(1))
        If isNew Then engine.RunScript(File.ReadAllText(args(2)))
        Dim server As New Tds(engine, CInt(args(0)))
        server.Run()
    End Sub
End Module
