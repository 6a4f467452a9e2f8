''' <summary>
''' Declares entry points in the native regoMPTWin.dll for a serial ASCII printer: opening by port
''' number, buffer clearing, status query, COM baud setting, string output, line feeds, paper
''' cutting and closing. Each returns an Int32 code.
''' </summary>
Module Module_epson

    Declare Function ASCII_OpenPrinter Lib "regoMPTWin.dll" (ByVal portnum As Int32) As Int32

    ''' <summary>
    ''' The Alias repeats the exported name, so binding is the same as the unaliased
    ''' ASCII_OpenPrinter above.
    ''' </summary>
    Declare Function ASCII_ClosePrinter Lib "regoMPTWin.dll" Alias "ASCII_ClosePrinter" () As Int32

    Declare Function ASCII_ClearBuffer Lib "regoMPTWin.dll" Alias "ASCII_ClearBuffer" () As Int32

    Declare Function ASCII_GetPrintStatus Lib "regoMPTWin.dll" Alias "ASCII_GetPrintStatus" () As Int32

    ''''com参数设置
    Declare Function ASCII_SetComPortParam Lib "regoMPTWin.dll" (ByVal botelv As Int32) As Int32

    ''''string 打印
    Declare Function ASCII_SendString Lib "regoMPTWin.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByRef text As String) As Int32

    ''''换行数 iLines:一次性可以向前换n行
    Declare Function ASCII_PrintLF Lib "regoMPTWin.dll" (ByVal iLines As Int32) As Int32

    ''''切纸
    Declare Function ASCII_CutPaper Lib "regoMPTWin.dll" (ByVal fullCut As Boolean, ByVal feedCut As Boolean) As Int32

End Module
