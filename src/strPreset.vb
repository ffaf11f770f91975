''' <summary>
''' 此结构用于将窗体组件进行说明
''' </summary>
''' <remarks></remarks>
Public Structure strPreset

    ''' <summary>
    ''' 此参数描述场景的名称
    ''' </summary>
    ''' <remarks></remarks>
    Public mName As String

    ''' <summary>
    ''' 此参数描述场景保存的编号
    ''' </summary>
    ''' <remarks></remarks>
    Public SN As Int32
End Structure
