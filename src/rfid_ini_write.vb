Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
''' <summary>
''' Each public Sub writes one fixed key into one fixed section of the INI file whose path the
''' caller passes as app, always storing sqlstr as the value. rfid_obid reads rfid_uid_gc back
''' through rfid_ini_read from config\config.ini under the startup folder, so a value written to any
''' other path is not what it sees.
''' </summary>
Public Class rfid_ini_write
    '定义API函数
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Creates the file, section or key when absent and replaces an existing value. A Nothing value
    ''' deletes the key, and a file name without a path is looked up in the Windows directory, not
    ''' the program folder.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    '定义API函数结束

    '写入rfid的"rfid_server"的值
    Public Sub rfid_server(ByVal sqlstr As String, ByVal app As String)
        ' The rfid section holds two parallel sets of server, userid, pwd and data keys, one
        ' prefixed rfid_ and one tsg_, plus the ickcard key written further down.
        WritePrivateProfileString("rfid", "rfid_server", sqlstr, app)
    End Sub

    '写入rfid的"rfid_userid"的值
    Public Sub rfid_userid(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "rfid_userid", sqlstr, app)
    End Sub

    '写入rfid的"rfid_pwd"的值
    Public Sub rfid_pwd(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "rfid_pwd", sqlstr, app)
    End Sub

    '写入rfid的"rfid_data"的值
    Public Sub rfid_data(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "rfid_data", sqlstr, app)
    End Sub

    '写入rfid_OBU的"rfid_RD201_Com"的值
    Public Sub rfid_RD201_Com(ByVal sqlstr As String, ByVal app As String)
        ' The rfid_OBU section gets one _Com key per device name. The four writers differ only in
        ' the key string.
        WritePrivateProfileString("rfid_OBU", "rfid_RD201_Com", sqlstr, app)
    End Sub

    '写入rfid_OBU的"rfid_RD501_Com"的值
    Public Sub rfid_RD501_Com(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_OBU", "rfid_RD501_Com", sqlstr, app)
    End Sub

    '写入rfid_OBU的"rfid_Ssd100_Com"的值
    Public Sub rfid_Ssd100_Com(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_OBU", "rfid_Ssd100_Com", sqlstr, app)
    End Sub

    '写入rfid_OBU的"rfid_M113R_Com"的值
    Public Sub rfid_M113R_Com(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_OBU", "rfid_M113R_Com", sqlstr, app)
    End Sub

    '写入rfid_Pinter的"rfid_EPSON_Com"的值
    Public Sub rfid_EPSON_Com(ByVal sqlstr As String, ByVal app As String)
        ' The section name is spelled rfid_Pinter in all four printer writers, and any reader of
        ' these keys must use that exact spelling.
        WritePrivateProfileString("rfid_Pinter", "rfid_EPSON_Com", sqlstr, app)
    End Sub

    '写入rfid_Pinter的"rfid_EPSON_lookup"的值
    Public Sub rfid_EPSON_lookup(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_Pinter", "rfid_EPSON_lookup", sqlstr, app)
    End Sub

    '写入rfid_Pinter的"rfid_EPSON_comment1"的值
    Public Sub rfid_EPSON_comment1(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_Pinter", "rfid_EPSON_comment1", sqlstr, app)
    End Sub

    '写入rfid_Pinter的"rfid_EPSON_comment2"的值
    Public Sub rfid_EPSON_comment2(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_Pinter", "rfid_EPSON_comment2", sqlstr, app)
    End Sub

    '写入rfid_Pinter的"rfid_EPSON_comment3"的值
    Public Sub rfid_EPSON_comment3(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_Pinter", "rfid_EPSON_comment3", sqlstr, app)
    End Sub

    '写入rfid_uid的"rfid_uid_Txm"的值
    Public Sub rfid_uid_Txm(ByVal sqlstr As String, ByVal app As String)
        ' rfid_uid_gc, written below, is read back by rfid_obid.write_mr102usb and encoded onto
        ' the tag as its 图书编号 field.
        WritePrivateProfileString("rfid_uid", "rfid_uid_Txm", sqlstr, app)
    End Sub

    '写入rfid_uid的"rfid_uid_Ssh"的值
    Public Sub rfid_uid_Ssh(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_uid", "rfid_uid_Ssh", sqlstr, app)
    End Sub

    '写入rfid_uid的"rfid_uid_Arm"的值
    Public Sub rfid_uid_Arm(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_uid", "rfid_uid_Arm", sqlstr, app)
    End Sub

    '写入rfid_uid的"rfid_uid_gc"的值
    Public Sub rfid_uid_gc(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_uid", "rfid_uid_gc", sqlstr, app)
    End Sub

    '写入rfid_system的"rfid_system_pinter"的值
    Public Sub rfid_system_pinter(ByVal sqlstr As String, ByVal app As String)
        ' The rfid_system section also receives rfid_dzxxb_pwd from its own writer further down,
        ' not only the keys prefixed rfid_system_.
        WritePrivateProfileString("rfid_system", "rfid_system_pinter", sqlstr, app)
    End Sub

    '写入rfid_system的"rfid_system_pinter_start"的值
    Public Sub rfid_system_pinter_start(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_system", "rfid_system_pinter_start", sqlstr, app)
    End Sub

    '写入rfid_system的"rfid_system_start"的值
    Public Sub rfid_system_start(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_system", "rfid_system_start", sqlstr, app)
    End Sub

    '写入rfid_system的"rfid_system_exit"的值
    Public Sub rfid_system_exit(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_system", "rfid_system_exit", sqlstr, app)
    End Sub

    '写入rfid_system的"rfid_system_pwd"的值
    Public Sub rfid_system_pwd(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_system", "rfid_system_pwd", sqlstr, app)
    End Sub

    ''' <summary>
    ''' Writes rfid_tsg_fpdz to section rfid_tsg, the same section as rfid_user, rfid_psd,
    ''' rfid_usersave, rfid_datatest and rfid_lt.
    ''' </summary>
    Public Sub rfid_tsg_fpdz(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_tsg_fpdz", sqlstr, app)
    End Sub

    ''' <summary>
    ''' Although it lacks the rfid_system_ prefix, this key goes into section rfid_system next to
    ''' rfid_system_pwd.
    ''' </summary>
    Public Sub rfid_dzxxb_pwd(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_system", "rfid_dzxxb_pwd", sqlstr, app)
    End Sub


    ''' <summary>
    ''' Writes ickcard into the rfid section, alongside the rfid_ and tsg_ connection keys.
    ''' </summary>
    Public Sub ickcard(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "ickcard", sqlstr, app)
    End Sub

    '写入rfid的"tsg_server"的值
    Public Sub tsg_server(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "tsg_server", sqlstr, app)
    End Sub

    '写入rfid的"tsg_userid"的值
    Public Sub tsg_userid(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "tsg_userid", sqlstr, app)
    End Sub

    '写入rfid的"tsg_pwd"的值
    Public Sub tsg_pwd(ByVal sqlstr As String, ByVal app As String)
        ' As with every writer here, the text is stored exactly as passed, with no trimming or
        ' encoding by this class.
        WritePrivateProfileString("rfid", "tsg_pwd", sqlstr, app)
    End Sub

    '写入rfid的"tsg_data"的值
    Public Sub tsg_data(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid", "tsg_data", sqlstr, app)
    End Sub


    ''' <summary>
    ''' Writes rfid_user into section rfid_tsg. The key name carries no rfid_tsg_ prefix, unlike
    ''' rfid_tsg_fpdz in the same section.
    ''' </summary>
    Public Sub rfid_user(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_user", sqlstr, app)
    End Sub

    '写入rfid_tsg的"rfid_psd"的值
    Public Sub rfid_psd(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_psd", sqlstr, app)
    End Sub
    '写入rfid_tsg的"rfid_usersave"的值
    Public Sub rfid_usersave(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_usersave", sqlstr, app)
    End Sub
    '写入rfid_tsg的"rfid_datatest"的值
    Public Sub rfid_datatest(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_datatest", sqlstr, app)
    End Sub
    '写入rfid_tsg的"rfid_lt"的值
    Public Sub rfid_lt(ByVal sqlstr As String, ByVal app As String)
        WritePrivateProfileString("rfid_tsg", "rfid_lt", sqlstr, app)
    End Sub
End Class
