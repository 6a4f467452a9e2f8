''' <summary>
''' Picks a duplicate-check key and passes it to a new book_check window, or copies the standard
''' number into the active book_bm form.
''' </summary>
Public Class book_check_ztc

    Private Sub book_check_ztc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '初始设置
        RadioButton3.Checked = True
    End Sub

    Private Sub Label24_Click(sender As Object, e As EventArgs) Handles Label24.Click
        '将选中的项目传递到查重窗体
        Dim fm As New book_check
        ' Later checked options overwrite earlier ones; if none is checked, the labels keep their
        ' defaults.
        If RadioButton1.Checked Then
            fm.Label4.Text = "正题名"
            fm.Label7.Text = a200.Text
        End If
        If RadioButton2.Checked Then
            fm.Label4.Text = "责任者"
            fm.Label7.Text = f200.Text
        End If
        If RadioButton3.Checked Then
            fm.Label4.Text = "标准编号"
            fm.Label7.Text = a010.Text
        End If
        fm.Show()
        Me.Hide()
    End Sub

    Private Sub Label25_Click(sender As Object, e As EventArgs) Handles Label25.Click
        'a010传递
        Dim fm As book_bm = CType(ActiveForm, book_bm)
        fm.a010.Text = a010.Text
    End Sub
End Class
