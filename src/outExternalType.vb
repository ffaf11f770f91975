''' <summary>
''' 与输出相关联的结构
''' </summary>
''' <remarks></remarks>
Public Structure outexternaltype
    ''' <summary>
    ''' The two indexes are separate fields, and both are 0 until assigned.
    ''' </summary>
    Public screenindex As Int32
    Public realindex As Int32

End Structure
