''' <summary>
''' 此枚举描述IP资源的协议类型
''' </summary>
''' <remarks></remarks>
Public Enum IPResourceSupplier
    ''' <summary>
    ''' Explicit values keep each supplier's number unchanged if the members are reordered.
    ''' </summary>
    onvif = 0
    rtsp = 1
    dahua = 2
End Enum
