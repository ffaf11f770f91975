''' <summary>
''' 此结构用于将窗体组件进行说明
''' </summary>
''' <remarks></remarks>
Public Structure strExternalType

    ''' <summary>
    ''' 此参量用于描述不同的接口
    ''' </summary>
    ''' <remarks></remarks>
    Public Input As Int32

    ''' <summary>
    ''' 定义输入的源
    ''' </summary>
    ''' <remarks>
    '''     Public strExternalType.SourceInput As Int32
    ''' </remarks>
    Public SourceInput As Int32

    ''' <summary>
    ''' 此参量用户描述接口是否连接
    ''' </summary>
    ''' <remarks></remarks>
    Public Connected As Boolean

    ''' <summary>
    ''' 此参数描述接口或所定义的类型
    ''' </summary>
    ''' <remarks></remarks>
    Public SourceType As enumInputType

    ''' <summary>
    ''' 源定义中的描述
    ''' </summary>
    ''' <remarks>
    '''  Public strExternalType.Description As String
    ''' </remarks>
    Public Description As String

End Structure
