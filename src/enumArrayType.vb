''' <summary>
''' 此枚举用于描述矩阵的类型
''' </summary>
''' <remarks></remarks>
Public Enum enumArrayType
    ''' <summary>
    ''' 此枚举描述AV矩阵类型
    ''' </summary>
    ''' <remarks></remarks>
    AVArray = 0

    ''' <summary>
    ''' 此枚举描述VGA矩阵类型
    ''' </summary>
    ''' <remarks></remarks>
    VGAArray = 1

    ''' <summary>
    ''' 此枚举描述DVI矩阵类型
    ''' </summary>
    ''' <remarks></remarks>
    DVIArray = 2

    ''' <summary>
    ''' Explicit values keep each matrix type's number fixed; ArrayAll holds 3, after the three
    ''' kinds.
    ''' </summary>
    ArrayAll = 3

    ''' <summary>
    ''' 当前载入的矩阵协议，ClassArray只载入和保存此项；与ArrayAll同为3，FrmArray、FillArray读写的ArrayInfo(3)
    ''' </summary>
    ArrayLighting = 3
End Enum
