''' <summary>
''' 此结构用于存储用户相关的数据
''' </summary>
''' <remarks></remarks>
Public Structure strUser
    ''' <summary>
    ''' 此参数为用户名
    ''' </summary>
    ''' <remarks></remarks>
    Public strName As String
    ''' <summary>
    '''  此参数为登陆密码
    ''' </summary>
    ''' <remarks></remarks>
    Public strPassword As String

    ''' <summary>
    ''' 操作用户的等级
    ''' </summary>
    ''' <remarks></remarks>
    Public enumUser As MagicTunning.enumUserType

End Structure
