''' <summary>
''' Checks three parts of the built program end to end. Values written by rfid_ini_write must come
''' back through rfid_ini_read from the same temporary INI file. Clicking Label3 on rfid_main must
''' open a Form3. A UserControl_ltlx must restyle its grid once its host form is shown.
''' </summary>
Public Class BuildTests
    <Fact>
    Sub IniValueWrittenReadsBack()
        Dim app As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "config.ini")
        Directory.CreateDirectory(Path.GetDirectoryName(app))
        Dim w As New rfid_ini_write, r As New rfid_ini_read
        w.rfid_server("127.0.0.1,1433", app)
        w.rfid_data("图书馆", app)
        ' A second write to the same key replaces the first value, and keys never written read
        ' back as empty strings.
        w.rfid_server("db1", app)
        Assert.Equal("db1", r.rfid_server(app))
        Assert.Equal("图书馆", r.rfid_data(app))
        Assert.Equal("", r.rfid_userid(app))
        Assert.Equal("", r.rfid_RD201_Com(app))
        '读取时键名带前导空格
        w.rfid_usersave("1", app)
        w.rfid_datatest("2", app)
        w.rfid_lt("3", app)
        Assert.Equal("1", r.rfid_usersave(app))
        Assert.Equal("2", r.rfid_datatest(app))
        Assert.Equal("3", r.rfid_lt(app))
    End Sub

    <Fact>
    Sub StartFormOpensScreen()
        Dim fm As New rfid_main
        fm.Show()
        Click(fm.Label3)
        Dim opened As Form3 = OpenForm(Of Form3)()
        Assert.NotNull(opened)
        opened.Close()
        fm.Close()
    End Sub

    <Fact>
    Sub LtlxGridStyledOnLoad()
        Dim fm As New Form
        Dim uc As New UserControl_ltlx
        uc.DataGridView1.AllowUserToAddRows = True
        fm.Controls.Add(uc)
        fm.Show()
        Assert.True(uc.DataGridView1.ReadOnly)
        Assert.False(uc.DataGridView1.AllowUserToAddRows)
        Assert.False(uc.DataGridView1.RowHeadersVisible)
        fm.Close()
    End Sub
End Class
