''' <summary>
''' 明细数据下载并更新: finds the record with the ISBN in a010 in the 套录库 tlxxb and fills the
''' fields of the book_bm it sits on from that record's MARC, one record, then hides.
''' </summary>
Public Class Uselect_gt
    Dim db As New DataBase
    Dim mc As New mcTools.McToolsClass

    '下载更新
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim dv As DataView = db.RunSelectSQL("select top 1 marc from tlxxb where 标准编号=@0 order by 标识列", a010.Text.Trim)
        If dv.Count = 0 Then
            Label3.Text = "套录库中没有该标准编号的记录"
            Exit Sub
        End If
        mc.StandardMc = dv(0)(0).ToString
        Dim bm As book_bm = CType(ParentForm, book_bm)
        bm.a010.Text = mc.GetMcItem("010a")
        bm.b010.Text = mc.GetMcItem("010b")
        bm.d010.Text = mc.GetMcItem("010d")
        bm.a200.Text = mc.GetMcItem("200a")
        bm.e200.Text = mc.GetMcItem("200e")
        bm.h200.Text = mc.GetMcItem("200h")
        bm.i200.Text = mc.GetMcItem("200i")
        bm.f200.Text = mc.GetMcItem("200f")
        bm.g200.Text = mc.GetMcItem("200g")
        bm.a205.Text = mc.GetMcItem("205a")
        bm.a210.Text = mc.GetMcItem("210a")
        bm.c210.Text = mc.GetMcItem("210c")
        bm.d210.Text = mc.GetMcItem("210d")
        bm.a215.Text = mc.GetMcItem("215a")
        bm.d215.Text = mc.GetMcItem("215d")
        bm.a225.Text = mc.GetMcItem("225a")
        bm.a330.Text = mc.GetMcItem("330a")
        bm.d905.Text = mc.GetMcItem("905d")
        bm.e905.Text = mc.GetMcItem("905e")
        Label3.Text = ""
        Me.Hide()
    End Sub

    '返回
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Me.Hide()
    End Sub
End Class
