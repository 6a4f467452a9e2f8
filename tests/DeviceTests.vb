Imports System.Text
''' <summary>
''' The project's device declarations over the stand-ins in stubs/: an ISO 15693 tag, the IC-card
''' reader, the receipt printer and the RFID library's data node.
''' </summary>
Public Class DeviceTests
    <Fact>
    Sub TagFieldWrittenReadsBack()
        ' Each of the seven field names is written through rfid_iso15693_write and must read back
        ' unchanged through rfid_iso15693_read. Both calls take zero handles.
        Dim w As New rfid_iso15693_write, r As New rfid_iso15693_read
        Dim values As New Dictionary(Of String, String) From {
            {"txmh", "20000001"}, {"list", "A1"}, {"ltem", "1"}, {"mk", "MK"}, {"wxlx", "01"}, {"gc", "TSG"}, {"ssh", "I242/3"}}
        For Each v In values
            w.Iso_Write(UIntPtr.Zero, UIntPtr.Zero, v.Value, v.Key)
        Next
        For Each v In values
            Assert.Equal(v.Value, r.Iso_read(UIntPtr.Zero, UIntPtr.Zero, v.Key))
        Next
        '未知字段不写也不读
        w.Iso_Write(UIntPtr.Zero, UIntPtr.Zero, "X", "other")
        ' An unknown field name is neither stored nor returned, and writing it leaves txmh as it
        ' was.
        Assert.Equal("", r.Iso_read(UIntPtr.Zero, UIntPtr.Zero, "other"))
        Assert.Equal("20000001", r.Iso_read(UIntPtr.Zero, UIntPtr.Zero, "txmh"))
    End Sub

    <Fact>
    Sub IcCardSerialRead()
        ' MWRF32_CARD supplies the serial that a card read reports, and Class_ick_dll and ic_dll
        ' must both return it. rf_card answers 0 with a card present and 1 without.
        Environment.SetEnvironmentVariable("MWRF32_CARD", "305419896")
        Dim snr As UInt64
        Dim dev As Integer = Class_ick_dll.rf_init(0, 9600)
        Assert.Equal(0S, Class_ick_dll.rf_card(dev, "1"c, snr))
        Assert.Equal(305419896UL, snr)
        snr = 0
        Assert.Equal(0, ic_dll.rf_anticoll(dev, "0"c, snr))
        Assert.Equal(305419896UL, snr)
        Assert.Equal(0, ic_dll.rf_halt(dev))
        Assert.Equal(0, Class_ick_dll.rf_exit(dev))
        '读卡器上无卡
        Environment.SetEnvironmentVariable("MWRF32_CARD", Nothing)
        dev = ic_dll.rf_init(0, 9600)
        Assert.Equal(1S, ic_dll.rf_card(dev, "1"c, snr))
        ic_dll.rf_exit(dev)
    End Sub

    <Fact>
    Sub ReceiptPrinted()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        ' REGOMPT_OUTPUT names the file that printer output goes to. PrintLF(2) adds two line
        ' feeds, CutPaper adds a cut marker line, and once the printer is closed the status reads
        ' -1.
        Environment.SetEnvironmentVariable("REGOMPT_OUTPUT", file)
        Assert.Equal(0, ASCII_OpenPrinter(1))
        Assert.Equal(0, ASCII_GetPrintStatus())
        ASCII_SendString("借书凭条 No.1")
        ASCII_PrintLF(2)
        ASCII_CutPaper(True, False)
        ASCII_ClosePrinter()
        Assert.Equal("借书凭条 No.1" & vbLf & vbLf & "-------- cut --------" & vbLf, IO.File.ReadAllText(file))
        Assert.Equal(-1, ASCII_GetPrintStatus())
    End Sub

    <Fact>
    Sub DataNodeLibraryVersion()
        Dim buf As New StringBuilder(64)
        ' The returned count must equal the length of the version text written into the
        ' 64-character buffer.
        Dim n As UInt32 = DNODE_GetLibVersion(buf, 64)
        Assert.NotEqual("", buf.ToString())
        Assert.Equal(CUInt(buf.Length), n)
    End Sub
End Class
