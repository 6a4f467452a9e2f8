Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
''' <summary>
''' Starts the SQL Server stand-in on a free port with a new database file and points the
''' program's config.ini, written anew, at it, as DataBase reads it.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Private ReadOnly server As Process
    Public ReadOnly Db As New DataBase
    Public ReadOnly App As String = Application.StartupPath & "\config\config.ini"

    Public Sub New()
        ' Port 0 lets the system pick a free port; the listener is stopped so the server can bind
        ' that port.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim dir As String = Path.GetDirectoryName(GetType(SqlServerFixture).Assembly.Location)
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
        ' The executable, database file and schema paths are quoted so that spaces in paths
        ' survive.
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""", Path.Combine(dir, "sqlserver.exe"), port, file, Path.Combine(dir, "sql", "schema.sql")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        server = Process.Start(info)
        ' Reading the server's first output line blocks until it has started, before the config
        ' points the program at it.
        server.StandardOutput.ReadLine()
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "config"))
        ' Deleting the file drops keys left by earlier runs, such as the reader setting;
        ' File.Delete does not throw when the file is missing.
        IO.File.Delete(Path.Combine(Application.StartupPath, "config", "config.ini"))
        Dim w As New rfid_ini_write
        ' The server is written as host,port, the form SQL Server uses for a non-default port.
        w.rfid_server("127.0.0.1," & port, App)
        w.rfid_userid("sa", App)
        w.rfid_pwd("sa", App)
        w.rfid_data("torlavex", App)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WaitForExit makes sure the process has ended before disposal returns.
        server.Kill()
        server.WaitForExit()
    End Sub
End Class
