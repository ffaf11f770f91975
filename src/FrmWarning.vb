''' <summary>
''' DVR异常: the alarm window. WarningCommand (FrmMain.RemoteLinks.vb) shows it and appends each new
''' alarm line to TextUDP, and writes the same line to Warning.log.
''' </summary>
Public Class FrmWarning

End Class
