''' <summary>
''' 此结构用于将窗体组件进行说明
''' </summary>
''' <remarks></remarks>
Public Structure strPowerOnOff

    ''' <summary>
    ''' 此参数用于描述设备是否打开
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOn As Boolean

    ''' <summary>
    ''' 开机设置的星期
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOnFrequency As Integer

    ''' <summary>
    ''' 开机设置的时间
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOnTime As DateTime

    ''' <summary>
    ''' 此参量用于描述设备是否关闭
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOff As Boolean

    ''' <summary>
    ''' 关机设置的星期
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOffFrequency As Integer

    ''' <summary>
    ''' 关机设置的时间
    ''' </summary>
    ''' <remarks></remarks>
    Public mPowerOffTime As DateTime

End Structure
