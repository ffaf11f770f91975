''' <summary>
''' 此类为枚举子窗体的状态
''' </summary>
''' <remarks></remarks>
Public Enum enumSubWindowStatus
    ''' <summary>
    ''' 正常的状态
    ''' </summary>
    ''' <remarks></remarks>
    NormalWindow

    ''' <summary>
    ''' 最大化到窗体
    ''' <example>
    '''  mSubWindowInstance.WindowState = FormWindowState.Maximized
    ''' </example>
    ''' </summary>
    ''' <remarks></remarks>
    MaxWindow

    ''' <summary>
    ''' 全屏化到整个屏幕中
    ''' <example>
    '''mSubWindowInstance.Left = My.Computer.Screen.Bounds.Left
    '''mSubWindowInstance.Top = My.Computer.Screen.Bounds.Top
    '''mSubWindowInstance.Width = My.Computer.Screen.Bounds.Width
    '''mSubWindowInstance.Height = My.Computer.Screen.Bounds.Height
    ''' </example>
    ''' </summary>
    ''' <remarks></remarks>
    MaxRangeWindow

End Enum
