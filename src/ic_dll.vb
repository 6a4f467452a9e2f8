''' <summary>
''' Holds the same six mwrf32.dll declarations as Class_ick_dll: rf_init takes a port and baud, the
''' rest take an Integer icdev, and rf_card and rf_anticoll pass a UInt64 by reference.
''' </summary>
Public Class ic_dll

    Declare Function rf_init Lib "mwrf32.dll" (ByVal port As Short, ByVal baud As Int64) As Integer
    Declare Function rf_exit Lib "mwrf32.dll" (ByVal icdev As Integer) As Integer
    Declare Function rf_beep Lib "mwrf32.dll" (ByVal icdev As Integer, ByVal _Msec As UInteger) As Integer
    Declare Function rf_card Lib "mwrf32.dll" (ByVal icdev As Integer, ByVal _Mode As Char, ByRef Snr As UInt64) As Int16    '/* 寻卡 */
    Declare Function rf_anticoll Lib "mwrf32.dll" (ByVal icdev As Integer, ByVal _Bcnt As Char, ByRef IcCardNo As UInt64) As Integer
    Declare Function rf_halt Lib "mwrf32.dll" (ByVal icdev As Integer) As Integer

End Class
