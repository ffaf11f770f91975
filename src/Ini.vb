''' <summary>
''' Reads and writes string values in one INI file, whose path is given at construction, through the
''' ANSI Windows profile functions in kernel32.
''' </summary>
Public Class Ini
    Private sPath As String = ""
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal section As String, ByVal key As String, ByVal val As String, ByVal filePath As String) As Long
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal section As String, ByVal key As String, ByVal def As String, ByVal retVal As Text.StringBuilder, ByVal size As Int32, ByVal filePath As String) As Long

    '构造方法  
    Public Sub New(ByVal Path As String)
        sPath = Path
    End Sub

    '写入INI文件  
    Public Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        WritePrivateProfileString(section, key, value, sPath)
    End Sub

    '读出INI文件  
    Public Function ReadValue(ByVal section As String, ByVal key As String) As String
        '每次从ini中读取多少字节  
        Dim temp As New System.Text.StringBuilder(255)
        ' The 255-character buffer includes the terminator, so at most 254 characters come back; a
        ' missing section or key yields the empty default.
        GetPrivateProfileString(section, key, "", temp, 255, sPath)
        Return temp.ToString
    End Function
End Class
