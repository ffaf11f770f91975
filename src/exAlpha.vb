''' <summary>
''' 此结构用于将窗体组件进行说明
''' </summary>
''' <remarks></remarks>
Public Structure Exalpha
    ''' <summary>
    ''' A new Exalpha has Alpha 0 until a value is assigned.
    ''' </summary>
    Public Alpha As Integer

End Structure
