''' <summary>
''' 此结构描述IP显示矩阵配置
''' </summary>
''' <remarks></remarks>
Structure strIPArray
    ''' <summary>
    ''' The structure has no access modifier, so it is Friend and these fields stay within the
    ''' assembly.
    ''' </summary>
    Public IPPortDisplayEmpty As Boolean
    Public IPPortDisplayAddress As String
    Public IPPortDisplayWindowQty As Integer
End Structure
