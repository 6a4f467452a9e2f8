''' <summary>
''' Shows one MARC record as readable fields, one a line. The opener puts the control number in
''' Label2 and the record in Label3; book_marc's opener puts the record in Label1.
''' </summary>
Public Class book_work_marc
    Dim marc As New marciso

    Private Sub book_work_marc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Len(Label2.Text) > 0 Then Label2.Text = "控制号：" & Label2.Text
        TextBox1.Text = marc.marc_text(Label3.Text & Label1.Text)
        TextBox1.Select(0, 0)
    End Sub

    '关闭
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' The same view for a record alone (Label1 = marc), as Uselect1's 查看 opens it.
''' </summary>
Public Class book_marc
    Inherits book_work_marc
End Class
