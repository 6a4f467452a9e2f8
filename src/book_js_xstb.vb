' Shows the newest catalog records from gzxxb in a grid and opens a MARC view for chosen rows.
' Loading the form hides the message panel, sets the default row count to 10 and styles the grid
' through data_load. Clicking Label42 queries that many records, fills the grid and calls
' data_load again to number and format the rows. The row count is picked from ListBox1, which
' PictureBox7 opens. A click in the 详细信息 column reads the control number from hidden column 8 and
' opens book_work_marc.
Imports System.Text
Public Class book_js_xstb
    Dim db As New DataBase
    Dim ts As New Class_ts


    ''' <summary>
    ''' Shows a red WARNING message in Panel4, which stays visible until ok("") hides it.
    ''' </summary>
    Public Sub err(ByVal str As String)

        Label47.Refresh() '避免错误信息的残留  
        Panel4.Visible = True
        Label47.Text = "WARNING:" & Chr(13) & str
        Label47.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' An empty string hides the message panel, which clears any earlier warning; other text is
    ''' shown in blue with a Success prefix.
    ''' </summary>
    Public Sub ok(ByVal str As String)
        Label47.Refresh() '避免错误信息的残留
        If Len(str) = 0 Then
            Panel4.Visible = False
        Else
            Panel4.Visible = True
            Label47.Text = str
            Label47.Text = "Success:" & Chr(13) & str
            Label47.ForeColor = Color.FromArgb(0, 112, 192)
        End If
    End Sub

    Private Sub book_js_xstb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ok("")
        Panel3.Location = New System.Drawing.Point(12, 120)
        ListBox1.Visible = False
        ' Default row count; Label42_Click reads it back with Val.
        Label45.Text = "10"
        data_load()
    End Sub
    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label42.Click
        Dim num As Integer
        DataGridView1.Rows.Clear()
        ' Val keeps only a leading number, so non-numeric text gives 0, "top 0" returns no rows
        ' and the warning is shown.
        num = Val(Label45.Text)
        ' 序号 is a placeholder that data_load overwrites. Status codes other than B2 and ZY give
        ' NULL, which shows as an empty cell.
        Dim sql As String = "select  top " & num & "  序号=0,索取号,正题名,责任者,出版者,出版日期,case 状态 when 'B2' then '编目中' when 'ZY' then '中央库' end  as 状态, 控制号 from gzxxb  order by 控制号 desc "
        Dim readers As DataView = db.RunSelectSQL(sql)
        If readers.Count = 0 Then
            err("查无此图书信息")
            Label6.Text = 0
        End If

        If readers.Count > 0 Then
            Label6.Text = readers.Count

            ok("")
            Dim dr As DataRow
            Dim rowNew As DataGridViewRow
            '插入行并赋值
            For Each dr In readers.Table.Rows
                rowNew = New DataGridViewRow()
                rowNew.CreateCells(DataGridView1)
                ' Query columns 0 to 6 go to grid cells 0 to 6, and cell 7 is left unset.
                rowNew.Cells(0).Value = dr.Item(0).ToString.Trim
                rowNew.Cells(1).Value = dr.Item(1).ToString.Trim
                rowNew.Cells(2).Value = dr.Item(2).ToString.Trim
                rowNew.Cells(3).Value = dr.Item(3).ToString.Trim

                rowNew.Cells(4).Value = dr.Item(4).ToString.Trim
                rowNew.Cells(5).Value = dr.Item(5).ToString.Trim
                rowNew.Cells(6).Value = dr.Item(6).ToString.Trim

                ' The control number goes to hidden column 8, where DataGridView1_CellContentClick
                ' reads it.
                rowNew.Cells(8).Value = dr.Item(7).ToString.Trim

                ' Inserting each row at the top reverses the descending query order. For example,
                ' control numbers 30, 29, 28 end up shown as 28, 29, 30, with the newest last.
                Me.DataGridView1.Rows.Insert(0, rowNew)
                rowNew.MinimumHeight = 45
            Next
        End If

        ' Renumbers the new rows from 1 and reapplies the heights and styles.
        data_load()


    End Sub

    Sub data_load()
        DataGridView1.ClearSelection()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).MinimumHeight = 45
            DataGridView1.Rows(i).Selected = False
            ' Numbers the rows top to bottom, replacing the 0 placeholder from the query.
            DataGridView1.Rows(i).Cells(0).Value = i + 1
        Next


        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("微软雅黑", 14.5!, System.Drawing.GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.White
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.DefaultCellStyle.Font = New System.Drawing.Font("微软雅黑", 14, System.Drawing.GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.Black
        DataGridView1.DefaultCellStyle.BackColor = Color.White
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.White
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

        DataGridView1.GridColor = Color.White
        ' The fixed widths set below override these automatic sizes.
        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False

        DataGridView1.RowHeadersVisible = False

        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(1).Width = 240
        DataGridView1.Columns(2).Width = 450
        DataGridView1.Columns(3).Width = 300
        DataGridView1.Columns(4).Width = 200
        DataGridView1.Columns(5).Width = 180
        DataGridView1.Columns(6).Width = 120
        DataGridView1.Columns(7).Width = 120
        ' Stays hidden but still holds the control number.
        DataGridView1.Columns(8).Visible = False
    End Sub

    Private Sub Label43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ListBox1.Visible = True
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The new count takes effect only on the next Label42 click.
        Label45.Text = ListBox1.SelectedItem
        ListBox1.Visible = False
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        ' Only cells in the column named 详细信息 react. The loop works on the selected rows, not on
        ' the clicked cell.
        If Me.DataGridView1.Columns(e.ColumnIndex).Name = "详细信息" Then
            Dim count As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If count > 0 Then
                For i = 0 To count - 1
                    Dim index As Integer = Me.DataGridView1.SelectedRows(i).Index
                    Dim kzh As String
                    kzh = DataGridView1.Rows(index).Cells(8).Value.ToString.Trim
                    Dim z_marc As String = ts.gzxxb_marc(kzh)

                    ' A result other than "0" is passed to the new form, so each selected row with
                    ' a record opens its own window.
                    Select Case z_marc
                        Case Is <> "0"
                            Dim marc_form As New book_work_marc
                            marc_form.Label2.Text = kzh
                            marc_form.Label3.Text = z_marc
                            marc_form.Show()
                    End Select

                    Select Case z_marc
                        ' "0" means no MARC record. Exit Sub stops the loop, so later selected
                        ' rows are skipped.
                        Case Is = "0"
                            err("该数据无marc记录")
                            Exit Sub
                    End Select
                Next

            End If

        End If
    End Sub

    Private Sub Label43_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label43.Click
        Me.Close()
    End Sub
End Class
