' Shows loan and return statistics in four read-only grids and in a seven-day bar chart made of
' labels. Each clickable label runs one T-SQL query through the shared db object, clears its grid,
' fills the grid row by row, and then reapplies that grid's styling through the matching data_load
' method. The monthly reports use a range from the first to the last day of the current month. The
' seven-day report also reads its filled grid back and passes each row to one of st1 to st7, which
' size and place a pair of labels as bars. Load styles all four grids before any data arrives.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.OleDb
Public Class lt_lttj
#Region "变量定义"
    ''' <summary>
    ''' Every report handler uses this. RunSelectSQL returns a DataView, and the handlers test its
    ''' Count but then walk dt.Table.Rows, the underlying table, so any sort or filter on the view
    ''' has no effect on what reaches the grid.
    ''' </summary>
    Dim db As New DataBase()
#End Region

    ''' <summary>
    ''' Styling runs first, so the grids already have their colours, fonts and fixed column widths
    ''' before any report is clicked. Each data_load sets column widths by index, so the designer
    ''' must already have created those columns.
    ''' </summary>
    Private Sub lt_lttj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        data_load()
        data_load2()
        data_load3()
        data_load4()
        ' Both labels are set only once, here. The monthly handlers take their own month from Now
        ' each time they are clicked.
        Label7.Text = Format(Now, "yyyy-MM")
        Label8.Text = Format(Now, "yyyy-MM")
    End Sub

    Private Sub Label43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label43.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lists every title lent in the current month with its loan count. It groups by 控制号 and takes
    ''' max() of the title and author text, so each group yields exactly one row.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim dt As DataView
        ' DataGridView3 is also filled by the seven-day report, so clearing it first keeps rows
        ' from either report from mixing with the new list.
        DataGridView3.Rows.Clear()
        ' The range runs from the 1st at 00:00:00 to the month's last moment.
        ' Both ends are sent as text and compared by the server.
        Dim date1 As String = Format(Now, "yyyy-MM-01 00:00:00")
        ' Day 0 of the next month is the last day of this month. In December, Month + 1 is 13,
        ' which DateSerial rolls into January of the next year, so day 0 still gives the 31st. The
        ' .997 ending is the last value a SQL Server datetime can hold before midnight, because
        ' .999 would round up to the next day.
        Dim date2 As String = Format(DateSerial(Now.Year, Now.Month + 1, 0), "yyyy-MM-dd 23:59:59.997")

        Dim sql As String = "select   ltrim(rtrim(max(wxxxb.正题名)))  as 正题名  ,  max(wxxxb.责任者) as 责任者 ,   count(ltxxb.读者证号) as 流通次数 from wxxxb,vltxxb ltxxb  where ltxxb.借出时刻>= '" & date1 & "' AND ltxxb.借出时刻<= '" & date2 & "' and  ltxxb.条形码 in (SELECT 条形码 from  tmxxb) and   ltxxb.控制号=wxxxb.控制号 group by ltxxb.控制号 having count(ltxxb.读者证号) >= 1 order by 流通次数 "
        ' Only loans whose 条形码 also appears in tmxxb are counted, and the join on 控制号 drops loans
        ' that have no wxxxb row. The query sorts by 流通次数 ascending.
        dt = db.RunSelectSQL(sql)
        If dt.Count > 0 Then
            For Each dr As DataRow In dt.Table.Rows
                Dim dvr As New DataGridViewRow
                ' CreateCells builds one cell for each column already defined on the grid, so the
                ' Cells indexes below must stay within that column count.
                dvr.CreateCells(DataGridView3)
                ' A DBNull value turns into an empty string through ToString, so a null field
                ' shows as a blank cell.
                dvr.Cells(0).Value = dr.Item(0).ToString.Trim
                dvr.Cells(1).Value = dr.Item(1).ToString.Trim
                dvr.Cells(2).Value = dr.Item(2).ToString.Trim
                ' Inserting at index 0 puts each row above the ones before it, so the grid
                ' reverses the query order. Query rows with counts 1, 3, 5 end up in the grid as
                ' 5, 3, 1, with the most-lent title on top.
                DataGridView3.Rows.Insert(0, dvr)
                dvr.MinimumHeight = 45
            Next
        End If
        ' Running data_load3 again after filling clears any selection the new rows picked up and
        ' reapplies the fixed column widths.
        data_load3()
    End Sub

    ''' <summary>
    ''' Daily totals over the whole loan table, with no date range. Because the returns side is LEFT
    ''' JOINed onto the loan days, a day that has returns but no loans gets no row at all.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        Dim dt As DataView
        DataGridView4.Rows.Clear()

        ' There is no ORDER BY, so the grid shows the server's row order reversed. 借阅人数 counts
        ' distinct readers per day, and 借阅册数 includes renewals. Returns are counted by the day of
        ' 归还时刻, and a day with loans but no returns shows 0.
        Dim sql As String = "SELECT  a.日期,a.借阅人数,a.借阅册数,ISNULL(b.归还人数,0),ISNULL(b.归还册数,0) FROM (SELECT CONVERT(varchar(100), 借出时刻, 23) AS 日期, ISNULL(count (distinct 读者证号),0) as 借阅人数, ISNULL(count(标识列),0)+ISNULL(SUM(续借次数),0) as 借阅册数 FROM vltxxb GROUP BY CONVERT(varchar(100), 借出时刻, 23)) A LEFT JOIN (SELECT CONVERT(varchar(100), 归还时刻, 23) AS 日期 ,ISNULL(count (distinct 读者证号),0) as 归还人数,ISNULL(COUNT(标识列), 0) AS 归还册数 FROM vltxxb GROUP BY CONVERT(varchar(100), 归还时刻, 23)) B ON a.日期=b.日期"
        dt = db.RunSelectSQL(sql)
        If dt.Count > 0 Then
            For Each dr As DataRow In dt.Table.Rows
                Dim dvr As New DataGridViewRow
                dvr.CreateCells(DataGridView4)
                dvr.Cells(0).Value = dr.Item(0).ToString.Trim
                dvr.Cells(1).Value = dr.Item(1).ToString.Trim
                dvr.Cells(2).Value = dr.Item(2).ToString.Trim
                dvr.Cells(3).Value = dr.Item(3).ToString.Trim
                dvr.Cells(4).Value = dr.Item(4).ToString.Trim
                DataGridView4.Rows.Insert(0, dvr)
                dvr.MinimumHeight = 45
            Next
        End If

        data_load4()
    End Sub

    ''' <summary>
    ''' Loan counts per subject category for the current month, using the same month range as
    ''' Label2_Click. The joins also require the loan's reader to exist in dzxxb and its 控制号 to
    ''' exist in wxxxb.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim dt As DataView
        DataGridView2.Rows.Clear()
        Dim date1 As String = Format(Now, "yyyy-MM-01 00:00:00")
        Dim date2 As String = Format(DateSerial(Now.Year, Now.Month + 1, 0), "yyyy-MM-dd 23:59:59.997")

        ' Rows are grouped by category, so each category appears on one row.
        ' A loan counts under every range whose 起始分类号 to 中止分类号 contains its 索取号. Loans with 控制号 of
        ' 0 or less are left out.
        Dim sql As String = "  select rtrim(a.类目代码) +a.类目名称  as 类目名称 ,count(b.标识列) as 册数  from xklmb a,vltxxb b,dzxxb c,wxxxb d   where b.读者证号 = c.读者证号 and b.控制号= d.控制号 and d.索取号 between a.起始分类号 and a.中止分类号 AND b.控制号>0 and  b.借出时刻  between '" & date1 & "'  and '" & date2 & "'      group by  rtrim(a.类目代码) +a.类目名称 order by 1,2"
        ' The category label is 类目代码 with trailing spaces removed, followed by 类目名称. ORDER BY 1,2
        ' sorts ascending by that label, and the insert at 0 below shows the labels in descending
        ' order.
        dt = db.RunSelectSQL(sql)
        If dt.Count > 0 Then
            For Each dr As DataRow In dt.Table.Rows
                Dim dvr As New DataGridViewRow
                dvr.CreateCells(DataGridView2)
                dvr.Cells(0).Value = dr.Item(0).ToString.Trim
                dvr.Cells(1).Value = dr.Item(1).ToString.Trim
                DataGridView2.Rows.Insert(0, dvr)
                dvr.MinimumHeight = 45
            Next
        End If
        data_load2()
    End Sub

    ''' <summary>
    ''' Loan counts per 读者单位 for the current month. A loan counts only when its reader has a dzxxb
    ''' row and its 控制号 has a wxxxb row. Readers with a null 读者单位 form one group, shown as an empty
    ''' cell.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Dim dt As DataView
        DataGridView1.Rows.Clear()
        Dim date1 As String = Format(Now, "yyyy-MM-01 00:00:00")
        Dim date2 As String = Format(DateSerial(Now.Year, Now.Month + 1, 0), "yyyy-MM-dd 23:59:59.997")

        Dim sql As String = "  select  c.读者单位,count(b.标识列) as 册数 from vltxxb b,dzxxb c,wxxxb d   where b.读者证号 = c.读者证号 and b.控制号   = d.控制号 and   b.借出时刻 between '" & date1 & "'  and '" & date2 & "'      group by c.读者单位 order by 1,2"
        dt = db.RunSelectSQL(sql)
        If dt.Count > 0 Then
            For Each dr As DataRow In dt.Table.Rows
                Dim dvr As New DataGridViewRow
                dvr.CreateCells(DataGridView1)
                dvr.Cells(0).Value = dr.Item(0).ToString.Trim
                dvr.Cells(1).Value = dr.Item(1).ToString.Trim
                ' As with the other reports, the insert at 0 turns the query's ascending order
                ' into descending order in the grid.
                DataGridView1.Rows.Insert(0, dvr)
                dvr.MinimumHeight = 45
            Next
        End If
        data_load()
    End Sub

    ''' <summary>
    ''' Gives DataGridView4 white text on blue, 45-pixel column headers, no row headers and no
    ''' new-row placeholder, and fixes five column widths. Columns(4) throws
    ''' ArgumentOutOfRangeException if the grid has fewer than five columns.
    ''' </summary>
    Public Sub data_load4()
        DataGridView4.ClearSelection()
        DataGridView4.BackgroundColor = Color.FromArgb(0, 112, 192)
        DataGridView4.BorderStyle = BorderStyle.None
        DataGridView4.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView4.RowHeadersWidth = 45
        DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView4.ColumnHeadersHeight = 45
        DataGridView4.EnableHeadersVisualStyles = False
        DataGridView4.ClearSelection()

        DataGridView4.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 12, GraphicsUnit.Point)
        DataGridView4.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView4.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView4.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView4.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        DataGridView4.DefaultCellStyle.Font = New Font("微软雅黑", 12, GraphicsUnit.Point)
        DataGridView4.DefaultCellStyle.ForeColor = Color.White
        DataGridView4.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView4.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView4.GridColor = Color.White

        ' The fixed widths set below replace these auto-sized widths for the listed columns.
        DataGridView4.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView4.ReadOnly = True
        DataGridView4.AllowUserToAddRows = False
        DataGridView4.RowHeadersVisible = False

        DataGridView4.Columns(0).Width = 200
        DataGridView4.Columns(1).Width = 120
        DataGridView4.Columns(2).Width = 180
        DataGridView4.Columns(3).Width = 120
        DataGridView4.Columns(4).Width = 180
    End Sub

    ''' <summary>
    ''' Uses the same styling as data_load4, but at 14 point with three column widths. It serves
    ''' both the monthly title list and the seven-day report, which share DataGridView3.
    ''' </summary>
    Public Sub data_load3()
        DataGridView3.ClearSelection()
        DataGridView3.BackgroundColor = Color.FromArgb(0, 112, 192)
        DataGridView3.BorderStyle = BorderStyle.None
        DataGridView3.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView3.RowHeadersWidth = 45
        DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView3.ColumnHeadersHeight = 45
        DataGridView3.EnableHeadersVisualStyles = False
        DataGridView3.ClearSelection()

        DataGridView3.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 14, GraphicsUnit.Point)
        DataGridView3.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView3.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView3.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView3.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        DataGridView3.DefaultCellStyle.Font = New Font("微软雅黑", 14, GraphicsUnit.Point)
        DataGridView3.DefaultCellStyle.ForeColor = Color.White
        DataGridView3.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView3.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView3.GridColor = Color.White


        DataGridView3.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView3.ReadOnly = True
        ' With the placeholder row turned off, RowCount equals the number of data rows, and
        ' Label26_Click depends on that when it picks how many bars to draw.
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.RowHeadersVisible = False

        DataGridView3.Columns(0).Width = 400
        DataGridView3.Columns(1).Width = 220
        DataGridView3.Columns(2).Width = 120
    End Sub

    ''' <summary>
    ''' Styles DataGridView1, the per-unit grid, at 12 point with two column widths.
    ''' </summary>
    Public Sub data_load()
        DataGridView1.BackgroundColor = Color.FromArgb(0, 112, 192)
        DataGridView1.BorderStyle = BorderStyle.None
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView1.RowHeadersWidth = 45
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 45
        DataGridView1.EnableHeadersVisualStyles = False
        DataGridView1.ClearSelection()

        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 12, GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        DataGridView1.DefaultCellStyle.Font = New Font("微软雅黑", 12, GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.White
        DataGridView1.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView1.GridColor = Color.White

        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False

        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' Styles DataGridView2, the per-category grid, at 14 point. Its header text uses Color.Wheat
    ''' while its cell text is white.
    ''' </summary>
    Public Sub data_load2()
        DataGridView2.ClearSelection()
        DataGridView2.BackgroundColor = Color.FromArgb(0, 112, 192)
        DataGridView2.BorderStyle = BorderStyle.None
        DataGridView2.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView2.RowHeadersWidth = 45
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 45
        DataGridView2.EnableHeadersVisualStyles = False
        DataGridView2.ClearSelection()

        DataGridView2.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 14, GraphicsUnit.Point)
        DataGridView2.ColumnHeadersDefaultCellStyle.ForeColor = Color.Wheat
        DataGridView2.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        DataGridView2.DefaultCellStyle.Font = New Font("微软雅黑", 14, GraphicsUnit.Point)
        DataGridView2.DefaultCellStyle.ForeColor = Color.White
        DataGridView2.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 192)
        DataGridView2.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView2.GridColor = Color.White

        DataGridView2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView2.ReadOnly = True
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.RowHeadersVisible = False

        DataGridView2.Columns(0).Width = 200
        DataGridView2.Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' Fills DataGridView3 with up to seven days of borrowed and returned counts, then draws each
    ''' day as a pair of label bars.
    ''' </summary>
    Private Sub Label26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.Click
        Dim dt As DataView
        ' The title list also fills this grid, so it is cleared before the daily rows go in.
        DataGridView3.Rows.Clear()

        ' Loans are grouped by the calendar day of 借出时刻 and returns by that of 归还时刻; style 23
        ' yields yyyy-mm-dd text, which also sorts correctly with DESC. The borrowed figure adds
        ' 续借次数 to the number of loan rows. TOP 7 with DESC keeps the seven latest days that have
        ' any loan, so days without loans take no slot.
        Dim sql As String = "SELECT top 7 a.日期,a.借阅册数,ISNULL(b.归还册数,0) FROM (SELECT CONVERT(varchar(100), 借出时刻, 23) AS 日期,  ISNULL(count(标识列),0)+ISNULL(SUM(续借次数),0) as 借阅册数 FROM vltxxb GROUP BY CONVERT(varchar(100), 借出时刻, 23)) A LEFT JOIN (SELECT CONVERT(varchar(100), 归还时刻, 23) AS 日期, ISNULL(COUNT(标识列), 0) AS 归还册数 FROM vltxxb  GROUP BY CONVERT(varchar(100), 归还时刻, 23)) B ON a.日期=b.日期 order by a.日期  DESC"
        dt = db.RunSelectSQL(sql)
        ' Rows arrive newest day first. Inserting each one at 0 leaves the oldest of the seven
        ' days in row 0 and the newest in the last row.
        If dt.Count > 0 Then
            For Each dr As DataRow In dt.Table.Rows
                Dim dvr As New DataGridViewRow
                dvr.CreateCells(DataGridView3)
                dvr.Cells(0).Value = dr.Item(0).ToString.Trim
                dvr.Cells(1).Value = dr.Item(1).ToString.Trim
                dvr.Cells(2).Value = dr.Item(2).ToString.Trim
                DataGridView3.Rows.Insert(0, dvr)
                dvr.MinimumHeight = 45
            Next
        End If
        ' data_load3 runs before RowCount is read because it turns off AllowUserToAddRows, which
        ' keeps RowCount equal to the number of days returned.
        data_load3()
        Dim a As Integer = DataGridView3.RowCount
        ' Each branch passes rows 0 to a-1 to st1 through st_a in turn, so with 0 rows nothing is
        ' drawn. For a = 3, row 0 (the oldest day) goes to st1 at x 730 and row 2 (the newest)
        ' goes to st3 at x 505, so newer days are drawn further left. Val turns cell text into a
        ' Double, which VB then converts to the Integer and String parameters.
        If a = 1 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
        End If
        If a = 2 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
        End If
        If a = 3 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
            st3(DataGridView3.Rows(2).Cells(0).Value, Val(DataGridView3.Rows(2).Cells(1).Value), Val(DataGridView3.Rows(2).Cells(2).Value))
        End If
        If a = 4 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
            st3(DataGridView3.Rows(2).Cells(0).Value, Val(DataGridView3.Rows(2).Cells(1).Value), Val(DataGridView3.Rows(2).Cells(2).Value))
            st4(DataGridView3.Rows(3).Cells(0).Value, Val(DataGridView3.Rows(3).Cells(1).Value), Val(DataGridView3.Rows(3).Cells(2).Value))
        End If
        If a = 5 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
            st3(DataGridView3.Rows(2).Cells(0).Value, Val(DataGridView3.Rows(2).Cells(1).Value), Val(DataGridView3.Rows(2).Cells(2).Value))
            st4(DataGridView3.Rows(3).Cells(0).Value, Val(DataGridView3.Rows(3).Cells(1).Value), Val(DataGridView3.Rows(3).Cells(2).Value))
            st5(DataGridView3.Rows(4).Cells(0).Value, Val(DataGridView3.Rows(4).Cells(1).Value), Val(DataGridView3.Rows(4).Cells(2).Value))
        End If
        If a = 6 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
            st3(DataGridView3.Rows(2).Cells(0).Value, Val(DataGridView3.Rows(2).Cells(1).Value), Val(DataGridView3.Rows(2).Cells(2).Value))
            st4(DataGridView3.Rows(3).Cells(0).Value, Val(DataGridView3.Rows(3).Cells(1).Value), Val(DataGridView3.Rows(3).Cells(2).Value))
            st5(DataGridView3.Rows(4).Cells(0).Value, Val(DataGridView3.Rows(4).Cells(1).Value), Val(DataGridView3.Rows(4).Cells(2).Value))
            st6(DataGridView3.Rows(5).Cells(0).Value, Val(DataGridView3.Rows(5).Cells(1).Value), Val(DataGridView3.Rows(5).Cells(2).Value))
        End If
        If a = 7 Then
            st1(DataGridView3.Rows(0).Cells(0).Value, Val(DataGridView3.Rows(0).Cells(1).Value), Val(DataGridView3.Rows(0).Cells(2).Value))
            st2(DataGridView3.Rows(1).Cells(0).Value, Val(DataGridView3.Rows(1).Cells(1).Value), Val(DataGridView3.Rows(1).Cells(2).Value))
            st3(DataGridView3.Rows(2).Cells(0).Value, Val(DataGridView3.Rows(2).Cells(1).Value), Val(DataGridView3.Rows(2).Cells(2).Value))
            st4(DataGridView3.Rows(3).Cells(0).Value, Val(DataGridView3.Rows(3).Cells(1).Value), Val(DataGridView3.Rows(3).Cells(2).Value))
            st5(DataGridView3.Rows(4).Cells(0).Value, Val(DataGridView3.Rows(4).Cells(1).Value), Val(DataGridView3.Rows(4).Cells(2).Value))
            st6(DataGridView3.Rows(5).Cells(0).Value, Val(DataGridView3.Rows(5).Cells(1).Value), Val(DataGridView3.Rows(5).Cells(2).Value))
            st7(DataGridView3.Rows(6).Cells(0).Value, Val(DataGridView3.Rows(6).Cells(1).Value), Val(DataGridView3.Rows(6).Cells(2).Value))
        End If
    End Sub

    ''' <summary>
    ''' Draws one day as two bars, each 40 pixels wide with its bottom edge fixed at y 300: borrowed
    ''' at x 730 and returned at x 770. The text is set before scaling, so the labels show the raw
    ''' counts. Height is the count times 5, so 12 gives a 60-pixel bar whose top sits at 300 - 60 =
    ''' 240.
    ''' </summary>
    Sub st1(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label20.Visible = True
        Label21.Visible = True
        Label23.Visible = True


        Label20.Text = d1
        Label21.Text = a
        Label23.Text = b

        a = a * 5
        ' b is a String, so b * 5 converts it to a number and stores the product back as text, for
        ' example "4" becomes "20". The Size assignment then converts that text to an Integer.
        b = b * 5

        ' The Point is converted to a Size, with width 40 and height equal to the scaled count.
        ' The Location below then moves the label up by that height so the bar's bottom stays on y
        ' 300.
        Label21.Size = New System.Drawing.Point(40, a)
        Label21.Location = New Point(730, 300 - a)

        Label23.Size = New System.Drawing.Point(40, b)
        Label23.Location = New Point(770, 300 - b)
    End Sub
    ''' <summary>
    ''' Works the same way as st1 but for grid row 1, one slot to the left: bars at x 620 and 660,
    ''' with the date in Label14.
    ''' </summary>
    Sub st2(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label14.Visible = True
        Label24.Visible = True
        Label25.Visible = True


        Label14.Text = d1
        Label24.Text = a
        Label25.Text = b

        a = a * 5
        b = b * 5

        Label24.Size = New System.Drawing.Point(40, a)
        Label24.Location = New Point(620, 300 - a)

        Label25.Size = New System.Drawing.Point(40, b)
        Label25.Location = New Point(660, 300 - b)
    End Sub
    ''' <summary>
    ''' Works the same way as st1 for grid row 2, with bars at x 505 and 545 and the date in
    ''' Label15.
    ''' </summary>
    Sub st3(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label15.Visible = True
        Label27.Visible = True
        Label28.Visible = True


        Label15.Text = d1
        Label27.Text = a
        Label28.Text = b

        a = a * 5
        b = b * 5

        Label27.Size = New System.Drawing.Point(40, a)
        Label27.Location = New Point(505, 300 - a)

        Label28.Size = New System.Drawing.Point(40, b)
        Label28.Location = New Point(545, 300 - b)
    End Sub
    ''' <summary>
    ''' Works the same way as st1 for grid row 3, with bars at x 400 and 440 and the date in
    ''' Label16.
    ''' </summary>
    Sub st4(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label16.Visible = True
        Label29.Visible = True
        Label30.Visible = True


        Label16.Text = d1
        Label29.Text = a
        Label30.Text = b

        a = a * 5
        b = b * 5

        Label29.Size = New System.Drawing.Point(40, a)
        Label29.Location = New Point(400, 300 - a)

        Label30.Size = New System.Drawing.Point(40, b)
        Label30.Location = New Point(440, 300 - b)
    End Sub
    ''' <summary>
    ''' Works the same way as st1 for grid row 4, with bars at x 278 and 318 and the date in
    ''' Label17.
    ''' </summary>
    Sub st5(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label17.Visible = True
        Label31.Visible = True
        Label32.Visible = True


        Label17.Text = d1
        Label31.Text = a
        Label32.Text = b

        a = a * 5
        b = b * 5

        Label31.Size = New System.Drawing.Point(40, a)
        Label31.Location = New Point(278, 300 - a)

        Label32.Size = New System.Drawing.Point(40, b)
        Label32.Location = New Point(318, 300 - b)
    End Sub
    ''' <summary>
    ''' Works the same way as st1 for grid row 5, with bars at x 168 and 208 and the date in
    ''' Label18.
    ''' </summary>
    Sub st6(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label18.Visible = True
        Label33.Visible = True
        Label34.Visible = True


        Label18.Text = d1
        Label33.Text = a
        Label34.Text = b

        a = a * 5
        b = b * 5

        Label33.Size = New System.Drawing.Point(40, a)
        Label33.Location = New Point(168, 300 - a)

        Label34.Size = New System.Drawing.Point(40, b)
        Label34.Location = New Point(208, 300 - b)
    End Sub
    ''' <summary>
    ''' The leftmost slot, at x 53 and 93, takes grid row 6. It is reached only when seven days come
    ''' back, and it always holds the newest of them.
    ''' </summary>
    Sub st7(ByVal d1 As String, ByVal a As Integer, ByVal b As String)
        Label19.Visible = True
        Label35.Visible = True
        Label36.Visible = True


        Label19.Text = d1
        Label35.Text = a
        Label36.Text = b

        a = a * 5
        b = b * 5

        Label35.Size = New System.Drawing.Point(40, a)
        Label35.Location = New Point(53, 300 - a)

        Label36.Size = New System.Drawing.Point(40, b)
        Label36.Location = New Point(93, 300 - b)
    End Sub
 
End Class
