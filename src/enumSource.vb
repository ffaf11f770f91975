''' <summary>
''' 此枚举用于描述不同的输入信号接口
''' </summary>
''' <remarks></remarks>
Public Enum enumSource

    ''' <summary>
    ''' InputNone is 0 and is what an unset field reads as. Each input is one above its
    ''' enumSourceInput match: InputVGA is 3, VGAInput is 2.
    ''' </summary>
    InputNone
    ''' <summary>
    ''' 此枚举描述视频输入视频AV1
    ''' </summary>
    ''' <remarks></remarks>
    InputAV1

    ''' <summary>
    ''' 此枚举描述视频输入AV2
    ''' </summary>
    ''' <remarks></remarks>
    InputAV2

    ''' <summary>
    ''' 此枚举描述视频输入VGA
    ''' </summary>
    ''' <remarks></remarks>
    InputVGA

    ''' <summary>
    ''' 此枚举描述视频输入YPbPr
    ''' </summary>
    ''' <remarks></remarks>
    InputYPbPr

    ''' <summary>
    ''' 此枚举描述视频输入HDMI1
    ''' </summary>
    ''' <remarks></remarks>
    InputHDMI1

    ''' <summary>
    ''' 此枚举描述视频输入HDMI2
    ''' </summary>
    ''' <remarks></remarks>
    InputHDMI2

    ''' <summary>
    ''' 此枚举描述视频输入SVideo
    ''' </summary>
    ''' <remarks></remarks>
    InputSVideo

End Enum
