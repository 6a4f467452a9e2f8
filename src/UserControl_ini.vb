''' <summary>
''' A settings page of par_main: a row of caption and text box for each config.ini key, loaded
''' with rfid_ini_read and saved (Label2) with rfid_ini_write, each under the key's own name.
''' </summary>
Public Class UserControl_ini
    Dim rfid_ini_read As New rfid_ini_read
    Dim rfid_ini_write As New rfid_ini_write
    Dim app As String = Application.StartupPath & "\config\config.ini" 'INI路径

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each key is given as "name:caption"; the text box is named after the key.
    ''' </summary>
    Protected Sub New(ByVal title As String, ByVal ParamArray keys() As String)
        Me.New()
        Label1.Text = title
        For Each key As String In keys
            Dim parts() As String = Split(key, ":")
            Dim lb As New Label
            lb.Text = parts(1)
            lb.AutoSize = True
            lb.Font = New Font("微软雅黑", 10.5, FontStyle.Bold, GraphicsUnit.Point)
            lb.ForeColor = Color.White
            lb.Margin = New Padding(3, 9, 20, 3)
            Dim tb As New TextBox
            tb.Name = parts(0)
            tb.Size = New Size(300, 26)
            tb.Font = New Font("微软雅黑", 10.5, GraphicsUnit.Point)
            tb.Margin = New Padding(3, 5, 3, 5)
            TableLayoutPanel1.Controls.Add(lb)
            TableLayoutPanel1.Controls.Add(tb)
        Next
    End Sub

    Private Sub UserControl_ini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_ini()
    End Sub

    Sub load_ini()
        For Each tb As TextBox In TableLayoutPanel1.Controls.OfType(Of TextBox)()
            tb.Text = CallByName(rfid_ini_read, tb.Name, CallType.Method, app).ToString.Trim
        Next
    End Sub

    '保存
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        For Each tb As TextBox In TableLayoutPanel1.Controls.OfType(Of TextBox)()
            CallByName(rfid_ini_write, tb.Name, CallType.Method, tb.Text.Trim, app)
        Next
        Label3.Text = "保存成功！"
    End Sub
End Class
