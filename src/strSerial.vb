''' <summary>
''' 将RS232的参数传入
''' </summary>
''' <remarks></remarks>
Public Structure StrSerial
    ''' <summary>
    ''' The port settings are plain Int32 values with no range checks here.
    ''' </summary>
    Public strName As String
    Public DataBit As Int32
    Public StartBit As Int32
    Public StopBit As Int32
    Public Parity As Int32
    Public BaudRate As Int32

End Structure
