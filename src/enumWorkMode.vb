''' <summary>
''' 此枚举用于描述软件的工作
''' </summary>
''' <remarks></remarks>
Public Enum enumWorkMode
    ''' <summary>
    ''' 默认方式，本题进行系统处理，不依赖于外部联机计算机
    ''' </summary>
    ''' <remarks></remarks>
    AsSingle

    ''' <summary>
    ''' 联机方式，软件作为客户端
    ''' </summary>
    ''' <remarks></remarks>
    AsClient

    ''' <summary>
    ''' 联机方式，软件作为服务端
    ''' </summary>
    ''' <remarks></remarks>
    AsServer

End Enum
