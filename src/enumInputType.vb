''' <summary>
''' 此枚举描述各种不同接口的类型
''' </summary>
''' <remarks></remarks>

Public Enum enumInputType As Byte
    ''' <summary>
    ''' 此枚举描述类型AV
    ''' </summary>
    ''' <remarks></remarks>
    AsAV = 0

    ''' <summary>
    ''' 此枚举描述类型VGA
    ''' </summary>
    ''' <remarks></remarks>
    AsVGA = 1

    ''' <summary>
    ''' 此枚举描述类型HDMI
    ''' </summary>
    ''' <remarks></remarks>
    AsHDMI = 2

    ''' <summary>
    ''' 此枚举描述类型DP
    ''' </summary>
    ''' <remarks></remarks>
    AsDP = 3

    ''' <summary>
    ''' 此枚举描述类型SVIDEO
    ''' </summary>
    ''' <remarks></remarks>
    AsSVIDEO = 4

    ''' <summary>
    ''' 此枚举描述需要网络预览的第一种类型，与AsSVIDEO同值
    ''' </summary>
    AsBNC = 4

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面0
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCamera1 = 5

    ''' <summary>
    ''' 此枚举描述第一种IP接收类型，与AsIPCamera1同值，其后的类型都是IP端口
    ''' </summary>
    AsIPRx = 5

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面1
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCamera4 = 6

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面2
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCamera8 = 7

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面3
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCamera9 = 8

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面4
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCamera16 = 9

    ''' <summary>
    ''' 此枚举描述类型IP摄像头画面5
    ''' </summary>
    ''' <remarks></remarks>
    AsIPCameraMAX = 10

End Enum
