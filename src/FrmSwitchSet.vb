''' <summary>
''' Lets the user set up source rotation for the active display window and saves or loads those
''' settings by plan name. Each window's interval and source list live in FrmMain.expoll, indexed by
''' window ID. ButtonX1_Click checks the typed interval and the "%"-terminated list of source
''' indices, then writes them into expoll for the active window. SaveSwitchMessage and
''' LoadSwitchMessage copy expoll to and from one INI section per plan, using the Win32 profile API
''' wrappers GetINI and WriteINI.
''' </summary>
Public Class FrmSwitchSet

#Region "定义变量"
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Set by LoadSwitchMessage to the window count read from the plan section.
    ''' </summary>
    Public mWinCount As Integer
#End Region

    ''' <summary>
    ''' 定义轮切通道类
    ''' </summary>
    Public myWinMessage As mWinMessage
    Structure mWinMessage
        Dim mWindowCount As Integer '窗口个数
        Dim mWinID() As Integer '每个窗口的源数
    End Structure
#Region "退出"
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
#End Region

    Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        '读INI文件

        Dim mystring As String
        ' Pads the string to 256 spaces so the API has a buffer to fill, and Len then passes 256
        ' as its size.
        mystring = LSet(mystring, 256)

        Call GetPrivateProfileString(Section, AppName, lpDefault, mystring, Len(mystring), FileName)

        ' The API ends the value with a null character, so everything from the first null onward
        ' is dropped.
        GetINI = Strings.Left(mystring, InStr(mystring, vbNullChar) - 1)

    End Function

    Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long
        '写ini文件

        Dim retval As Long
        retval = WritePrivateProfileString(Section, AppName, lpDefault, FileName)
        WriteINI = retval

    End Function
    ''' <summary>
    ''' 读取轮切配置文件
    ''' </summary>
    Public Sub LoadSwitchMessage(ByVal plan_name As String)
        Dim source_count As Integer
        Dim win_id As Integer
        Dim s_win As Integer
        Dim s_sour As Integer
        Dim FILE_NAME As String
        Dim k1 As System.IO.FileStream
        ' The INI file sits next to the executable, and each plan uses its own section named
        ' "SwitchMessage预案" plus the plan name.
        FILE_NAME = Application.StartupPath & "\" & "SwitchMessage" & ".ini"
        If System.IO.File.Exists(FILE_NAME) = True Then
            ' The default of "0" means a missing plan section gives zero windows and an early
            ' return.
            mWinCount = INTEGER.Parse(GetINI("SwitchMessage预案" & plan_name, "窗口数量", "0", FILE_NAME))
            If mWinCount = 0 Then
                Return
            End If
            For s_win = 1 To mWinCount
                ' Window keys are numbered from 1 in the order they were saved. These keys have no
                ' numeric default, so each must be present and hold an integer for parsing to
                ' succeed.
                win_id = INTEGER.Parse(GetINI("SwitchMessage预案" & plan_name, "窗口" & s_win.ToString & "ID", "", FILE_NAME))
                source_count = INTEGER.Parse(GetINI("SwitchMessage预案" & plan_name, "窗口" & s_win.ToString & "信号数量", "", FILE_NAME))
                FrmMain.expoll(win_id).Interval = INTEGER.Parse(GetINI("SwitchMessage预案" & plan_name, "窗口" & s_win.ToString & "时间间隔", "", FILE_NAME))
                ' ReDim with the count as upper bound makes UBound equal the count, which matches
                ' what SaveSwitchMessage writes as the signal count.
                ReDim FrmMain.expoll(win_id).source(SOURCE_COUNT)
                For s_sour = 0 To source_count - 1
                    FrmMain.expoll(win_id).Source(s_sour) = INTEGER.Parse(GetINI("SwitchMessage预案" & plan_name, "窗口" & s_win.ToString & "信号" & s_sour.ToString, "", FILE_NAME))
                Next
            Next


        Else
            '建立ini文件
            k1 = New System.IO.FileStream((Application.StartupPath & "\" & "SwitchMessage" & ".ini"), System.IO.FileMode.Create)
            ' When the file is missing, only an empty file is created and expoll is left as it
            ' was.
            k1.Close()
            FILE_NAME = Application.StartupPath & "\" & "SwitchMessage" & ".ini"
            Return
        End If
    End Sub
    ''' <summary>
    ''' 设置轮切配置文件
    ''' </summary>
    Public Sub SaveSwitchMessage(ByVal plan_name As String)
        Dim current_win As UserWindow
        Dim FILE_NAME As String
        Dim tempAllWin As Object
        Dim win_num As Integer
        Dim win_sour As Integer
        Dim i As Integer
        win_num = 0
        FILE_NAME = Application.StartupPath & "\" & "SwitchMessage" & ".ini"
            ' Only UserWindow controls with a nonzero interval are saved. win_num renumbers them
            ' 1, 2, … in the order they are found, so file numbering need not match window IDs.
            For i = 0 To CurGroup.GroupCount - 1
                For Each tempAllWin In FrmMain.mPanelBack(i).Controls
                    If TypeOf tempAllWin Is UserWindow Then
                        current_win = tempAllWin
                        '计算开窗数量
                        If FrmMain.expoll(current_win.WindowID).Interval <> 0 Then
                            win_num = win_num + 1
                            '设置所有轮切参数
                            WriteINI("SwitchMessage预案" & plan_name, "窗口" & win_num.ToString & "ID", current_win.WindowID, FILE_NAME)
                            WriteINI("SwitchMessage预案" & plan_name, "窗口" & win_num.ToString & "时间间隔", FrmMain.expoll(current_win.WindowID).Interval, FILE_NAME)
                            ' UBound is written as the count because source arrays are sized with
                            ' their upper bound equal to the number of entries, leaving the last
                            ' slot unused.
                            WriteINI("SwitchMessage预案" & plan_name, "窗口" & win_num.ToString & "信号数量", UBound(FrmMain.expoll(current_win.WindowID).Source), FILE_NAME)
                            For win_sour = 0 To UBound(FrmMain.expoll(current_win.WindowID).Source) - 1
                                WriteINI("SwitchMessage预案" & plan_name, "窗口" & win_num.ToString & "信号" & win_sour.ToString, FrmMain.expoll(current_win.WindowID).Source(win_sour), FILE_NAME)
                            Next
                        End If
                    End If
                Next

            Next
            ' The count is written after the window keys. Keys from an earlier, larger save stay
            ' in the file, but loading stops at this count and never reads them.
            WriteINI("SwitchMessage预案" & plan_name, "窗口数量", win_num, FILE_NAME)
    End Sub
