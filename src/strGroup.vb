''' <summary>
''' 此结构用于将视频墙中窗体进行分组
''' </summary>
''' <remarks></remarks>
Public Structure strGroup
    ''' <summary>
    ''' All Int32 counts, starts and sizes begin at zero in a new instance.
    ''' </summary>
    Public CountX As Int32
    Public CountY As Int32
    Public StartX As Int32
    Public StartY As Int32
    Public SizeX As Int32
    Public SizeY As Int32
    Public AVName As String
    Public VGAName As String
    Public DVIName As String
    Public AVSN As Int32
    Public VGASN As Int32
    Public DVISN As Int32
    ''' <summary>
    ''' Color is a value type; unassigned, each of these three fields is Color.Empty.
    ''' </summary>
    Public ForeColor As Color
    Public BackColor As Color
    Public SubForeColor As Color
End Structure
