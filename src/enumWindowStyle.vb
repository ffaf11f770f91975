''' <summary>
''' 此四种枚举，描述窗体的类型
''' </summary>
''' <remarks></remarks>
Public Enum enumWindowStyle

    ''' <summary>
    ''' 此枚举描述画中画图案
    ''' </summary>
    ''' <remarks></remarks>
    PIPWindow

    '''<summary>
    ''' 此枚举描述多小画面图案
    ''' </summary>
    MultiWindow
End Enum
