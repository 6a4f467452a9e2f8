''' <summary>
''' Runs par_system's upgrade action twice against the shared fixture database and compares the
''' lines it reports. On the first run rfid_uid is updated and the other objects are created,
''' including two list tables. On the second run each object is reported as updated and those two
''' tables do not appear. Afterwards a title with a barcode is added, and Class_ts.wx_txm must still
''' return the title.
''' </summary>
Public Class UpgradeTests
    Implements IClassFixture(Of SqlServerFixture)

    Private ReadOnly fixture As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        Me.fixture = fixture
    End Sub

    Private Shared Function Lines(ByVal fm As par_system) As String
        Dim all As New List(Of String)
        For Each item As Object In fm.ListBox1.Items
            ' Blank items are skipped and each item is trimmed, so the comparison does not depend
            ' on padding in the list box.
            If CStr(item).Trim <> "" Then all.Add(CStr(item).Trim)
        Next
        Return String.Join("|", all)
    End Function

    <Fact>
    Sub UpgradeCreatesThenUpdates()
        Dim fm As New par_system
        fm.Show()
        Click(fm.Label19)
        Assert.True(fm.Panel9.Visible)
        Assert.Equal("表rfid_uid 更新成功！|表rfid_list 创建成功！|表rfid_fpdz 创建成功！|表rfid_user 创建成功！|表rfid_pan 创建成功！|表lt_cq 创建成功！|视图v_fpdz 创建成功！|视图v_rfid_uid_info 创建成功！|视图wx_txm 创建成功！|存储过程rfid_marc 创建成功！|存储过程DZXXB_LTLX 创建成功！|函数listname 创建成功！|表rfid_list3d 创建成功！|表rfid_list2d 创建成功！", Lines(fm))
        ' The panel is hidden so that the second run must show it again.
        fm.Panel9.Visible = False
        Click(fm.Label19)
        Assert.True(fm.Panel9.Visible)
        Assert.Equal("表rfid_uid 更新成功！|表rfid_list 更新成功！|表rfid_fpdz 更新成功！|表rfid_user 更新成功！|表rfid_pan 更新成功！|表lt_cq 更新成功！|视图v_fpdz 更新成功！|视图v_rfid_uid_info 更新成功！|视图wx_txm 更新成功！|存储过程rfid_marc 更新成功！|存储过程DZXXB_LTLX 更新成功！|函数listname 更新成功！", Lines(fm))
        '重建后的 wx_txm 与新建时一样给出正题名，无责任者也不为空
        fixture.Db.RunDelOrInsSQL("insert into wxxxb(控制号,正题名,索取号,文献类型) values (1,'史记','K204/1','中文图书')")
        fixture.Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号,分配地址) values ('T1',1,'01')")
        ' Item 3 of wx_txm's result is the title.
        Assert.Equal("史记", New Class_ts().wx_txm("T1")(3))
        fm.Close()
    End Sub
End Class
