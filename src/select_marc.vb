''' <summary>
''' 选择MARC: opens a MARC data file (ISO 2709, code page 936), lists its records with the one
''' whose ISBN is in Label3 first, and puts the chosen record on the clipboard as marciso.marc_text
''' lines, which book_bm's Marc数据添加 reads back.
''' </summary>
Public Class select_marc
    Dim marc As New marciso
    Dim records As New List(Of String)

    '打开文件
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            load_file(OpenFileDialog1.FileName)
        End If
    End Sub

    Sub load_file(ByVal file As String)
        records.Clear()
        ListBox1.Items.Clear()
        Dim isbn As String = Label3.Text.Replace("-", "").Trim
        For Each record As String In IO.File.ReadAllText(file, System.Text.Encoding.GetEncoding(936)).Split(Chr(29))
            record = record.TrimStart()
            If record = "" Then Continue For
            Dim a() As String = marc.marc_w(marc.marc_text(record))
            '与所编图书 ISBN 相同的记录排在最前
            Dim at As Integer = If(isbn <> "" And a(0).Replace("-", "") = isbn, 0, records.Count)
            records.Insert(at, record)
            ListBox1.Items.Insert(at, a(0) & "  " & a(3) & "  " & a(7))
        Next
        Label6.Text = "共 " & records.Count & " 条记录"
    End Sub

    '确定：选中的记录放入剪贴板
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        If ListBox1.SelectedIndex < 0 Then
            Label6.Text = "请选择一条记录"
        Else
            Clipboard.SetText(marc.marc_text(records(ListBox1.SelectedIndex)))
            Me.Close()
        End If
    End Sub

    '关闭
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Me.Close()
    End Sub
End Class
