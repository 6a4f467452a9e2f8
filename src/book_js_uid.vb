' A Windows Forms window that searches book records, lists the matches in a grid and opens a
' detail window for chosen rows. On load it positions two controls, styles the grid, then calls
' sel with the field name from Label1 and the search text from Label2, while Label3 selects the
' query mode. A click in the "详细信息" column takes each selected row's hidden key from column 0 and
' passes it to ts.wxxxb_marc. The result of that call decides whether a book_work_marc window
' opens.
Imports System.Data.OleDb

Public Class book_js_uid
    Dim db As New DataBase
    Dim ts As New Class_ts
    Private Sub book_js_uid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label46.Location = New System.Drawing.Point(18, 39)
        Panel3.Location = New System.Drawing.Point(12, 120)
        ' Styling runs before sel adds any rows, so this pass only touches rows already in the
        ' grid. Rows added later get their height from sel.
        data_load()
        Call sel(Label1.Text, Label2.Text)

        DataGridView1.ClearSelection()
    End Sub

    Sub data_load()

        DataGridView1.ClearSelection()
        ' Each existing row gets centred text, a blue background and a 50-pixel minimum height,
        ' and is deselected.
        For i As Integer = 0 To 0 + DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
            DataGridView1.Rows(i).MinimumHeight = 50
            DataGridView1.Rows(i).Selected = False
        Next
        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 14.5, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '设置列名的前景色为Color.White

        DataGridView1.DefaultCellStyle.Font = New Font("微软雅黑", 14, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.White
        DataGridView1.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView1.GridColor = Color.White

        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        ' These column indexes require at least six columns, or an ArgumentOutOfRangeException is
        ' thrown. Column 0 holds the control number, which stays hidden but is still read on
        ' click.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 260
        DataGridView1.Columns(2).Width = 450
        DataGridView1.Columns(3).Width = 300
        DataGridView1.Columns(4).Width = 200
        DataGridView1.Columns(5).Width = 200

    End Sub

    Sub sel(ByVal a As String, ByVal b As String)
        Dim dta As DataView
        Dim sql As String = ""
        ' In mode "0" a record matches only if its control number also appears in tmxxb.
        If Label3.Text = "0" Then
            ' The column name goes through QuoteColumn, and each single quote in the search text
            ' is doubled. The like '%…%' pattern matches the text anywhere in the field.
            sql = "select 控制号,索取号,正题名,责任者,出版日期 FROM wxxxb WHERE 控制号 in (select 控制号 from tmxxb) and " + QuoteColumn(a) + " like '%" + Replace(b, "'", "''") + "%' order by 标识列"
        End If

        If Label3.Text = "1" Then
            ' Mode "1" narrows mode "0" by also requiring a joined rfid_uid row with the same
            ' barcode and a non-empty list_box.
            sql = "select 控制号,索取号,正题名,责任者,出版日期 FROM wxxxb WHERE 控制号 in (select a.控制号 from tmxxb a, rfid_uid b  where a.条形码=b.txm and b.list_box<>'' ) and " + QuoteColumn(a) + " like '%" + Replace(b, "'", "''") + "%' order by 标识列"
        End If

        dta = db.RunSelectSQL(sql)

        If dta.Count = 0 Then
            Me.Label5.Text = "查无此图书信息"
            Me.Label6.Text = 0
        End If

        If dta.Count > 0 Then

            ' Label6 shows the match count, which is 0 when nothing is found.
            Me.Label6.Text = dta.Count
            For Each dr As DataRow In dta.Table.Rows
                Dim r_read As New DataGridViewRow
                r_read.CreateCells(Me.DataGridView1)
                r_read.Cells(0).Value = dr.Item(0).ToString.Trim
                r_read.Cells(1).Value = dr.Item(1).ToString.Trim
                r_read.Cells(2).Value = dr.Item(2).ToString.Trim
                r_read.Cells(3).Value = dr.Item(3).ToString.Trim
                r_read.Cells(4).Value = dr.Item(4).ToString.Trim
                ' Each row is inserted at index 0, so the grid shows the results in reverse of the
                ' 标识列 order.
                Me.DataGridView1.Rows.Insert(0, r_read)
                r_read.MinimumHeight = 50
            Next

        End If

    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If DataGridView1.Columns(e.ColumnIndex).Name = "详细信息" Then
            ' The rows acted on are the selected rows, not the clicked one, so several selected
            ' rows open several windows.
            Dim a As Integer = Me.DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If a > 0 Then
                For i As Integer = 0 To 0 + a - 1
                    Dim c As Integer = DataGridView1.SelectedRows(i).Index
                    Dim kzh, z_marc As String

                    kzh = Me.DataGridView1.Rows(c).Cells(0).Value.ToString.Trim

                    '中文图书
                    z_marc = ts.wxxxb_marc(kzh)

                    Select Case z_marc
                        Case Is <> "0" '判断控制号是否存在
                            Dim mh_ts As New book_work_marc
                            mh_ts.Label2.Text = kzh
                            mh_ts.Label3.Text = z_marc
                            mh_ts.Show()
                    End Select
                    ' A "0" result stops the loop, and any remaining selected rows are skipped.
                    If z_marc = "0" Then
                        Exit Sub
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wraps a column name in brackets so it can go into SQL. Null becomes "[]", an already
    ''' bracketed "[x]" becomes "[x]", and "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Function QuoteColumn(ByVal name As String) As String
        Dim n As String = If(name, "").Trim
        If n.StartsWith("[") AndAlso n.EndsWith("]") AndAlso n.Length >= 2 Then
            n = n.Substring(1, n.Length - 2)
        End If
        Return "[" + n.Replace("]", "]]") + "]"
    End Function

    ''' <summary>
    ''' Clicking Label43 closes this window.
    ''' </summary>
    Private Sub Label43_Click(sender As Object, e As EventArgs) Handles Label43.Click
        Me.Close()
    End Sub


End Class
