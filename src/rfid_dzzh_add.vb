''' <summary>
''' 增加新读者: a text box for each dzxxb field (named after the column); Label2 saves the reader.
''' </summary>
Public Class rfid_dzzh_add
    Protected db As New DataBase
    Protected Shared ReadOnly Fields As String() = {"读者证号", "读者姓名", "读者单位", "卡号", "读者类别", "状态位", "允借册数"}

    Public Sub New()
        InitializeComponent()
        For Each field As String In Fields
            Dim lb As New Label
            lb.Text = field
            lb.AutoSize = True
            lb.Font = New Font("微软雅黑", 10.5, FontStyle.Bold, GraphicsUnit.Point)
            lb.ForeColor = Color.FromArgb(0, 112, 192)
            lb.Margin = New Padding(3, 9, 20, 3)
            Dim tb As New TextBox
            tb.Name = field
            tb.Size = New Size(260, 26)
            tb.Font = New Font("微软雅黑", 10.5, GraphicsUnit.Point)
            TableLayoutPanel1.Controls.Add(lb)
            TableLayoutPanel1.Controls.Add(tb)
        Next
    End Sub

    Function Box(ByVal field As String) As TextBox
        Return CType(TableLayoutPanel1.Controls(field), TextBox)
    End Function

    ''' <summary>
    ''' Runs SQL whose @0, @1 .. are the fields' values in order, then the extra values.
    ''' </summary>
    Protected Sub Run(ByVal sql As String, ByVal ParamArray extra() As String)
        Dim values As New List(Of Object)
        For Each field As String In Fields
            values.Add(Box(field).Text.Trim)
        Next
        values.AddRange(extra)
        db.RunDelOrInsSQL(sql, values.ToArray())
    End Sub

    '保存
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        If Box("读者证号").Text.Trim = "" Then
            Label4.Text = "请输入读者证号"
            Exit Sub
        End If
        save()
        Label4.Text = "保存成功！"
    End Sub

    Protected Overridable Sub save()
        Run("insert into dzxxb (读者证号, 读者姓名, 读者单位, 卡号, 读者类别, 状态位, 允借册数) values (@0, @1, @2, @3, @4, @5, @6)")
    End Sub

    '关闭
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' 修改读者: the opener puts the 读者证号 in Label7; the reader is loaded and saved back under it.
''' </summary>
Public Class rfid_dzzh_edit
    Inherits rfid_dzzh_add

    Private Sub rfid_dzzh_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "修改读者"
        Dim dv As DataView = db.RunSelectSQL("select 读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数 from dzxxb where 读者证号=@0", Label7.Text)
        For Each dr As DataRow In dv.Table.Rows
            For i As Integer = 0 To Fields.Length - 1
                Box(Fields(i)).Text = dr(i).ToString.Trim
            Next
        Next
    End Sub

    Protected Overrides Sub save()
        Run("update dzxxb set 读者证号=@0, 读者姓名=@1, 读者单位=@2, 卡号=@3, 读者类别=@4, 状态位=@5, 允借册数=@6 where 读者证号=@7", Label7.Text)
        Label7.Text = Box("读者证号").Text.Trim
    End Sub
End Class

''' <summary>
''' 读者发卡: named by an unwired handler of book_work_dzzhmain; it has no job yet.
''' </summary>
Public Class rfid_dzxxb_faka
    Inherits Form
End Class