#Region "确认"
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim mytempstr() As String
        Dim jind As Integer
        Dim pre_name As String
        Dim source As String
        Dim SourID As Integer
        Dim sour_index As Integer
        Dim i As Integer
        Dim win_p As UserWindow
        Dim panel_num As Integer
        Dim temp_sourstr As String
        For panel_num = 0 To CurGroup.GroupCount - 1
            win_p = FrmMain.mPanelBack(panel_num).GetActiveWindow()
            ' Finds the panel whose active window is FrmMain.one_win. If none matches, win_p stays
            ' as the active window of the last panel checked.
            If win_p Is FrmMain.one_win Then
                Exit For
            End If
        Next
        '判定信号是否能安置
        Try
            mytempstr = Split(Me.TextBoxX2.Text, "%")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' An upper bound below 1 means the text contains no "%" at all.
        If UBound(mytempstr) < 1 Then
            MsgBox("请输入正确设置")
            Return
        End If

        ' "3%5%" splits into {"3","5",""}, so an empty last element shows the text ends with "%".
        If mytempstr(UBound(mytempstr)) = "" Then
        Else
            MsgBox("请以%结尾")
            Return
        End If
        '判定普通信号	
        Try
            For jind = 0 To UBound(mytempstr) - 1
                If mytempstr(jind) = "" Then
                    Continue For
                End If
                ' Each entry is used as an index into ExternalData, and its type must match the
                ' window's current input. A non-numeric entry throws and is caught below.
                If CurExternal.ExternalData(Integer.Parse(mytempstr(jind))).SourceType <> CurExternal.ExternalData(win_p.InputIndex).SourceType Then
                    MsgBox("禁止普通信号与DP信号之间相互切换，请重新填写")
                    Return
                End If
            Next
        Catch ex As Exception
            MsgBox("请输入正确设置")
            Return
        End Try
        Try
            FrmMain.expoll(win_p.WindowID).Interval = INTEGER.Parse(Me.TextBoxX1.Text)
        Catch ex As Exception
            MsgBox("请输入正确的数字")
            Return
        End Try

        pre_name = ""
        '检测轮切通道设置
        source = Me.TextBoxX2.Text
        If source = "" Then
            MsgBox("请输入正确配置")
            Return
        End If
        ' Empty entries are removed, so "3%%5%" becomes "3%5%".
        temp_sourstr = String.Join("%", Split(source, "%").Where(Function(s) s <> "")) & "%" ' empty entries are skipped, as the check above skips them
        ' The length difference counts the separators: "3%5%" is 4 long and "35" is 2, so SourID
        ' is 2.
        SourID = Len(temp_sourstr) - Len(Replace(temp_sourstr, "%", ""))
        ReDim FrmMain.expoll(win_p.WindowID).Source(SourID)
        i = InStr(temp_sourstr, "%")
        ' The loop stops when % is the first character of the remaining text.
        While i > 1
            pre_name = Mid(temp_sourstr, 1, i - 1)
            temp_sourstr = Mid(temp_sourstr, i + 1, temp_sourstr.Length - i + 1)
            i = InStr(temp_sourstr, "%")
            FrmMain.expoll(win_p.WindowID).Source(sour_index) = pre_name
            sour_index = sour_index + 1
        End While

        ' The form closes only after the interval and sources have been stored.
        Me.Close()
    End Sub
#End Region



End Class
