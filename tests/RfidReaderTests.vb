Imports System.Reflection
''' <summary>
''' rfid_obid over the OBID stand-in: a USB reader, device id 1, with the tags that each test puts
''' in its field through the file OBID_READER names.
''' </summary>
Public Class RfidReaderTests
    ''' <summary>
    ''' These two UIDs differ only in the last digit, and the order in which they are written to the
    ''' file decides several of the results below.
    ''' </summary>
    Private Const Uid1 As String = "E0040100A1B2C3D4", Uid2 As String = "E0040100A1B2C3D5"

    Private Shared Function Reader(ByVal ParamArray tags() As String) As rfid_obid
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        ' The file's first line gives the device id, and each further line is a tag in the field;
        ' each call writes a new file.
        IO.File.WriteAllLines(file, New String() {"device 1"}.Concat(tags))
        Environment.SetEnvironmentVariable("OBID_READER", file)
        Dim r As New rfid_obid
        r.open(1)
        Return r
    End Function

    <Fact>
    Sub InventoryCountsTagsInField()
        ' An empty field gives "0", a single tag gives its UID, and two tags give the count "2".
        Assert.Equal("0", Reader().Inventory_usb_only(1))
        Assert.Equal(Uid1, Reader(Uid1).Inventory_usb_only(1))
        Dim two As rfid_obid = Reader(Uid1, Uid2)
        Assert.Equal("2", two.Inventory_usb_only(1))
        ' Inventory_usb joins all UIDs in file order, while ReadActiveReader gives the last one
        ' listed.
        Assert.Equal(Uid1 & Uid2, two.Inventory_usb(1))
        Assert.Equal(Uid2, two.ReadActiveReader(1))
    End Sub

    '未打开的读写器（设备号不符）返回 -1
    <Fact>
    Sub ReaderNotOpenGivesMinusOne()
        Dim r As rfid_obid = Reader(Uid1)
        ' The file declares device 1, so a reader opened as device 2 answers "-1" to every call.
        r.open(2)
        Assert.Equal("-1", r.Inventory_usb_only(2))
        Assert.Equal("-1", r.Inventory_usb(2))
        Assert.Equal("-1", r.ReadActiveReader(2))
    End Sub

    <Fact>
    Sub BookDataWrittenReadsBack()
        Dim r As rfid_obid = Reader(Uid1, Uid2)
        r.Inventory_usb(1)
        r.write_mr102usb(Uid2, "I242", "01", "02", "20000001")
        ' The barcode is read from block 0 over two blocks, and the class number from block 12.
        Assert.Equal("20000001", r.getsysteminfo_info_txm(Uid2, 0, 2))
        Assert.Equal("I242", r.getsysteminfo_info_txm(Uid2, 12, 1))
        '块中补齐的零字节不计入读出的文字
        Assert.Equal("02", r.getsysteminfo_info_txm(Uid2, 11, 1))
        ' A tag that nothing was written to reads back as an empty string.
        Assert.Equal("", r.getsysteminfo_info_txm(Uid1, 0, 1))
        '标签数据保存在读写器文件中，重新打开后仍可读出
        Dim again As New rfid_obid
        again.open(1)
        again.Inventory_usb(1)
        Assert.Equal("20000001", again.getsysteminfo_info_txm(Uid2, 0, 2))
    End Sub

    <Fact>
    Sub AfiAndDsfidSetAndRead()
        Dim r As rfid_obid = Reader(Uid1)
        r.Inventory_usb_only(1)
        r.afi(Uid1, 7)
        r.disf(Uid1, 3)
        ' The AFI comes back as a string and the DSFID as a number.
        Assert.Equal("7", r.getsysteminfo_afi(Uid1))
        Assert.Equal(3, r.getsysteminfo_dsfid(Uid1))
    End Sub

    <Fact>
    Sub Form3ReadsDeviceIdFromConfig()
        Dim app As String = Application.StartupPath & "\config\config.ini"
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "config"))
        Dim w As New rfid_ini_write
        ' The device id is written as "USB:7" into the same config.ini that the database fixture
        ' writes.
        w.rfid_RD201_Com("USB:7", app)
        Dim fm As New Form3
        fm.Show()
        Dim devID As FieldInfo = GetType(Form3).GetField("devID", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' devID is private, so it is read by reflection as a Long.
        Assert.Equal(7L, devID.GetValue(fm))
        w.rfid_RD201_Com("USB:9", app)
        ' Label24 reads the config again.
        Click(fm.Label24)
        Assert.Equal(9L, devID.GetValue(fm))
        fm.Close()
    End Sub

    '条码校验位：奇数位乘 2，两位数取各位之和
    <Fact>
    Sub TxmGivesCheckDigit()
        Dim fm As New Form3
        ' For 99999999, each odd digit gives 18, which becomes 1+8=9, so 4×9 + 4×9 = 72; the check
        ' digit is 10 minus the last digit 2, giving 8.
        Assert.Equal("5", fm.TXM("20000001"))
        Assert.Equal("8", fm.TXM("99999999"))
        '各位之和以 0 结尾时校验位为 0
        Assert.Equal("0", fm.TXM("10000008"))
    End Sub
End Class
