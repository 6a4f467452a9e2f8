''' <summary>
''' Styles DataGridView1 on load: load_ini sets row and header alignment, fonts and pale green
''' colors, fits column widths to content, and leaves the grid read-only with no selection, new-row
''' line or row headers.
''' </summary>
Public Class UserControl_ltlx

    Private Sub UserControl_ltlx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_ini()
    End Sub

    Sub load_ini()
        ' Only rows already in the grid when this runs get these per-row settings, including the
        ' minimum height of 25.
        For i As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            Me.DataGridView1.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(243, 249, 241)
            Me.DataGridView1.Rows(i).MinimumHeight = 25
        Next
        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 10, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.FromArgb(85, 160, 55)
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(243, 249, 241)
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.DefaultCellStyle.Font = New Font("微软雅黑", 10, GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.DimGray
        DataGridView1.DefaultCellStyle.BackColor = Color.FromArgb(243, 249, 241)
        ' Alternating rows get the same background as the others, so the grid shows no striping.
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(243, 249, 241)
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        ' Runs after the fonts are set, so widths are measured with them. It sizes the columns
        ' once, so text added later does not widen them.
        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells) '自动调整列宽

        DataGridView1.ReadOnly = True                         '禁止编辑

        DataGridView1.ClearSelection()                        '清除选中状态

        DataGridView1.AllowUserToAddRows = False '去掉最后一个空白行
        DataGridView1.RowHeadersVisible = False
    End Sub
End Class
