Imports System.Reflection
''' <summary>
''' Drives the program's forms as a user would: a click raises the control's own Click event.
''' </summary>
Module UI
    Sub Click(ByVal ctrl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function
End Module
