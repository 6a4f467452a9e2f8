''' <summary>
''' A settings window that shows one settings section at a time. Loading hides all six highlight
''' panels and all six user controls, then passes a start marker to rzb.rfid_rzb. Each icon click
''' handler makes exactly one panel and its paired user control visible and hides the other eleven.
''' It then places that control at the same fixed point and size, so every section fills one shared
''' area. Finally it passes that section's label to rzb.rfid_rzb. Visibility is the only state the
''' handlers share, so the last click decides which section is shown.
''' </summary>
Public Class par_main
    Dim rfid_ini_read As New rfid_ini_read
    Dim rfid_ini_write As New rfid_ini_write
    ''' <summary>
    ''' The path is the startup folder with "\config\config.ini" appended, so a startup path of
    ''' C:\App gives C:\App\config\config.ini.
    ''' </summary>
    Dim app As String = Application.StartupPath + "\config\config.ini" 'INI路径
    Dim db As New DataBase
    Dim rzb As New Class_rzb
  
    Private Sub par_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first three arguments are the same in every rzb.rfid_rzb call in this form. Only the
        ' fourth changes: "开始" on load, "关闭" on close, and a section label in each click handler.
        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "开始")

        ' These pixel positions pin the minimize icon (PictureBox14) and the close icon
        ' (PictureBox5) near the top-right of the form.
        PictureBox14.Location = New Point(956, 14)
        PictureBox5.Location = New Point(987, 12)
        ' The form starts with no section selected, and nothing is shown until a section icon is
        ' clicked.
        Panel5.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = False


    End Sub

    ''' <summary>
    ''' The pairing is PictureBox7 → Panel5 + UserControl_server_data1. A new section has to be
    ''' added to the hide lists in every handler and in Load, or two sections could show at once.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click


        Panel5.Visible = True
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False

        UserControl_server_data1.Visible = True
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = False
       

        ' Every section uses (355, 129) and 660×560, so each shown control covers the same region
        ' as any other.
        UserControl_server_data1.Location = New Point(355, 129)
        UserControl_server_data1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "数据源设置")

    End Sub

    ''' <summary>
    ''' rzb.rfid_rzb is called before Me.Close, so the call is made while the form is still open.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "关闭")
        Me.Close()
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        ' This only minimizes the window; the form stays open and keeps its current section.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The pairing is PictureBox10 → Panel7 + UserControl_coms1, labelled "图书读写器设置".
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Panel5.Visible = False
        Panel7.Visible = True
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = True
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = False
      

        UserControl_coms1.Location = New Point(355, 129)
        UserControl_coms1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "图书读写器设置")
    End Sub

    ''' <summary>
    ''' The pairing is PictureBox12 → Panel8 + UserControl_lt1, labelled "借书证读写器设置".
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Panel5.Visible = False
        Panel7.Visible = False
        Panel8.Visible = True
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = True
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = False
       

        UserControl_lt1.Location = New Point(355, 129)
        UserControl_lt1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "借书证读写器设置")
    End Sub

  

    ''' <summary>
    ''' The pairing is PictureBox13 → Panel9 + UserControl_user1, labelled "用户设置".
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        Panel5.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = True
        Panel10.Visible = False
        Panel11.Visible = False

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = True
       

        UserControl_user1.Location = New Point(355, 129)
        UserControl_user1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "用户设置")
    End Sub

    ''' <summary>
    ''' The pairing is PictureBox15 → Panel10 + UserControl_system1, labelled "数据接口设置".
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        Panel5.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = True
        Panel11.Visible = False

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = True
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = False
        UserControl_user1.Visible = False


        UserControl_system1.Location = New Point(355, 129)
        UserControl_system1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "数据接口设置")
    End Sub

    ''' <summary>
    ''' The pairing is PictureBox16 → Panel11 + UserControl_regedit1, labelled "软件信息".
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        Panel5.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = True

        UserControl_server_data1.Visible = False
        UserControl_system1.Visible = False
        UserControl_coms1.Visible = False
        UserControl_lt1.Visible = False
        UserControl_regedit1.Visible = True
        UserControl_user1.Visible = False


        UserControl_regedit1.Location = New Point(355, 129)
        UserControl_regedit1.Size = New Size(660, 560)

        rzb.rfid_rzb("RFID标签工作站", "RFID1", "终端设置", "软件信息")
    End Sub

  
    
End Class
