''' <summary>
''' 此枚举描述编辑操作的类型
''' </summary>
''' <remarks></remarks>
Public Enum EditType
    ''' <summary>
    ''' Explicit values 0 to 2 keep each edit kind's number fixed if members are reordered.
    ''' </summary>
    AsAdd = 0
    AsModify = 1
    AsDelete = 2
End Enum
