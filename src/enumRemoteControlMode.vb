''' <summary>
''' Members count from 0 in declared order, so reordering them changes their numbers.
''' </summary>
Public Enum enumRemoteControlMode
    ''' <summary>
    ''' 使用windows消息传递
    ''' </summary>
    ''' <remarks></remarks>
    AsMessage

    ''' <summary>
    ''' 使用TCPIP消息传递
    ''' </summary>
    ''' <remarks></remarks>
    AsTCPIP

    ''' <summary>
    ''' 使用UDP消息传递
    ''' </summary>
    ''' <remarks></remarks>
    AsUDP

End Enum
