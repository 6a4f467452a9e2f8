Imports System.Reflection
''' <summary>
''' Drives the program's forms as a user would: a click raises the control's own Click event.
''' </summary>
Module UI
    Sub Click(ByVal ctrl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Sub Leave(ByVal ctrl As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Shows a form and waits until the window manager has made it the active form.
    ''' </summary>
    Sub ShowActive(ByVal fm As Form)
        fm.Show()
        fm.Activate()
        Dim until As Date = Now.AddSeconds(5)
        While Form.ActiveForm IsNot fm AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A grid cell's content clicked as a user does: its row selected first, added to the rows
    ''' already selected when shift is held.
    ''' </summary>
    Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, Optional ByVal shift As Boolean = False)
        If Not shift Then grid.ClearSelection()
        grid.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(column, row)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' An ISO 2709 record as book_bm.marc_data writes it, from (tag, field) pairs.
    ''' </summary>
    Function Iso(ByVal ParamArray fields() As String) As String
        Dim directory As String = "", data As String = ""
        For i As Integer = 0 To fields.Length - 1 Step 2
            Dim f As String = fields(i + 1).Replace("$", Chr(31)) & Chr(30)
            directory &= fields(i) & f.Length.ToString("0000") & data.Length.ToString("00000")
            data &= f
        Next
        directory &= Chr(30)
        Return (24 + directory.Length + data.Length + 1).ToString("00000") & "nam0 22" & (24 + directory.Length).ToString("00000") & "   450 " & directory & data & Chr(29)
    End Function

    ''' <summary>
    ''' Answers the message box or file dialog that an action shows with the reply.
    ''' </summary>
    Sub Answer(ByVal reply As DialogResult, ByVal action As Action)
        Dim t As New Timer
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               Dim box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If box.GetType().Namespace <> "System.Windows.Forms" Then Return
                               t.Stop()
                               If reply = DialogResult.OK AndAlso box.AcceptButton IsNot Nothing Then
                                   box.AcceptButton.PerformClick()
                               Else
                                   box.DialogResult = reply
                               End If
                           End Sub
        t.Start()
        action()
        t.Dispose()
    End Sub
End Module
