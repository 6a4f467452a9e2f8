''' <summary>
''' Reads single string settings from a Windows INI file through the kernel32 ANSI
''' GetPrivateProfileString call. Each function receives the INI file path in app, looks up one
''' fixed key in one fixed section, and cuts the buffer at the first null character to get the
''' value. Because "" is passed as the default, a missing file, section or key comes back as an
''' empty string rather than an error. All functions share one 255-character buffer and the sqlstr,
''' iPos and iResult fields, so each call overwrites what the previous one left there. The functions
''' do not depend on each other and can be called in any order.
''' </summary>
Public Class rfid_ini_read
#Region "windowsApi"
    'api声明
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' Write counterpart of the lookup above, taking section, key, value and file path; being
    ''' Private, it can only be called from inside this class.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
    '读写ini
#End Region
    ''' <summary>
    ''' Holds the cut result of the latest lookup; every function assigns it just before returning
    ''' it, so its content always reflects the last call made.
    ''' </summary>
    Dim sqlstr As String '暂存读取的临时变量
    ''' <summary>
    ''' Receives the character count the API reports copying into the buffer; the functions store it
    ''' but decide the result from iPos alone.
    ''' </summary>
    Dim iResult As Int16
    ''' <summary>
    ''' 1-based position of the first Chr(0) in the buffer, or 0 when there is none; Int16 is enough
    ''' because the buffer is only 255 characters long.
    ''' </summary>
    Dim iPos As Int16
    ''' <summary>
    ''' Shared buffer that the API writes into. Its length is passed as nSize, so a stored value
    ''' longer than 254 characters comes back cut to 254 plus a null. It is never refilled with
    ''' spaces, so text left from an earlier, longer value can sit after the new null.
    ''' </summary>
    Dim sValue As String = Space(255)
    Function rfid_server(ByVal app As String) As String '服务器
        ' Reads section "rfid", key "rfid_server". The default "" means a missing entry leaves a
        ' null at the very start of the buffer.
        iResult = GetPrivateProfileString("rfid", "rfid_server", "", sValue, Len(sValue), app)
        ' The API null-terminates what it copies, so the first Chr(0) marks the real end of the
        ' value; for a stored value "DBHOST" it is found at position 7.
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            ' Keeps characters 1 to iPos-1, so Mid(buffer, 1, 6) gives "DBHOST" and drops the null
            ' and any leftover text behind it; for a missing key iPos is 1, and Mid with length 0
            ' yields "".
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            ' Reached only when the buffer holds no null at all, in which case all 255 characters,
            ' padding included, are returned as they are.
            sqlstr = sValue
        End If

        Return sqlstr

    End Function

    Function rfid_userid(ByVal app As String) As String '用户名
        ' Same read-and-cut steps as rfid_server, against key "rfid_userid" in section "rfid".
        iResult = GetPrivateProfileString("rfid", "rfid_userid", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function


    Function rfid_pwd(ByVal app As String) As String '密码
        ' Key "rfid_pwd" in section "rfid"; the text is returned exactly as stored in the file,
        ' with no decoding or trimming of spaces.
        iResult = GetPrivateProfileString("rfid", "rfid_pwd", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_data(ByVal app As String) As String '数据库
        ' Key "rfid_data" in section "rfid"; an empty result cannot tell a missing key from a key
        ' set to nothing.
        iResult = GetPrivateProfileString("rfid", "rfid_data", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_RD201_Com(ByVal app As String) As String
        ' Section "rfid_OBU" holds the port setting read here and the three read by the next
        ' functions; each returns the raw text, e.g. "COM3", without checking that it names a real
        ' port.
        iResult = GetPrivateProfileString("rfid_OBU", "rfid_RD201_Com", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_RD501_Com(ByVal app As String) As String
        ' Key "rfid_RD501_Com" in section "rfid_OBU"; the result is independent of what
        ' rfid_RD201_Com read, because the cut at the new null hides the earlier value.
        iResult = GetPrivateProfileString("rfid_OBU", "rfid_RD501_Com", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_ssd100_Com(ByVal app As String) As String
        ' Key "rfid_ssd100_Com", same section and handling as the two functions above.
        iResult = GetPrivateProfileString("rfid_OBU", "rfid_ssd100_Com", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_M113R_Com(ByVal app As String) As String
        ' Key "rfid_M113R_Com", the last of the "rfid_OBU" reads.
        iResult = GetPrivateProfileString("rfid_OBU", "rfid_M113R_Com", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_EPSON_Com(ByVal app As String) As String
        ' The section is passed exactly as "rfid_Pinter". The API matches section and key names
        ' without regard to letter case, so only case may differ in the file.
        iResult = GetPrivateProfileString("rfid_Pinter", "rfid_EPSON_Com", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_EPSON_lookup(ByVal app As String) As String
        ' Key "rfid_EPSON_lookup" in section "rfid_Pinter"; it is returned as text, so any numeric
        ' or boolean meaning is left to the caller.
        iResult = GetPrivateProfileString("rfid_Pinter", "rfid_EPSON_lookup", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_EPSON_comment1(ByVal app As String) As String
        ' The three comment keys are read by separate calls. Reading comment1 ("ABCDEFG") and then
        ' comment2 ("XY") leaves "XY", a null and "DEFG" in the buffer, and the cut returns just
        ' "XY".
        iResult = GetPrivateProfileString("rfid_Pinter", "rfid_EPSON_comment1", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function


    Function rfid_EPSON_comment2(ByVal app As String) As String
        ' Key "rfid_EPSON_comment2" in section "rfid_Pinter".
        iResult = GetPrivateProfileString("rfid_Pinter", "rfid_EPSON_comment2", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function


    Function rfid_EPSON_comment3(ByVal app As String) As String
        ' Key "rfid_EPSON_comment3" in section "rfid_Pinter".
        iResult = GetPrivateProfileString("rfid_Pinter", "rfid_EPSON_comment3", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_uid_Txm(ByVal app As String) As String
        ' Section "rfid_uid" is shared by this function and the next three, each reading one key.
        iResult = GetPrivateProfileString("rfid_uid", "rfid_uid_Txm", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_uid_Ssh(ByVal app As String) As String
        ' Key "rfid_uid_Ssh" in section "rfid_uid".
        iResult = GetPrivateProfileString("rfid_uid", "rfid_uid_Ssh", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_uid_Arm(ByVal app As String) As String
        ' Key "rfid_uid_Arm" in section "rfid_uid".
        iResult = GetPrivateProfileString("rfid_uid", "rfid_uid_Arm", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_uid_gc(ByVal app As String) As String
        ' Key "rfid_uid_gc", the last "rfid_uid" read.
        iResult = GetPrivateProfileString("rfid_uid", "rfid_uid_gc", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_system_pinter(ByVal app As String) As String  '打印机 
        ' Section "rfid_system" is read by this function and the five after it, up to
        ' rfid_dzxxb_pwd.
        iResult = GetPrivateProfileString("rfid_system", "rfid_system_pinter", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_system_start(ByVal app As String) As String
        ' Key "rfid_system_start"; a flag-like value still comes back as a string such as "1", to
        ' be converted by the caller.
        iResult = GetPrivateProfileString("rfid_system", "rfid_system_start", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_system_exit(ByVal app As String) As String
        ' Key "rfid_system_exit" in section "rfid_system".
        iResult = GetPrivateProfileString("rfid_system", "rfid_system_exit", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_system_pwd(ByVal app As String) As String
        ' Key "rfid_system_pwd", returned as plain text in the same way as rfid_pwd.
        iResult = GetPrivateProfileString("rfid_system", "rfid_system_pwd", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_system_pinter_start(ByVal app As String) As String
        ' Key "rfid_system_pinter_start" in section "rfid_system".
        iResult = GetPrivateProfileString("rfid_system", "rfid_system_pinter_start", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_dzxxb_pwd(ByVal app As String) As String
        ' Key "rfid_dzxxb_pwd" is looked up in section "rfid_system", not in a section of its own.
        iResult = GetPrivateProfileString("rfid_system", "rfid_dzxxb_pwd", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_tsg_fpdz(ByVal app As String) As String
        ' Section "rfid_tsg" is also read by rfid_tsg_flh, rfid_user, rfid_psd and the three
        ' functions that close the class.
        iResult = GetPrivateProfileString("rfid_tsg", "rfid_tsg_fpdz", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_tsg_flh(ByVal app As String) As String
        ' Key "rfid_tsg_flh" in section "rfid_tsg".
        iResult = GetPrivateProfileString("rfid_tsg", "rfid_tsg_flh", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function ickcard(ByVal app As String) As String
        ' Key "ickcard" is looked up in section "rfid", next to the server settings, not in a
        ' section of its own.
        iResult = GetPrivateProfileString("rfid", "ickcard", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function tsg_server(ByVal app As String) As String '服务器
        ' The four tsg_ functions read section "rfid" under their own key names, so both sets of
        ' connection values can sit side by side in one file.
        iResult = GetPrivateProfileString("rfid", "tsg_server", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If

        Return sqlstr

    End Function

    Function tsg_userid(ByVal app As String) As String '用户名
        ' Key "tsg_userid", separate from "rfid_userid" even though both are in section "rfid".
        iResult = GetPrivateProfileString("rfid", "tsg_userid", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function


    Function tsg_pwd(ByVal app As String) As String '密码
        ' Key "tsg_pwd" in section "rfid".
        iResult = GetPrivateProfileString("rfid", "tsg_pwd", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function tsg_data(ByVal app As String) As String '数据库
        ' Key "tsg_data" in section "rfid".
        iResult = GetPrivateProfileString("rfid", "tsg_data", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_user(ByVal app As String) As String '用户名
        ' Reads section "rfid_tsg", so this value is separate from the "rfid_userid" key read from
        ' section "rfid".
        iResult = GetPrivateProfileString("rfid_tsg", "rfid_user", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function


    Function rfid_psd(ByVal app As String) As String '密码
        ' Key "rfid_psd" in section "rfid_tsg".
        iResult = GetPrivateProfileString("rfid_tsg", "rfid_psd", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function

    Function rfid_usersave(ByVal app As String) As String
        ' The key string is passed to the API exactly as the literal is written; a missing entry
        ' gives "".
        iResult = GetPrivateProfileString("rfid_tsg", " rfid_usersave", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_datatest(ByVal app As String) As String
        ' Reads section "rfid_tsg" with the key literal as written. Like every function here, it
        ' opens the file again on each call, so edits to the file are seen on the next call.
        iResult = GetPrivateProfileString("rfid_tsg", " rfid_datatest", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
    Function rfid_lt(ByVal app As String) As String
        ' The last lookup; a stored value longer than 254 characters still ends with a null inside
        ' the buffer, so the cut returns its first 254 characters.
        iResult = GetPrivateProfileString("rfid_tsg", " rfid_lt", "", sValue, Len(sValue), app)
        iPos = InStr(1, sValue, Chr(0)) '删除字符串尾部空格
        If iPos > 0 Then
            sqlstr = Mid(sValue, 1, iPos - 1) '删除掉尾部空格
        Else
            sqlstr = sValue
        End If
        Return sqlstr
    End Function
End Class
