''' <summary>
''' Checks par_main's settings pages against the shared database fixture. A value typed into a page
''' and saved with Label2 must appear again in a new par_main. A saved data source must reach
''' DataBase's connection string. Opening and closing the form must leave rows in the rfid_rzb log.
''' Controls are found by name, so the tests depend on the form's control names.
''' </summary>
Public Class SettingsTests
    Implements IClassFixture(Of SqlServerFixture)

    Private ReadOnly fixture As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        Me.fixture = fixture
    End Sub

    Private Shared Function Box(ByVal page As UserControl_ini, ByVal key As String) As TextBox
        ' Controls(key) looks the text box up by its Name.
        Return CType(page.TableLayoutPanel1.Controls(key), TextBox)
    End Function

    '每页保存一个值：关闭后重新打开，页面读回该值
    <Fact>
    Sub PageValueSavedReadsBackOnReopen()
        ' Each case gives the picture box that opens a page, the text box name and the value to
        ' save.
        Dim cases As New List(Of Tuple(Of String, String, String)) From {
            Tuple.Create("PictureBox7", "tsg_data", "library"),
            Tuple.Create("PictureBox10", "rfid_Ssd100_Com", "COM7"),
            Tuple.Create("PictureBox12", "ickcard", "COM8"),
            Tuple.Create("PictureBox13", "rfid_usersave", "1"),
            Tuple.Create("PictureBox15", "rfid_EPSON_comment1", "欢迎光临")}
        For Each c In cases
            Dim fm As New par_main
            fm.Show()
            Click(CType(fm.Controls(c.Item1), Control))
            ' Single throws unless exactly one page is visible after the click.
            Dim page As UserControl_ini = fm.Controls.OfType(Of UserControl_ini)().Single(Function(p) p.Visible)
            Box(page, c.Item2).Text = c.Item3
            Click(page.Label2)
            fm.Close()
            ' A new form is used so the value must come from what was saved, not from the old
            ' instance.
            fm = New par_main
            fm.Show()
            Click(CType(fm.Controls(c.Item1), Control))
            page = fm.Controls.OfType(Of UserControl_ini)().Single(Function(p) p.Visible)
            Assert.Equal(c.Item3, Box(page, c.Item2).Text)
            fm.Close()
        Next
    End Sub

    <Fact>
    Sub DataSourceSavedIsWhatDataBaseConnectsWith()
        Dim fm As New par_main
        fm.Show()
        Click(fm.PictureBox7)
        Box(fm.UserControl_server_data1, "rfid_data").Text = "library2"
        Click(fm.UserControl_server_data1.Label2)
        Assert.Contains("Database=library2", New DataBase().ConnectionString())
        ' The fixture's database name is saved back, so later tests sharing the fixture still
        ' connect to it.
        Box(fm.UserControl_server_data1, "rfid_data").Text = "torlavex"
        Click(fm.UserControl_server_data1.Label2)
        fm.Close()
    End Sub

    <Fact>
    Sub OpenPageAndCloseLeaveLogRows()
        Dim count As Func(Of String, Integer) = Function(info) CInt(fixture.Db.RunSelectSQL("select count(*) from rfid_rzb where yxcx='终端设置' and info=@0", info)(0)(0))
        ' Other tests that open par_main also log 开始, so only the increase is checked.
        Dim before As Integer = count("开始")
        Dim fm As New par_main
        fm.Show()
        Click(fm.PictureBox16)
        Click(fm.PictureBox5)
        Assert.Equal(before + 1, count("开始"))
        Assert.Equal(1, count("软件信息"))
        Assert.Equal(1, count("关闭"))
        ' Only the xt column is checked, though czy is selected too.
        Assert.Equal("RFID标签工作站", fixture.Db.RunSelectSQL("select xt, czy from rfid_rzb where info='关闭'")(0)(0))
    End Sub
End Class
