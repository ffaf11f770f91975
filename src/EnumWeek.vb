''' <summary>
''' 此枚举描述定时开关机的频率，0到6为每周日到每周六
''' </summary>
''' <remarks></remarks>
Public Enum EnumWeek
    ''' <summary>
    ''' 每天
    ''' </summary>
    ''' <remarks></remarks>
    Everyday = 7
End Enum
