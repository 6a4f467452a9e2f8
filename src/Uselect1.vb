' Searches two book tables by title, author or standard number, lists the hits in a grid, and
' copies a chosen record's values into the text boxes of a book_bm form. Label24 runs the union
' query, and CellContentClick enables Label1 only for rows tagged 中央库. Label23, Label1 and
' new_data each push data into book_bm, which must be the active form when they run. Label23 and
' new_data reserve a new control number in wxxxb by inserting a row with MAX(控制号)+1, while Label1
' passes on the selected row's 标识列 instead. The a010 box converts a typed ISBN through the isbn10
' and isbn13 helpers before it is searched or copied.
Imports System.Text
Imports mcTools

Public Class Uselect1
    ''' <summary>
    ''' These four objects live as long as the form, so every handler uses the same DataBase object
    ''' and the same mc instance, whose StandardMc is overwritten on each copy.
    ''' </summary>
    Dim db As New DataBase()
    Dim mc As New McToolsClass
    Dim isbn10 As New Class10isbn()
    Dim isbn13 As New Class13isbn()
    Private Sub Uselect1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' With RadioButton3 preset, a search made without another choice filters on 标准编号 using the
        ' a010 text.
        RadioButton3.Checked = True
        DataGridView1.Rows.Clear()
        data_load()
    End Sub

    Private Sub Label24_Click(sender As System.Object, e As System.EventArgs) Handles Label24.Click
        ' If none of the three buttons is checked, Label4 and Label7 keep whatever they held from
        ' the previous search.
        If RadioButton1.Checked = True Then
            Label4.Text = "正题名"
            Label7.Text = a200.Text
        End If
        If RadioButton2.Checked = True Then
            Label4.Text = "责任者"
            Label7.Text = f200.Text
        End If
        If RadioButton3.Checked = True Then
            Label4.Text = "标准编号"
            Label7.Text = a010.Text
        End If
        Label1.Enabled = True
        Label23.Enabled = True
        Dim sqlstring1 As String
        Dim sqlstring2 As String
        Dim sqlstring As String


        sqlstring1 = Label4.Text
        ' Only the search value has its single quotes doubled, so O'Neil becomes O''Neil and the
        ' SQL literal stays closed. The column name is taken from Label4, which the branches above
        ' set to one of three fixed names.
        sqlstring2 = Label7.Text.Replace("'", "''")

        ' Both halves select seven columns in the same order, as union all requires. The first,
        ' constant column tags each row with its source table. Cell indices here and in the other
        ' handlers depend on this order: 0 is the tag, 5 is 标识列 and 6 is marc.
        sqlstring = "SELECT 记录='套录库',索取号,ltrim(rtrim(正题名)) as 正题名,ltrim(rtrim(责任者)) as 责任者,标准编号,标识列,marc FROM tlxxb where " & sqlstring1 & " like '%" & sqlstring2 & "%' union all " & _
        "SELECT 记录='中央库',索取号,ltrim(rtrim(正题名)) as 正题名,ltrim(rtrim(责任者)) as 责任者,标准编号,标识列,marc from wxxxb where " & sqlstring1 & " like '%" & sqlstring2 & "%'"
        Dim mydataview As DataView
        mydataview = db.RunSelectSQL(sqlstring)

        If mydataview.Count = 0 Then
            MsgBox("数据库中没有找到匹配的记录，点击新记录增加图书信息")

        Else
            If mydataview.Count > 0 Then


                Dim mydataRow As DataRow
                Dim myrow As DataGridViewRow
                ' Each result is inserted at index 0, so results show in reverse query order and
                ' above any rows left from earlier searches. The grid is cleared only on Load.
                For Each mydataRow In mydataview.Table.Rows
                    myrow = New DataGridViewRow()
                    myrow.CreateCells(DataGridView1)
                    myrow.Cells(0).Value = mydataRow(0).ToString().Trim()
                    myrow.Cells(1).Value = mydataRow(1).ToString().Trim()
                    myrow.Cells(2).Value = mydataRow(2).ToString().Trim()
                    myrow.Cells(3).Value = mydataRow(3).ToString().Trim()
                    myrow.Cells(4).Value = mydataRow(4).ToString().Trim()
                    myrow.Cells(5).Value = mydataRow(5).ToString().Trim()
                    myrow.Cells(6).Value = mydataRow(6).ToString().Trim()
                    myrow.MinimumHeight = 35
                    DataGridView1.Rows.Insert(0, myrow)
                Next
            End If
            ' Rerunning data_load clears the selection and reapplies the widths and hidden columns
            ' after the new rows are added.
            data_load()

        End If
    End Sub

    ''' <summary>
    ''' Hide keeps this instance alive, so the grid and search fields are still there when the form
    ''' is shown again; Label25 behaves the same way.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Me.Hide()
    End Sub

    Public Sub data_load()

        ' After this, the view and copy actions find no selected row until the user clicks one.
        DataGridView1.ClearSelection()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).MinimumHeight = 35
            DataGridView1.Rows(i).Selected = False
        Next


        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("微软雅黑", 12, FontStyle.Bold, GraphicsUnit.Point)
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 193)
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.DefaultCellStyle.Font = New Font("微软雅黑", 12, FontStyle.Regular, GraphicsUnit.Point)
        DataGridView1.DefaultCellStyle.ForeColor = Color.White
        DataGridView1.DefaultCellStyle.BackColor = Color.FromArgb(0, 112, 193)

        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(0, 112, 193)
        DataGridView1.AlternatingRowsDefaultCellStyle.SelectionForeColor = Color.Black
        DataGridView1.ColumnHeadersDefaultCellStyle.SelectionForeColor = Color.Black
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DataGridView1.GridColor = Color.White
        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        ' Widths and visibility address columns 0 to 6 by index, so the grid must define at least
        ' seven columns even with no rows, as on Load.
        DataGridView1.Columns(0).Width = 140
        DataGridView1.Columns(1).Width = 160
        DataGridView1.Columns(2).Width = 260
        DataGridView1.Columns(3).Width = 180
        DataGridView1.Columns(4).Width = 200
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(6).Visible = False
    End Sub

    ''' <summary>
    ''' With several rows selected, each one overwrites the label states, so the last row visited
    ''' decides. A 套录库 row disables Label1, which passes on the row's 标识列, and Label23 stays enabled
    ''' for either tag.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim num As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If num > 0 Then
            Dim i As Integer
            For i = 0 To num - 1
                Dim myindex As Integer = DataGridView1.SelectedRows(i).Index
                Dim address As String
                address = DataGridView1.Rows.Item(myindex).Cells(0).Value.ToString()
                If address = "套录库" Then
                    Label1.Enabled = False
                    Label23.Enabled = True
                End If
                If address = "中央库" Then
                    Label1.Enabled = True
                    Label23.Enabled = True
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens one book_marc form per selected row and hands it the hidden marc text from cell 6
    ''' through its Label1.
    ''' </summary>
    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click
        Dim num As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If num = 0 Then
            MsgBox("请选择要查看的数据！")
        End If
        If num > 0 Then
            Dim i As Integer
            For i = 0 To num - 1
                Dim myindex As Integer = DataGridView1.SelectedRows(i).Index

                Dim marc As New book_marc
                marc.Label1.Text = DataGridView1.Rows.Item(myindex).Cells(6).Value.ToString().Trim()
                marc.Show()
            Next
        End If
    End Sub

    Private Sub Label23_Click(sender As System.Object, e As System.EventArgs) Handles Label23.Click
        Dim num As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If num = 0 Then
            MsgBox("请选择要参考的数据！")
        Else
            If num > 0 Then
                Dim i As Integer
                For i = 0 To num - 1
                    Dim myindex As Integer = DataGridView1.SelectedRows(i).Index
                    ' Label10 is overwritten for each row, so after the loop it holds the marc
                    ' text of the last row visited, and only that one reaches book_bm.
                    Label10.Text = DataGridView1.Rows.Item(myindex).Cells(6).Value.ToString().Trim()

                    ' Reserves a control number by inserting a placeholder row with MAX(控制号)+1, so
                    ' the next MAX call returns a higher value. One row is inserted per selected
                    ' grid row.
                    Dim sql As String = "SELECT MAX(控制号) AS maxid FROM wxxxb"
                    Dim dv As DataView
                    dv = db.RunSelectSQL(sql)
                    Dim dr As DataRow
                    For Each dr In dv.Table.Rows
                        Dim i1 As Integer
                        ' Val turns the MAX value into a number. For example, 1024 gives i1 =
                        ' 1025; that value goes into the inserted row and into Label9, which later
                        ' fills book_bm.Label34.
                        i1 = Val(dr(0).ToString().Trim()) + 1
                        Label9.Text = i1
                        Dim strsql As String = "INSERT INTO wxxxb(文献类型,作品语种,控制号)" & "VALUES('中文图书','chi'," & i1 & ")"
                        db.RunDelOrInsSQL(strsql)

                    Next
                Next
            End If

            ' DirectCast requires Form.ActiveForm to be a book_bm when this runs. Any other active
            ' form raises InvalidCastException, and no active form leaves book_bm1 as Nothing.
            Dim book_bm1 As book_bm = DirectCast(Form.ActiveForm, book_bm)

            ' Each item code matches a book_bm box by name: "200a" fills a200, "010d" fills d010,
            ' and so on. Label34 then receives the number held in Label9.
            mc.StandardMc = Label10.Text
            book_bm1.a010.Text = mc.GetMcItem("010a")
            book_bm1.b010.Text = mc.GetMcItem("010b")
            book_bm1.d010.Text = mc.GetMcItem("010d")
            book_bm1.a200.Text = mc.GetMcItem("200a")
            book_bm1.e200.Text = mc.GetMcItem("200e")
            book_bm1.h200.Text = mc.GetMcItem("200h")
            book_bm1.i200.Text = mc.GetMcItem("200i")
            book_bm1.f200.Text = mc.GetMcItem("200f")
            book_bm1.g200.Text = mc.GetMcItem("200g")
            book_bm1.a205.Text = mc.GetMcItem("205a")
            book_bm1.a210.Text = mc.GetMcItem("210a")
            book_bm1.c210.Text = mc.GetMcItem("210c")
            book_bm1.d210.Text = mc.GetMcItem("210d")
            book_bm1.a215.Text = mc.GetMcItem("215a")
            book_bm1.d215.Text = mc.GetMcItem("215d")
            book_bm1.a225.Text = mc.GetMcItem("225a")
            book_bm1.a330.Text = mc.GetMcItem("330a")
            book_bm1.d905.Text = mc.GetMcItem("905d")
            book_bm1.e905.Text = mc.GetMcItem("905e")
            book_bm1.Label34.Text = Label9.Text
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Unlike Label23, this inserts nothing. Label9 takes the selected row's hidden 标识列 from cell
    ''' 5, so book_bm.Label34 receives that stored value instead of a newly reserved control number.
    ''' </summary>
    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

        Dim num As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If num = 0 Then
            MsgBox("请选择复本数据！")

        Else
            If num > 0 Then
                Dim i As Integer
                For i = 0 To num - 1
                    Dim myindex As Integer = DataGridView1.SelectedRows(i).Index
                    Label10.Text = DataGridView1.Rows.Item(myindex).Cells(6).Value.ToString().Trim()
                    Label9.Text = DataGridView1.Rows.Item(myindex).Cells(5).Value.ToString().Trim()


                Next

            End If
            Dim book_bm1 As book_bm = DirectCast(Form.ActiveForm, book_bm)

            mc.StandardMc = Label10.Text
            book_bm1.a010.Text = mc.GetMcItem("010a")
            book_bm1.b010.Text = mc.GetMcItem("010b")
            book_bm1.d010.Text = mc.GetMcItem("010d")
            book_bm1.a200.Text = mc.GetMcItem("200a")
            book_bm1.e200.Text = mc.GetMcItem("200e")
            book_bm1.h200.Text = mc.GetMcItem("200h")
            book_bm1.i200.Text = mc.GetMcItem("200i")
            book_bm1.f200.Text = mc.GetMcItem("200f")
            book_bm1.g200.Text = mc.GetMcItem("200g")
            book_bm1.a205.Text = mc.GetMcItem("205a")
            book_bm1.a210.Text = mc.GetMcItem("210a")
            book_bm1.c210.Text = mc.GetMcItem("210c")
            book_bm1.d210.Text = mc.GetMcItem("210d")
            book_bm1.a215.Text = mc.GetMcItem("215a")
            book_bm1.d215.Text = mc.GetMcItem("215d")
            book_bm1.a225.Text = mc.GetMcItem("225a")
            book_bm1.a330.Text = mc.GetMcItem("330a")
            book_bm1.d905.Text = mc.GetMcItem("905d")
            book_bm1.e905.Text = mc.GetMcItem("905e")
            book_bm1.Label34.Text = Label9.Text


            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Reserves a control number the same way Label23 does, then looks up o_cbz and o_cbd in cbszd
    ''' for the ISBN in a010. It sends the ISBN, those two values and the number to book_bm, and
    ''' needs no grid selection.
    ''' </summary>
    Public Sub new_data()
        Dim sql As String = "SELECT MAX(控制号) AS maxid FROM wxxxb"
        Dim dv As DataView
        dv = db.RunSelectSQL(sql)
        Dim dr As DataRow
        For Each dr In dv.Table.Rows
            Dim i1 As Integer
            i1 = Val(dr(0).ToString().Trim()) + 1
            Label9.Text = i1
            Dim strsql As String = "INSERT INTO wxxxb(文献类型,作品语种,控制号)" & "VALUES('中文图书','chi'," & i1 & ")"
            db.RunDelOrInsSQL(strsql)

        Next


        '---------查询cbz cbd-----------------------

        Dim s010 As String = ""
        Dim iSelect As String
        ' The leading digit picks the converter: "7" goes through isbn10 and "9" through isbn13.
        ' Any other start leaves s010 as initialised above.
        If Mid(Me.a010.Text, 1, 1) = "7" Then
            s010 = isbn10.GetDataFromhz1(Me.a010.Text)
        End If
        If Mid(Me.a010.Text, 1, 1) = "9" Then
            s010 = isbn13.GetDataFromhz1(Me.a010.Text)
        End If

        iSelect = "select o_cbz,o_cbd from cbszd where o_ISBN='" & Replace(s010, "'", "''") & "' "
        Dim dv1 As DataView
        dv1 = db.RunSelectSQL(iSelect)


        If dv1.Count = 0 Then
            Label5.Text = ""
            Label8.Text = ""
        End If
        If dv1.Count > 0 Then
            Dim dr1 As DataRow
            ' If cbszd holds several rows for the ISBN, each one overwrites the labels, so the
            ' last row's values are the ones kept.
            For Each dr1 In dv1.Table.Rows
                Label5.Text = dr1(0).ToString().Trim()
                Label8.Text = dr1(1).ToString().Trim()

            Next
        End If

        '--------------将数据传到book_bm form-----------------
        Dim book_bm1 As book_bm = DirectCast(Form.ActiveForm, book_bm)

        ' Label5 and Label8 carry o_cbz into a210 and o_cbd into c210, and book_bm1 must again be
        ' the active book_bm form.
        book_bm1.a010.Text = Me.a010.Text
        book_bm1.a210.Text = Label5.Text
        book_bm1.c210.Text = Label8.Text
        book_bm1.Label34.Text = Label9.Text
    End Sub

    ''' <summary>
    ''' Label2 and Label6 do the same thing: reserve a number, send the ISBN data to book_bm, then
    ''' hide this form.
    ''' </summary>
    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        new_data()

        Me.Hide()
    End Sub

    Private Sub Label25_Click(sender As System.Object, e As System.EventArgs) Handles Label25.Click
        Me.Hide()
    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click
        new_data()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Enter (Chr(13)) rewrites a010 in place. The combo choice converts the text first, then the
    ''' leading digit converts it again. So with "10ISBN" selected and a result starting with "7",
    ''' isbn10.GetDataFromhz runs twice on the text.
    ''' </summary>
    Private Sub a010_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles a010.KeyPress
        If e.KeyChar = Chr(13) Then
            Dim cbox As String
            cbox = ComboBox1.Text

            If cbox = "10ISBN" Then
                Me.a010.Text = isbn10.GetDataFromhz(Me.a010.Text)
            End If
            If cbox = "13ISBN" Then
                Me.a010.Text = isbn13.GetDataFromhz(Me.a010.Text)
            End If
            If Mid(Me.a010.Text, 1, 1) = "7" Then
                Me.a010.Text = isbn10.GetDataFromhz(Me.a010.Text)
            End If
            If Mid(Me.a010.Text, 1, 1) = "9" Then
                Me.a010.Text = isbn13.GetDataFromhz(Me.a010.Text)
            End If

        End If
    End Sub
End Class
