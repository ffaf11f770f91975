''' <summary>
''' 此枚举用于描述信号解码的接口
''' </summary>
''' <remarks></remarks>
Public Enum enumSourceInput
    ''' <summary>
    ''' 此枚举描述接口类型为AV1
    ''' </summary>
    ''' <remarks></remarks>
    AVInput1

    ''' <summary>
    ''' 此枚举描述接口类型为AV2
    ''' </summary>
    ''' <remarks></remarks>
    AVInput2

    ''' <summary>
    ''' 此枚举描述接口类型为VGA
    ''' </summary>
    ''' <remarks></remarks>
    VGAInput

    ''' <summary>
    ''' 此枚举描述接口类型为YPbPr
    ''' </summary>
    ''' <remarks></remarks>
    YPbPrInput

    ''' <summary>
    ''' 此枚举描述接口类型为HDMI1
    ''' </summary>
    ''' <remarks></remarks>
    HDMI1Input

    ''' <summary>
    ''' 此枚举描述接口类型为HDMI2
    ''' </summary>
    ''' <remarks></remarks>
    HDMI2Input

    ''' <summary>
    ''' 此枚举描述接口类型为SVideo
    ''' </summary>
    ''' <remarks></remarks>
    SVideoInput

End Enum
