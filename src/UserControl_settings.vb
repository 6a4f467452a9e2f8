''' <summary>
''' par_main's settings pages, each with the config.ini keys that belong to it.
''' </summary>
Public Class UserControl_server_data
    Inherits UserControl_ini
    Public Sub New()
        ' The part of each key before the colon is also the name of the rfid_ini_read and
        ' rfid_ini_write methods that load_ini and Label2_Click reach through CallByName, so a
        ' name with no such method fails when the page loads or saves. A key without a colon fails
        ' here at parts(1). Rows appear in the order given.
        MyBase.New("数据源设置", "rfid_server:RFID服务器", "rfid_userid:用户名", "rfid_pwd:密码", "rfid_data:数据库",
                   "tsg_server:图书馆服务器", "tsg_userid:用户名", "tsg_pwd:密码", "tsg_data:数据库")
    End Sub
End Class

Public Class UserControl_coms
    Inherits UserControl_ini
    Public Sub New()
        MyBase.New("图书读写器设置", "rfid_RD201_Com:RD201端口", "rfid_RD501_Com:RD501端口", "rfid_Ssd100_Com:SSD100端口", "rfid_M113R_Com:M113R端口",
                   "rfid_uid_Txm:条形码", "rfid_uid_Ssh:索书号", "rfid_uid_Arm:架位", "rfid_uid_gc:馆藏代码")
    End Sub
End Class

Public Class UserControl_lt
    Inherits UserControl_ini
    Public Sub New()
        MyBase.New("借书证读写器设置", "ickcard:IC卡读写器端口")
    End Sub
End Class

Public Class UserControl_user
    Inherits UserControl_ini
    Public Sub New()
        MyBase.New("用户设置", "rfid_user:用户名", "rfid_psd:密码", "rfid_usersave:保存用户", "rfid_datatest:数据测试", "rfid_lt:流通",
                   "rfid_tsg_fpdz:分配地址")
    End Sub
End Class

Public Class UserControl_system
    Inherits UserControl_ini
    Public Sub New()
        MyBase.New("数据接口设置", "rfid_EPSON_Com:打印机端口", "rfid_EPSON_lookup:打印预览", "rfid_EPSON_comment1:小票第一行", "rfid_EPSON_comment2:小票第二行",
                   "rfid_EPSON_comment3:小票第三行", "rfid_system_pinter:打印机", "rfid_system_pinter_start:启动打印", "rfid_system_start:开机启动",
                   "rfid_system_exit:退出", "rfid_system_pwd:系统密码", "rfid_dzxxb_pwd:读者密码")
    End Sub
End Class

''' <summary>
''' 软件信息: the program's name and version.
''' </summary>
Public Class UserControl_regedit
    Inherits UserControl_ini
    Public Sub New()
        ' No keys are passed, so this page has no text boxes, and load_ini and the save loop do
        ' nothing.
        MyBase.New("软件信息")
        ' MyBase.New has already run InitializeComponent, so the save label exists here. It is
        ' hidden because there is nothing to save, and the status label Label3 shows the name and
        ' version instead.
        Label2.Visible = False
        Label3.Text = My.Application.Info.Title & "  版本 " & My.Application.Info.Version.ToString
        Label3.Location = New Point(30, 80)
    End Sub
End Class
