''' <summary>
''' 此枚举描述IP解码的类型
''' </summary>
''' <remarks></remarks>
Public Enum enumIPDecodeType

    ''' <summary>
    ''' 此枚举描述IP解码类型为海康DVR
    ''' </summary>
    ''' <remarks></remarks>
    AsH3C

    ''' <summary>
    ''' 此枚举描述IP解码类型为大华NVD
    ''' </summary>
    ''' <remarks></remarks>
    AsDaHua

    ''' <summary>
    ''' 此枚举描述IP解码类型为博晤东Linux
    ''' </summary>
    ''' <remarks></remarks>
    AsBoSaiDongLinux

    ''' <summary>
    ''' 此枚举描述IP解码类型为博晤东XP
    ''' </summary>
    ''' <remarks></remarks>
    AsBoSaiDongXP

    ''' <summary>
    ''' 此枚举描述IP解码类型为海控XP
    ''' </summary>
    ''' <remarks></remarks>
    AsHaiKongXP

    ''' <summary>
    ''' 此枚举描述IP解码类型为海控DVR
    ''' </summary>
    ''' <remarks></remarks>
    AsHaiKongDVR

    ''' <summary>
    ''' 此枚举描述IP解码类型为海控Odin
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    AsOdin

    ''' <summary>
    ''' 此枚举描述IP解码类型为关闭
    ''' </summary>
    ''' <remarks></remarks>
    AsClose

    ''' <summary>
    ''' 此枚举描述IP解码类型为Ralnebex解码器
    ''' </summary>
    ''' <remarks></remarks>
    AsRalnebex
End Enum
