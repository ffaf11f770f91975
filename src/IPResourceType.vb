''' <summary>
''' 此枚举描述IP资源节点的类型
''' </summary>
''' <remarks></remarks>
Public Enum IPResourceType
    ''' <summary>
    ''' Explicit values 0 to 3 keep each node kind's number fixed if members move.
    ''' </summary>
    AsRootNode = 0
    AsArea = 1
    AsDevice = 2
    AsPort = 3
End Enum
