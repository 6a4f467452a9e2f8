' Drives a reader-record search window over the dzxxb table. Text from TextBox1 is matched against
' 读者证号, 读者姓名, 卡号 and 读者单位, and each hit becomes a row in DataGridView1, whose styling and column
' widths load_ini reapplies. The 读者单位 picker fills ListBox1 with distinct unit names and copies
' the choice into TextBox1 for the next search. Deleting walks the selected grid rows, checking
' vjyxxb first, and removes a reader from dzxxb only when no vjyxxb row carries that 读者证号.
' Messages go through err and ok into Label3 on Panel9, and a click in the 修改 column opens
' rfid_dzzh_edit with the chosen card number.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports torlavex.DataBase
Imports System.Text
Public Class book_work_dzzhmain
    ''' <summary>
    ''' Shared by every query in the form; each SQL string is built by concatenation and passed to
    ''' RunSelectSQL or RunDelOrInsSQL.
    ''' </summary>
    Dim db As New DataBase
    Dim ts As New Class_ts
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal: ab'c becomes
    ''' ab''c, which the server reads back as one quote. Every string built from TextBox1 or a grid
    ''' cell goes through it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Always shows Panel9 and writes a red warning into Label3. It never hides the panel, so the
    ''' message stays until ok or another err replaces it.
    ''' </summary>
    Public Sub err(ByVal str As String)
        Label3.Refresh()
        Panel9.Visible = True
        Label3.Text = "WARNING:" & vbCr & str
        Label3.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' An empty string hides Panel9 instead of writing a message, which is how the load and a
    ''' successful search clear an earlier warning. Otherwise the text is shown in blue with a
    ''' success prefix, and the second assignment replaces the first.
    ''' </summary>
    Public Sub ok(ByVal str As String)
        Label3.Refresh()
        If Len(str) = 0 Then
            Panel9.Visible = False
        Else
            Panel9.Visible = True
            Label3.Text = str
            Label3.Text = "Success:" & vbCr & str
            Label3.ForeColor = Color.FromArgb(0, 112, 192)
        End If
    End Sub
    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rfid_dzxxb_faka As New rfid_dzxxb_faka
        rfid_dzxxb_faka.Show()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Label12.Text = "dzzh"
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Label12.Text = "dzdw"
    End Sub

    Private Sub book_work_dzzhmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the controls at fixed pixel positions, so the layout does not follow the window
        ' size.
        PictureBox6.Location = New Point(25, 95)
        PictureBox6.Size = New Point(320, 35)
        Panel6.Location = New Point(12, 130)
        Panel6.Size = New Point(1000, 2)
       
        Panel3.Location = New Point(785, 43)
        Panel3.Size = New Point(200, 83)
        Panel10.Location = New Point(25, 133)
        PictureBox14.Location = New Point(950, 14)
        PictureBox16.Location = New Point(987, 12)
        Panel9.Location = New Point(690, 150)
        Panel9.Size = New Point(280, 76)
        DataGridView1.Location = New Point(33, 244)
        DataGridView1.Size = New Point(956, 455)
        Panel7.Location = New Point(12, 710)
        Panel7.Size = New Point(1000, 2)
        ListBox1.Location = New Point(38, 210)

        Label11.Location = New Point(3, 11)
        Panel2.Location = New Point(3, 33)

        ' The 1=2 condition matches no row, so this view is always empty, and it is not kept.
        Dim strSQL As String = "select * from dzxxb where 1=2"
        db.RunSelectSQL(strSQL)
        ' load_ini indexes Columns(0) through Columns(8), so the grid's columns must already exist
        ' when the form loads.
        load_ini()
        TextBox1.Text = ""
        TextBox1.Focus()
        ListBox1.Visible = False
        ok("")

        ' Label18 starts from ts.number(0); sk_lod later passes the grid's row count instead.
        Label18.Text = ts.number(0)
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clears the grid before checking the text, so an empty search leaves no old rows behind.
        ' Unlike sk_lod, this path neither reports an empty result nor updates Label18.
        DataGridView1.Rows.Clear()
        If Len(TextBox1.Text) = 0 Then
            err("请输入检索条件")

        ElseIf Len(TextBox1.Text) > 0 Then
            ' One term is tried four ways: an exact match on 读者证号, 卡号 or 读者单位, or any 读者姓名
            ' containing it. A single term can therefore return readers that matched through
            ' different columns.
            Dim strSQL As String = "select 读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数 from dzxxb where 读者证号 ='" & SqlText(TextBox1.Text) & "' or 读者姓名 like '%" & SqlText(TextBox1.Text) & "%' or 卡号='" & SqlText(TextBox1.Text) & "' or 读者单位='" & SqlText(TextBox1.Text) & "' order by 读者证号 desc"

            Dim dv As DataView = db.RunSelectSQL(strSQL)
            For Each dr As DataRow In dv.Table.Rows
                Dim dgr As New Windows.Forms.DataGridViewRow
                dgr.CreateCells(DataGridView1)
                dgr.Cells(0).Value = dr(0).ToString.Trim
                dgr.Cells(1).Value = dr(1).ToString.Trim
                dgr.Cells(2).Value = dr(2).ToString.Trim
                dgr.Cells(3).Value = dr(3).ToString.Trim
                dgr.Cells(4).Value = dr(4).ToString.Trim
                dgr.Cells(5).Value = dr(5).ToString.Trim
                dgr.Cells(6).Value = dr(6).ToString.Trim

                ' Rows arrive in descending 读者证号 order and each is inserted at the top, which
                ' reverses them. For example, A3, A2, A1 from the query end up shown as A1, A2,
                ' A3.
                DataGridView1.Rows.Insert(0, dgr)
                dgr.MinimumHeight = 45
                ' Restyles the whole grid after every inserted row; the last call leaves the final
                ' layout.
                load_ini()
            Next
        End If
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel3.Visible = True
        ListBox1.Items.Clear()
        ' Lists each non-empty 读者单位 once, sorted. TextBox1_DoubleClick and PictureBox7_Click run
        ' the same query, but this handler shows Panel3 rather than ListBox1.
        Dim strSQL As String = "select distinct 读者单位 from dzxxb  where 读者单位<>'' order by 读者单位 "
        Dim dv As DataView = db.RunSelectSQL(strSQL)
        For Each dr As DataRow In dv.Table.Rows
            ListBox1.Items.Add(dr(0).ToString.Trim)
        Next
    End Sub

    ''' <summary>
    ''' Sets colours, fonts and header sizes first. The fixed widths come after AutoResizeColumns,
    ''' so they override the automatic ones. Column 3 receives 卡号 from the searches but is hidden.
    ''' Columns 7 and 8 get no data from the searches; only their widths are set here.
    ''' </summary>
    Public Sub load_ini()
        DataGridView1.BackgroundColor = Color.FromArgb(0, 112, 193)
        DataGridView1.BorderStyle = BorderStyle.None
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView1.RowHeadersWidth = 45
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 45
        DataGridView1.EnableHeadersVisualStyles = False
        DataGridView1.ClearSelection()

        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 12, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 193)
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        DataGridView1.DefaultCellStyle.Font = New Font("微软雅黑", 12, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.White
        DataGridView1.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 193)

        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

        DataGridView1.GridColor = Color.White

        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).Width = 150
        DataGridView1.Columns(1).Width = 140
        DataGridView1.Columns(2).Width = 150
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Width = 110
        DataGridView1.Columns(5).Width = 110
        DataGridView1.Columns(6).Width = 110
        DataGridView1.Columns(7).Width = 80
        DataGridView1.Columns(8).Width = 80

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Copying the chosen unit into TextBox1 makes the next search match 读者单位 exactly, which
        ' lists that unit's readers.
        TextBox1.Text = ListBox1.SelectedItem
        ListBox1.Visible = False
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel3.Visible = False
    End Sub


    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Works only on selected rows; with none selected it shows a warning and deletes nothing.
        Dim DeletedRowCount As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If DeletedRowCount = 0 Then

            err("无数据")

        ElseIf DeletedRowCount > 0 Then

            For i As Integer = 0 To DeletedRowCount - 1
                Dim rowIndex As Integer
                rowIndex = DataGridView1.SelectedRows(i).Index
                Dim DeletedDZZH As String = DataGridView1.Rows(rowIndex).Cells(0).Value.ToString.Trim
                ' A reader is deleted only if vjyxxb holds no row with the same 读者证号.
                Dim strSQL As String = "select 读者证号 from vjyxxb where 读者证号='" & SqlText(DeletedDZZH) & "' "
                Dim dv As DataView = db.RunSelectSQL(strSQL)
                If dv.Count = 0 Then
                    Dim strDELSQL = "delete from dzxxb where 读者证号='" & SqlText(DeletedDZZH) & "'"
                    db.RunDelOrInsSQL(strDELSQL)

                    ok("删除成功！")
                End If
                ' The first blocked reader stops the loop. Rows handled before it stay deleted,
                ' later ones are not tried, and the warning replaces any earlier success message.
                ' This handler does not reload the grid.
                If dv.Count > 0 Then
                    err("错误信息：有借阅未还图书不能删除")
                    Exit For
                End If
            Next

        End If
    End Sub


    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub TextBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.DoubleClick
        ListBox1.Visible = True
        ListBox1.Items.Clear()
        Dim strSQL As String = "select distinct 读者单位 from dzxxb  where 读者单位<>'' order by 读者单位 "
        Dim dv As DataView = db.RunSelectSQL(strSQL)
        For Each dr As DataRow In dv.Table.Rows
            ListBox1.Items.Add(dr(0).ToString.Trim)
        Next
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim rfid_dzzh_add As New rfid_dzzh_add
        rfid_dzzh_add.Show()

    End Sub
    ''' <summary>
    ''' Runs the same four-way match as Label16_Click and appends to whatever rows the grid already
    ''' holds, so callers clear DataGridView1 first. No match gives a warning; any match clears the
    ''' message through ok(""). Label18 is then fed the grid's full row count.
    ''' </summary>
    Public Sub sk_lod()
        Dim strSQL As String = "select 读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数 from dzxxb where 读者证号 ='" & SqlText(TextBox1.Text) & "' or 读者姓名 like '%" & SqlText(TextBox1.Text) & "%' or 卡号='" & SqlText(TextBox1.Text) & "' or 读者单位='" & SqlText(TextBox1.Text) & "' order by 读者证号 desc"
        Dim dv As DataView = db.RunSelectSQL(strSQL)
        If dv.Count = 0 Then
            err("错误信息：无检索结果")
        End If
        If dv.Count > 0 Then
            For Each dr As DataRow In dv.Table.Rows
                Dim dgr As New Windows.Forms.DataGridViewRow
                dgr.CreateCells(DataGridView1)
                dgr.Cells(0).Value = dr(0).ToString.Trim
                dgr.Cells(1).Value = dr(1).ToString.Trim
                dgr.Cells(2).Value = dr(2).ToString.Trim
                dgr.Cells(3).Value = dr(3).ToString.Trim
                dgr.Cells(4).Value = dr(4).ToString.Trim
                dgr.Cells(5).Value = dr(5).ToString.Trim
                dgr.Cells(6).Value = dr(6).ToString.Trim

                DataGridView1.Rows.Insert(0, dgr)
                dgr.MinimumHeight = 45
                load_ini()
            Next
            ok("")
        End If
        Label18.Text = ts.number(DataGridView1.RowCount)
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Asks for confirmation once, then applies the same vjyxxb check and stop-at-first-blocked
        ' rule as Label8_Click to every selected row, not only the clicked one.
        If DataGridView1.Columns(e.ColumnIndex).Name = "删除" Then
            Dim dr As String
            dr = MsgBox("您是否确定删除该记录？", vbYesNo)
            If dr = vbYes Then
                Dim DeletedRowCount As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
                For i As Integer = 0 To DeletedRowCount - 1
                    Dim rowIndex As Integer
                    rowIndex = DataGridView1.SelectedRows(i).Index
                    Dim DeletedDZZH As String = DataGridView1.Rows(rowIndex).Cells(0).Value.ToString.Trim
                    Dim strSQL As String = "select 读者证号 from vjyxxb where 读者证号='" & SqlText(DeletedDZZH) & "' "
                    Dim dv As DataView = db.RunSelectSQL(strSQL)
                    If dv.Count = 0 Then
                        Dim strDELSQL = "delete from dzxxb where 读者证号='" & SqlText(DeletedDZZH) & "'"
                        db.RunDelOrInsSQL(strDELSQL)
                        ok("删除成功！")
                    End If
                    If dv.Count > 0 Then
                        err("有借阅未还图书不能删除")
                        Exit For
                    End If
                Next
                ' Once every selected row is read, reloads the grid with the same search text, so
                ' the deleted readers disappear and the count is updated; the message above stays.
                Dim message As String = Label3.Text
                ' sk_lod ends by calling ok("") or err, either of which would hide or overwrite
                ' the delete result, so Label3 is saved first. For example, deleting the only
                ' reader that matched makes sk_lod warn of no results, and the restore puts back
                ' the success text and its blue colour.
                Dim colour As Color = Label3.ForeColor
                DataGridView1.Rows.Clear()
                sk_lod()
                Label3.Text = message
                Label3.ForeColor = colour
                ' Forced visible because ok("") inside sk_lod may have hidden the panel.
                Panel9.Visible = True

            Else
                Exit Sub
            End If
        End If
        ' Opens one rfid_dzzh_edit window for each selected row and hands it that row's 读者证号
        ' through Label7.
        If DataGridView1.Columns(e.ColumnIndex).Name = "修改" Then
            Dim SelectedRowCount As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
            For i As Integer = 0 To SelectedRowCount - 1
                Dim rowIndex As Integer
                rowIndex = DataGridView1.SelectedRows(i).Index
                Dim SelectedDZZH As String = DataGridView1.Rows(rowIndex).Cells(0).Value.ToString.Trim
                Dim rfid_dzzh_edit As New rfid_dzzh_edit
                rfid_dzzh_edit.Label7.Text = SelectedDZZH
                rfid_dzzh_edit.Show()
            Next
        End If

    End Sub
  
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Clearing first is needed because sk_lod appends rows; empty text then only shows a
        ' warning and leaves the grid empty.
        DataGridView1.Rows.Clear()
        If Len(TextBox1.Text) = 0 Then
            err("错误信息：请输入检索条件")
        End If
        If Len(TextBox1.Text) > 0 Then
            sk_lod()
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click

        Dim rfid_dzzh_add As New rfid_dzzh_add
        rfid_dzzh_add.Show()

    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ' Fills ListBox1 with the same unit list as TextBox1_DoubleClick and makes it visible for
        ' picking.
        ListBox1.Visible = True
        ListBox1.Items.Clear()
        Dim strSQL As String = "select distinct 读者单位 from dzxxb  where 读者单位<>'' order by 读者单位 "
        Dim dv As DataView = db.RunSelectSQL(strSQL)
        For Each dr As DataRow In dv.Table.Rows
            ListBox1.Items.Add(dr(0).ToString.Trim)
        Next
    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        Me.Close()
    End Sub
End Class
