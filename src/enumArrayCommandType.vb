''' <summary>
''' 此枚举描述矩阵指令的类型
''' </summary>
''' <remarks></remarks>
Public Enum enumArrayCommandType
    ''' <summary>
    ''' 文本指令
    ''' </summary>
    ''' <remarks></remarks>
    ASCIICommand = 0

    ''' <summary>
    ''' 二进制指令
    ''' </summary>
    ''' <remarks></remarks>
    ByteCommand = 1
End Enum
