''' <summary>
''' Dim fields in a Structure are Public; an unset CmdType reads as AVArrayCommand, value 0.
''' </summary>
Public Structure strScene
    ''' <summary>
    ''' 此参数表示指令的类型
    ''' </summary>
    ''' <remarks></remarks>
    Dim CmdType As enumSceneCmdType
    ''' <summary>
    ''' 此参数描述代码
    ''' </summary>
    ''' <remarks></remarks>
    Dim CmdCode As Int32
    ''' <summary>
    ''' 此参数描述起始位置
    ''' </summary>
    ''' <remarks></remarks>
    Dim StartPos As Int32
    ''' <summary>
    ''' 此参数描述结束位置
    ''' </summary>
    ''' <remarks></remarks>
    Dim EndPos As Int32

    Dim CmdPara As Int32
    Dim CmdDelay As Int32

End Structure
