''' <summary>
''' 此类为用户类型的枚举
''' </summary>
''' <remarks></remarks>
Public Enum enumUserType
    ''' <summary>
    ''' 定义为操作员
    ''' </summary>
    ''' <remarks></remarks>
    AsOperator

    ''' <summary>
    ''' 定义为管理员
    ''' </summary>
    ''' <remarks></remarks>
    AsManager

    ''' <summary>
    ''' 定义为开发员
    ''' </summary>
    ''' <remarks></remarks>
    AsFactory

    ''' <summary>
    ''' 没有登录
    ''' </summary>
    ''' <remarks></remarks>
    AsNoLogin

End Enum
