''' <summary>
''' 此类为枚举控制指令类型
''' </summary>
''' <remarks></remarks>
Public Enum enumSceneCmdType
    ''' <summary>
    ''' 一行的文本代码
    ''' </summary>
    ''' <remarks></remarks>
    AVArrayCommand

    ''' <summary>
    ''' 一段的二进制代码
    ''' </summary>
    ''' <remarks></remarks>
    VGAArrayCommand

    ''' <summary>
    ''' 一段的二进制代码
    ''' </summary>
    ''' <remarks></remarks>
    DVIArrayCommand

    ''' <summary>
    ''' Values count from 0, so DC806Command is 3; reordering the members renumbers every one.
    ''' </summary>
    DC806Command
End Enum
