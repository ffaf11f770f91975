''' <summary>
''' 此结构描述发送接口相关配置信息
''' </summary>
''' <remarks></remarks>
Public Structure strSenders
    ''' <summary>
    ''' Both arrays start as Nothing, and structure copies share them.
    ''' </summary>
    Public WindowID As Byte()
    Public SerdesID As Byte()
    Public SendesAviable As Boolean
End Structure
