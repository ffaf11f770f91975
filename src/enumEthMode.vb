''' <summary>
''' 此枚举描述与设备的连接方式，即USR.ini中的USRMode
''' </summary>
''' <remarks></remarks>
Public Enum enumEthMode
    ''' <summary>
    ''' 串口连接
    ''' </summary>
    ''' <remarks></remarks>
    AsSerial = 0

    ''' <summary>
    ''' 通过USR网口模块连接
    ''' </summary>
    ''' <remarks></remarks>
    AsNetwork = 1
End Enum
