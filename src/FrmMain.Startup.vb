' Runs the main form's startup: it reads settings, handles login, creates the shared Cur*
' configuration objects, fills the AdvTree views from the Scene, Record and Array folders and from
' the loaded objects, and starts background threads for PIP writes, network messages and scheduled
' recycles. FrmMain_Load drives all of it, and it creates those objects in the order that
' InitalizeTree and InitParameter need. Worker threads share plain form fields with the UI, such
' as NewModeDataPIP, mClosed and mRecycleStart, and pass UI work back through BeginInvoke. The
' string overloads of PreviewConfig and StartNetPreview copy their text into unmanaged ANSI
' buffers for the pointer-based overloads.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports System.Management.ManagementObjectSearcher
Imports System.Management.ManagementObjectCollection
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Imports System.Math
Imports System.Threading
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient 'Add a reference from "project"->"add reference" in the "Browse" tab find "MySql.Data" and click "Ok"
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


    ''' <summary>
    ''' Copies the address, user name and password into unmanaged ANSI buffers and calls the
    ''' pointer-based overload. The port is narrowed with Convert.ToUInt16, so a value outside 0 to
    ''' 65535 throws OverflowException. That happens inside the Try, so the buffers are still
    ''' released.
    ''' </summary>
    Public Overloads Function PreviewConfig(ByVal ip As String, ByVal previewMode As Integer, ByVal channel() As Integer, ByVal userName As String, ByVal password As String, ByVal port As Integer) As Integer
        Dim mIp As IntPtr = Marshal.StringToHGlobalAnsi(ip)
        Dim mUser As IntPtr = Marshal.StringToHGlobalAnsi(userName)
        Dim mPassword As IntPtr = Marshal.StringToHGlobalAnsi(password)
        Try
            Return Me.PreviewConfig(mIp, previewMode, channel, mUser, mPassword, Convert.ToUInt16(port))
        Finally
            ' The buffers only need to live for the duration of the call, so they are freed as
            ' soon as it returns or throws.
            Marshal.FreeHGlobal(mIp)
            Marshal.FreeHGlobal(mUser)
            ' The password buffer is overwritten with zeros before it is released, so its
            ' plaintext does not stay in unmanaged memory.
            Marshal.ZeroFreeGlobalAllocAnsi(mPassword)
        End Try
    End Function
    ''' <summary>
    ''' Works like the PreviewConfig wrapper: it marshals the strings to ANSI buffers, narrows the
    ''' port to UInt16 and frees the buffers in Finally, after the pointer-based overload returns or
    ''' throws.
    ''' </summary>
    Public Overloads Function StartNetPreview(ByVal handle As IntPtr, ByVal previewMode As Integer, ByVal ip As String, ByVal channel() As Integer, ByVal userName As String, ByVal password As String, ByVal port As Integer) As Integer
        Dim mIp As IntPtr = Marshal.StringToHGlobalAnsi(ip)
        Dim mUser As IntPtr = Marshal.StringToHGlobalAnsi(userName)
        Dim mPassword As IntPtr = Marshal.StringToHGlobalAnsi(password)
        Try
            Return Me.StartNetPreview(handle, previewMode, mIp, channel, mUser, mPassword, Convert.ToUInt16(port))
        Finally
            Marshal.FreeHGlobal(mIp)
            Marshal.FreeHGlobal(mUser)
            Marshal.ZeroFreeGlobalAllocAnsi(mPassword)
        End Try
    End Function
    ''' <summary>
    ''' Adds one checkable row to AdvTreeBatch for each top-level .dat file in the Scene folder. The
    ''' first column is a running number from 1, and the second cell holds the bare file name, which
    ''' ProcessRecycle later reads back as Cells(1) to load the file. If the folder is missing, it
    ''' is created and the tree gets no rows. Rows are appended, not replaced.
    ''' </summary>
    Public Sub LoadSceneFiles()
        Dim cFile As String
        Dim dFile As String
        Dim i As Integer
        Dim iNode As Node
        Dim DirectoryName As String

        i = 1
        DirectoryName = Application.StartupPath & "\Scene"
        If My.Computer.FileSystem.DirectoryExists(DirectoryName) = True Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(DirectoryName, FileIO.SearchOption.SearchTopLevelOnly, "*.dat")
                dFile = foundFile
                ' Strips the folder path and its trailing backslash. For example, if DirectoryName
                ' is 12 characters long, the backslash sits at position 13 and Mid starts at 14,
                ' which leaves just the file name.
                cFile = Mid(dFile, Len(DirectoryName) + 2)

                iNode = New Node()
                iNode.Text = i
                iNode.Cells.Add(New Cell(cFile))
                i = i + 1
                iNode.CheckBoxVisible = True

                Me.AdvTreeBatch.Nodes.Add(iNode)
            Next
        Else
            System.IO.Directory.CreateDirectory(DirectoryName)
        End If
    End Sub
    ''' <summary>
    ''' Same as LoadSceneFiles, but it lists .rec files from the Record folder into AdvTreeRecord.
    ''' Cells(1) holds the name that the recycle type 2 path plays back.
    ''' </summary>
    Public Sub LoadRecordFiles()
        Dim cFile As String
        Dim dFile As String
        Dim i As Integer
        Dim iNode As Node
        Dim DirectoryName As String

        i = 1
        DirectoryName = Application.StartupPath & "\Record"

        If My.Computer.FileSystem.DirectoryExists(DirectoryName) = True Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(DirectoryName, FileIO.SearchOption.SearchTopLevelOnly, "*.rec")
                dFile = foundFile
                cFile = Mid(dFile, Len(DirectoryName) + 2)

                iNode = New Node()
                iNode.Text = i
                iNode.Cells.Add(New Cell(cFile))
                i = i + 1
                iNode.CheckBoxVisible = True

                Me.AdvTreeRecord.Nodes.Add(iNode)
            Next
        Else
            System.IO.Directory.CreateDirectory(DirectoryName)
        End If
    End Sub
    ''' <summary>
    ''' Loads one matrix definition file from the Array folder and lists its input descriptions as
    ''' numbered children under the root node at position cNodeTick of AdvTreeArray. InitalizeTree
    ''' passes k, which at that moment equals the index of the root it has just added.
    ''' </summary>
    Private Sub FillArray(ByVal cNodeTick As Integer, ByVal mFileName As String, ByVal ArrayType As enumArrayType)
        Dim mRow As Integer
        Dim dNode As Node
        Dim mDes As String
        Dim mNode As Node = Nothing
        If ArrayType = enumArrayType.AVArray Then mNode = AdvTreeArray.Nodes.Item(cNodeTick)
        If ArrayType = enumArrayType.VGAArray Then mNode = AdvTreeArray.Nodes.Item(cNodeTick)
        If ArrayType = enumArrayType.DVIArray Then mNode = AdvTreeArray.Nodes.Item(cNodeTick)
        If mNode Is Nothing Then Exit Sub
        If mNode.Nodes.Count > 0 Then
            ' Old children are removed before the load. If LoadArray then fails, the root is left
            ' with no children.
            mNode.Nodes.Clear()
        End If
        mFileName = Application.StartupPath & "\Array\" & mFileName
        If CurArray.LoadArray(mFileName) = True Then
            ' After a load, the data in ArrayInfo(3) is copied into the slot for this matrix type.
            ' InitalizeTree then reads the name back from index 0, 1 or 2.
            CurArray.ArrayInfo(ArrayType) = CurArray.ArrayInfo(3)
            ' The description file has the same name with its last three characters replaced by
            ' "des", so "name.abc" becomes "name.des". If that file is missing, the StreamReader
            ' throws, and InitalizeTree's error handler catches it.
            mDes = Mid(mFileName, 1, Len(mFileName) - 3) + "des"
            Dim sr As New StreamReader(mDes)
            Dim line As String
            Do
                line = sr.ReadLine()
                If line Is Nothing Then Exit Do

                mRow = mRow + 1
                dNode = New Node
                dNode.Text = mRow
                dNode.Cells.Add(New Cell(line))
                mNode.Nodes.Add(dNode)
            Loop Until mRow >= CurArray.ArrayInfo(3).ArrayInput Or line Is Nothing

            sr.Close()
        End If
    End Sub
    ''' <summary>
    ''' Adds one child per sub-input under an IP camera source node. The count comes from the camera
    ''' source type: 1, 4, 8, 9 or 16.
    ''' </summary>
    Private Sub FillSubExternalNode(ByVal Node As Node, ByVal mSourceType As enumInputType)
        Dim i As Integer
        Dim j As Node
        Dim SubNum As Integer
        If mSourceType = enumInputType.AsIPCamera1 Then
            SubNum = 1
        ElseIf mSourceType = enumInputType.AsIPCamera4 Then
            SubNum = 4
        ElseIf mSourceType = enumInputType.AsIPCamera8 Then
            SubNum = 8
        ElseIf mSourceType = enumInputType.AsIPCamera9 Then
            SubNum = 9
        ElseIf mSourceType = enumInputType.AsIPCamera16 Then
            SubNum = 16
        End If
        ' Any other source type leaves SubNum at 0 and returns before the existing children are
        ' touched.
        If SubNum = 0 Then Exit Sub
        Node.Nodes.Clear()

        ' For these two decode types, the children are already cleared at this point, so the node
        ' is left with no sub-inputs.
        If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then
            Exit Sub
        End If
        If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
            Exit Sub
        End If
        For i = 1 To SubNum
            j = New Node
            j.Text = "子输入" & i
            ' The label is numbered from 1, while Name and TagString hold the zero-based sub-input
            ' index.
            j.Name = i - 1
            j.TagString = i - 1
            If Node Is Nothing = False Then
                Node.Nodes.Add(j)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the matrix tree and appends the external-source tree, the external input combo and
    ''' the batch tree from CurGroup, CurArray, CurExternal, CurIPPort and CurBatch, so all of them
    ''' must exist before the call. Only AdvTreeArray is cleared here, so a second call adds
    ''' duplicate entries to the other views.
    ''' </summary>
    Public Sub InitalizeTree()
        Dim i As Integer
        Dim iNode As Node
        Dim arNode As Node
        Dim j As Integer
        Dim k As Integer
        ' Any runtime error jumps to the message at the end, and the remaining sections are
        ' skipped.
        On Error GoTo wrong
        j = 0
        k = 0
        AdvTreeArray.Nodes.Clear()
        ' k counts the matrix roots added so far, so FillArray gets the index of the root that was
        ' just added. For example, if AV is off and VGA is on, VGA is filled at index 0.
        If CurGroup.AVArray = True Then
            arNode = New Node
            arNode.Text = "视频矩阵"
            arNode.Tag = "AVArray"
            arNode.Name = "AVArray"
            AdvTreeArray.Nodes.Add(arNode)
            FillArray(k, CurGroup.mGroup(mCurSelGroup).AVName, enumArrayType.AVArray)
            arNode.Cells.Add(New Cell(CurArray.ArrayInfo(0).ArrayName))
            k = k + 1
        End If
        If CurGroup.VGAArray = True Then
            arNode = New Node
            arNode.Text = "模拟矩阵"
            arNode.Tag = "VGAArray"
            arNode.Name = "VGAArray"
            AdvTreeArray.Nodes.Add(arNode)
            FillArray(k, CurGroup.mGroup(mCurSelGroup).VGAName, enumArrayType.VGAArray)
            arNode.Cells.Add(New Cell(CurArray.ArrayInfo(1).ArrayName))
            k = k + 1
        End If
        If CurGroup.DVIArray = True Then
            arNode = New Node
            arNode.Text = "数字矩阵"
            arNode.Tag = "DVIArray"
            arNode.Name = "DVIArray"
            AdvTreeArray.Nodes.Add(arNode)
            FillArray(k, CurGroup.mGroup(mCurSelGroup).DVIName, enumArrayType.DVIArray)
            arNode.Cells.Add(New Cell(CurArray.ArrayInfo(2).ArrayName))
        End If
        '填充扩展窗口内容
        If BtnNavExternal.Visible = True Then
            ' Only connected inputs get a row. The tree Tag keeps the zero-based input index, and
            ' the label is numbered from 1.
            For i = 0 To CurExternal.InputCount - 1
                If CurExternal.ExternalData(i).Connected = True Then
                    iNode = New Node
                    iNode.Text = "信号源" & i + 1
                    iNode.Tag = i
                    iNode.Cells.Add(New Cell(CurExternal.ExternalData(i).Description))
                    AdvTreeExternal.Nodes.Add(iNode)
                    ' An input that follows a DP input gets no combo entry. The check looks at
                    ' entry i-1 whether or not that entry is connected.
                    If i > 0 Then
                        If CurExternal.ExternalData(i - 1).SourceType <> enumInputType.AsDP Then
                            ComExternalInput.Items.Add(i + 1 & ":" & CurExternal.ExternalData(i).Description)
                        End If
                    Else
                        ComExternalInput.Items.Add(i + 1 & ":" & CurExternal.ExternalData(i).Description)
                    End If
                    If i > 0 Then
                        ' After a DP input, the row is also hidden when i is odd. For example,
                        ' with input 0 set to DP, row 1 is hidden. With input 1 set to DP, row 2
                        ' stays visible because 2 is even, although it still has no combo entry.
                        If CurExternal.ExternalData(i - 1).SourceType = enumInputType.AsDP Then
                            If ((i Mod 2) = 1) Then
                                iNode.Visible = False
                            End If
                        End If
                    End If
                    Select Case CurExternal.ExternalData(i).SourceType
                        Case enumInputType.AsIPCamera1, enumInputType.AsIPCamera16, enumInputType.AsIPCamera4, enumInputType.AsIPCamera9, enumInputType.AsIPCamera8
                            j = j + 1
                            FillSubExternalNode(iNode, CurExternal.ExternalData(i).SourceType)
                    End Select

                End If
            Next
            ' j counts the connected IP camera inputs. IPPortConnectQty is only overwritten when
            ' at least one was found.
            If j > 0 Then
                CurIPPort.IPPortConnectQty = j
            End If
        End If
        '填充Batch内容
        If CurBatch.BatchCount > 0 Then
            For i = 0 To CurBatch.BatchCount - 1
                iNode = New Node
                ' The text is 1-based for display. Tag holds the zero-based index, which the cycle
                ' and the menu pass to ProcessBatch plus one.
                iNode.Text = i + 1
                iNode.Tag = i
                AdvTreeScene.Nodes.Add(iNode)
                iNode.CheckBoxVisible = True
                If CurBatch.HasExist(i) = True Then
                    ' The second column shows whether CurBatch.HasExist reports the preset as
                    ' stored. The third column holds its description.
                    iNode.Cells.Add(New Cell("是"))
                Else
                    iNode.Cells.Add(New Cell("否"))
                End If
                iNode.Cells.Add(New Cell(CurBatch.Description(i)))
            Next
        End If
        Exit Sub
wrong:
        MsgBox("InitTree:" & Err.Description)
    End Sub
    ''' <summary>
    ''' In minimized mode, the form stays off the taskbar and keeps its tray icon. Otherwise the
    ''' form is maximized, shown on the taskbar, and the tray icon is disposed.
    ''' </summary>
    Private Sub SetFormState()
        If CurSystem.Minimize = True Then
            WindowState = FormWindowState.Minimized
            Me.ShowInTaskbar = False
        Else
            WindowState = FormWindowState.Maximized
            Me.ShowInTaskbar = True
            NotifyIcon1.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Startup sequence. The form stays hidden until the configuration is loaded, the trees are
    ''' filled and the threads are started, and it is shown near the end.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False

        Try
            ' Reads the UDP warning target and the MySQL server settings from DVRSetting.ini in
            ' the current directory, then builds the MySQL connection string with a fixed port and
            ' database. If reading fails, the message is shown and startup continues with whatever
            ' values were set.
            Dim inf As New Ini(System.IO.Directory.GetCurrentDirectory & "\DVRSetting.ini")
            WarningIP = inf.ReadValue("UDPInfo", "UDPIP")
            Dim inf2 As New Ini(System.IO.Directory.GetCurrentDirectory & "\DVRSetting.ini")
            WarningPort = inf2.ReadValue("UDPInfo", "Port")
            Dim inf3 As New Ini(System.IO.Directory.GetCurrentDirectory & "\DVRSetting.ini")
            MySqlServerIP = inf3.ReadValue("MySqlInfo", "SqlIP")
            strMySql = "Server=" & MySqlServerIP & ";Port=3306;Database=newmatrix;Uid=" & inf3.ReadValue("MySqlInfo", "SqlUser") & ";Pwd=" & inf3.ReadValue("MySqlInfo", "SqlPwd") & ";Charset=utf8"
            mLoadFinished = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        mPreSelGroup = 0
        mCurSelGroup = 0
        mNewInternetMethod = False
        ' The user is an operator by default. Factory mode raises this to factory; otherwise the
        ' login dialog, when required, decides the user type.
        curUser.enumUser = enumUserType.AsOperator

        CurSystem = New ClassSystem '初始化系统资料
        CurSystem.LoadSystem()  '加载系统资料
        If CurSystem.UserMode = enumUserType.AsFactory Then
            RibbonFactory.Visible = True
            curUser.enumUser = enumUserType.AsFactory
        Else
            RibbonFactory.Visible = False
            If CurSystem.LoginIn = True Then
                FrmLogin.ShowDialog()
            End If
        End If
        ' If the user type is left as no-login, the form closes before any configuration is
        ' loaded.
        If curUser.enumUser = enumUserType.AsNoLogin Then
            Close()
            Exit Sub
        End If

        SplashScreen.Show()
        SplashScreen.Refresh()
        CurGroup = New ClassGroup
        ' A group file that is missing or fails to load closes the form.
        If CurGroup.LoadGroup = False Then
            MsgBox("您的系统中没有配置文件，系统无法正确允许", MsgBoxStyle.Information, "提示")
            SplashScreen.Close()
            Me.Close()
            Exit Sub
        End If
        CurPanel = New ClassPanel
        CurSerial = New ClassSerial
        ' With no groups configured, the splash is closed and loading stops here. Unlike the
        ' failure above, the form is not closed, and networking, threads and trees are skipped.
        If CurGroup.GroupCount = 0 Then
            MsgBox("您的系统还没有配置，需要根据实际情况配置", MsgBoxStyle.Information, "提示")
            SplashScreen.Close()
            Exit Sub
        End If
        ' The panels must be loaded before the backgrounds are drawn. CurArray must exist before
        ' SetArrayDes and InitalizeTree use it.
        CurPanel.LoadPanel()
        DrawPanelBackGroud()
        my_init()
        IsFirstInit = False
        CurSerial.LoadSerial()
        SetSerial()
        CurPower = New ClsCustomPowerOnOff
        CurPower.LoadCustom()
        CurArray = New ClassArray
        If CurGroup.GroupCount > 0 Then
            SetArrayDes()
        End If
        SetVisible()
        LoadSceneFiles()
        LoadRecordFiles()
        SetCaption()
        CurPreset = New classPreset
        CurPreset.LoadPreset()
        CurBatch = New ClassBatch
        CurBatch.LoadBatch()
        Refresh()
        SetUserStatus()

        m_ProcessArrayFinished = True
        '设置网络
        If CurSystem.WorkMode = enumWorkMode.AsServer Then
            mConnected = True
            If CurSystem.ControlMode = enumRemoteControlMode.AsUDP Then
                If mNewInternetMethod = False Then
                    m_MessageThread = New System.Threading.Thread(AddressOf HandlerMessageUDP)
                End If
            ElseIf CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                If mNewInternetMethod = False Then
                    m_MessageThread = New System.Threading.Thread(AddressOf HandleMessageTCP)
                End If
                LabelStatus.Text = "服务端已启动，等待连接..."
                LabelStatus.BackColor = Color.Red
            ElseIf CurSystem.ControlMode = enumRemoteControlMode.AsMessage Then
                If mNewInternetMethod = False Then
                    m_MessageThread = New System.Threading.Thread(AddressOf HandlerMessageMsg)
                End If
            End If
            If mNewInternetMethod = False Then
                m_MessageThread.Start()
            End If
        ElseIf CurSystem.WorkMode = enumWorkMode.AsClient Then
            If CurSystem.ControlMode = enumRemoteControlMode.AsUDP Then
            ElseIf CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
            End If
        End If
        ' Both flags are cleared before ProcessPIPWrite starts, so the worker begins idle.
        ' mRecycleThread is created here but not started.
        NewModeDataPIP = False
        NewModeDataExt = False
        m_ProcessSerialThread = New System.Threading.Thread(AddressOf ProcessPIPWrite)
        mRecycleThread = New System.Threading.Thread(AddressOf ProcessRecycle)

        m_ProcessSerialThread.Start()

        SetFormState()
        ' CurExternal and CurIPPort are created before InitalizeTree, which reads both.
        If BtnNavExternal.Visible = True Then
            CurExternal = New classExternal
            CurExternal.LoadExternal()
        End If
        CurIPPort = New ClassIPArrayOccupy
        Dim mModuleCircle As Boolean
        ' When InitalizeIPCamera reports true, IP resources are listed under the first
        ' AdvTreeIPResource node. For the HaiKongDVR decode type, resources come from MySQL, a UDP
        ' warning thread is started, and the area editing buttons are hidden. When it reports
        ' false, the decode ribbon and tab are hidden.
        mModuleCircle = InitalizeIPCamera(True)
        InitalizeTree()
        If mModuleCircle = True Then
            mSignalSourceVOD = CurIPPort.IPFromVOD
            CurIPResouece = New ClassIPResource
            If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then
                CurIPResouece.MySqlRed()
                m_WarningThread = New System.Threading.Thread(AddressOf HandlerWarningUDP)
                m_WarningThread.Start()
                BtnAddArea.Visible = False
                BtnEditArea.Visible = False
                BtnDeleArea.Visible = False
            End If
            CurIPResouece.FillResource(AdvTreeIPResource.Nodes.Item(0))
        Else
            RibDecode.Visible = False
            TabItem6.Visible = False
        End If
        Visible = True
        ' This runs after InitalizeTree because InitParameter reads ArrayOutput from the ArrayInfo
        ' entries that FillArray loaded.
        InitParameter(False)
        SplashScreen.Close()
        Me.Visible = True
        Refresh()
        mDefaultExterWindowPath = Application.StartupPath & "\Externalwindow.dat"
        Init()
        If BtnNavExternal.Visible = True Then
            InitExternalWindow()
        End If
        mAVArrayCircle = enumAVCirclePosition.AsOutside
        IntRunTimes.Value = 0
        IntRunTimesInternal.Value = 0
        IntRunTimesRecord.Value = 0
        mLoadFinished = True
        mRecordStatus = False '初始化录制标志
        mRecordList = ""
        m_PackageIndex = -1
        ' The slider range is the largest amount by which any panel background extends past the
        ' primary screen's width, plus a margin of 20. For example, with Left 100, Width 1900 and
        ' a screen width of 1920, the result is 100. Because Width starts at 0, a panel that fits
        ' gives 0.
        Dim Width As Integer = 0
        For i As Integer = 0 To CurGroup.GroupCount - 1
            If Width < (mPanelBack(i).Width + mPanelBack(i).Left - Screen.PrimaryScreen.Bounds.Width + 20) Then
                Width = mPanelBack(i).Width + mPanelBack(i).Left - Screen.PrimaryScreen.Bounds.Width + 20
            End If
        Next
        Slider1.Maximum = Width
        If (Slider1.Maximum < 0) Then
            Slider1.Maximum = 0
        End If
        ' The slider is only made visible when the overflow exceeds 20.
        If (Slider1.Maximum > 20) Then
            Slider1.Visible = True
        End If
        '在这里进行定时预案的设置
        TimingInit()
        TimingOnOff.Text = "关闭定时预案"
        '假如是弹出式操作界面那么弹出后就准备接受UDP数据
        If USRMode = 1 Then
            Dim m_wait_init As Thread
            m_wait_init = New Thread(AddressOf SocketTest)
            m_wait_init.IsBackground = True
            m_wait_init.Start()
        End If
    End Sub
    ''' <summary>
    ''' The window title is the first line of Supplier.ini in the startup folder, if that file
    ''' exists.
    ''' </summary>
    Private Sub SetCaption()
        Dim Company As String
        Company = System.Windows.Forms.Application.StartupPath & "\Supplier.ini"

        If IO.File.Exists(Company) = True Then
            Dim sw As New IO.StreamReader(Company)
            Me.Text = sw.ReadLine()
            sw.Close()
        End If
    End Sub
    ''' <summary>
    ''' Builds CurPara. When Initalize is True, or when PanelParameter.para fails to load, the AV,
    ''' VGA and DVI counts are recomputed as the sum of each panel's splits and saved. After that,
    ''' the in-memory counts are always replaced by each enabled matrix's output count, or 0 when it
    ''' is disabled.
    ''' </summary>
    Public Sub InitParameter(ByVal Initalize As Boolean)
        Dim newInitalize As Boolean = Initalize


        Dim aVCount As Integer
        Dim DVICount As Integer
        Dim VGACount As Integer
        Dim i As Integer


        CurPara = New classPanelPara '初始化面板参数
        CurPara.FileName = System.Windows.Forms.Application.StartupPath & "\PanelParameter.para"

        ' LoadPara's result is inverted, so a successful load means no rebuild.
        If newInitalize = False Then
            newInitalize = CurPara.LoadPara()
            If newInitalize = False Then
                newInitalize = True
            Else
                newInitalize = False
            End If
        End If

        If newInitalize = True Then
            aVCount = 0
            DVICount = 0
            VGACount = 0
            CurPara.Version = CurSystem.Version
            CurPara.PanelCount = CurPanel.PanelCount
            ' For example, panels with AVSplit 4 and 9 save an AVCount of 13. The section below
            ' then sets the in-memory value to the AV matrix's ArrayOutput, such as 16, without
            ' saving it.
            For i = 0 To CurPanel.PanelCount - 1
                aVCount = aVCount + CurPanel.mPanels(i).AVSplit
                VGACount = VGACount + CurPanel.mPanels(i).VGASplit
                DVICount = DVICount + CurPanel.mPanels(i).DVISplit
            Next
            CurPara.AVCount = aVCount
            CurPara.VGACount = VGACount
            CurPara.DVICount = DVICount
            CurPara.SavePara()
        End If
        If CurGroup.AVArray = False Then
            CurPara.AVCount = 0
        Else
            CurPara.AVCount = CurArray.ArrayInfo(0).ArrayOutput
        End If
        If CurGroup.VGAArray = False Then
            CurPara.VGACount = 0
        Else
            CurPara.VGACount = CurArray.ArrayInfo(1).ArrayOutput
        End If
        If CurGroup.DVIArray = False Then
            CurPara.DVICount = 0
        Else
            CurPara.DVICount = CurArray.ArrayInfo(2).ArrayOutput
        End If

    End Sub

    Private Sub SaveScene(ByVal SceneNo As Integer)
        If SceneNo < 21 Then
            If CurPara.Version < 2 Then

            End If
        End If
    End Sub
    Private Sub LoadScene(ByVal ScenoNo As Integer)
    End Sub
    Private Sub HandlerMessageMsg()

    End Sub
    ''' <summary>
    ''' Worker loop that sends DC806 data whenever another thread sets NewModeDataPIP or
    ''' NewModeDataExt. It sets mClosed to False on entry, so a stop request only takes effect if
    ''' mClosed is set after the thread has started.
    ''' </summary>
    Private Sub ProcessPIPWrite()
        mClosed = False
        While mClosed = False
            ' PIP data takes priority over Ext data. Each flag is cleared before the send, so a
            ' flag set again during the send causes one more send on the next pass.
            If NewModeDataPIP = True Then
                NewModeDataPIP = False
                SendDC806MoreData(True)
                System.Threading.Thread.Sleep(50)
            ElseIf NewModeDataExt = True Then
                NewModeDataExt = False
                SendDC806MoreData(False)
                System.Threading.Thread.Sleep(10)
            Else
                System.Threading.Thread.Sleep(50)
            End If

        End While
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke. The file name arrives as the sender argument.
    ''' Decode channels are reset when CurIPPort exists, and load errors are shown instead of being
    ''' thrown.
    ''' </summary>
    Private Sub ProcessRecycleOneCmd(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mFileName As String
        mFileName = sender.ToString
        If CurIPPort Is Nothing = False Then
            CurIPPort.InitmDecodeChannel()
        End If
        Try : LoadBatchFile(mFileName)
        Catch ex As Exception : MsgBox(ex.Message) : End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread when a cycle ends: every Stop button is disabled and every Start
    ''' button is enabled.
    ''' </summary>
    Private Sub SetRecycleBtn(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnStopInternalRecycle.Enabled = False
        BtnStopExternalRecycle.Enabled = False
        BtnStopRecordRecycle.Enabled = False
        BtnStartInternalRecycle.Enabled = True
        BtnStartExternalRecycle.Enabled = True
        BtnStartRecordRecycle.Enabled = True
    End Sub
    ''' <summary>
    ''' Cycle worker. Each pass goes through the checked rows of one tree: type 0 loads scene files,
    ''' type 1 recalls batch presets, and type 2 plays record files. After each executed item, it
    ''' waits mRecycleTimeInternal seconds.
    ''' </summary>
    Private Sub ProcessRecycle()
        Dim i As Integer
        Dim mExecuted As Boolean '是否执行过了
        Dim mSceneNo As Integer
        Dim mFileName As String
        Dim RunTimes As Integer
        Dim j As Integer

        ' When mRecycleQty is 0, RunTimes stays at 1 and is never decremented, so passes repeat
        ' until mRecycleStart is cleared. With a quantity of 3, exactly three passes run.
        If mRecycleQty <> 0 Then
            RunTimes = mRecycleQty
        Else
            RunTimes = 1
        End If
        mExecuted = False
        If mRecycleType = 0 Then
            While mRecycleStart = True And RunTimes <> 0
                If mRecycleQty <> 0 Then
                    RunTimes = RunTimes - 1
                End If
                For i = 0 To AdvTreeBatch.Nodes.Count - 1
                    If AdvTreeBatch.Nodes.Item(i).Checked = True Then
                        mFileName = AdvTreeBatch.Nodes.Item(i).Cells.Item(1).Text
                        ' The file is loaded on the UI thread, and the wait starts right away
                        ' without waiting for the load to finish.
                        Me.BeginInvoke(New EventHandler(AddressOf ProcessRecycleOneCmd), mFileName)
                        j = mRecycleTimeInternal
                        ' The wait is taken one second at a time so that a stop request ends it
                        ' within about a second. An interval of 0 skips the wait.
                        While j <> 0
                            System.Threading.Thread.Sleep(1000)
                            If mRecycleStart = False Then Exit While
                            j = j - 1
                        End While
                        mExecuted = True
                    End If
                    If mRecycleStart = False Then Exit For
                Next
                ' mExecuted only ever becomes True, so this check can only stop the cycle after a
                ' pass in which no row was checked.
                If mExecuted = False Then
                    mRecycleStart = False
                    MsgBox("没有要执行的预案")
                End If
            End While
        ElseIf mRecycleType = 1 Then
            While mRecycleStart = True And RunTimes <> 0
                If mRecycleQty <> 0 Then
                    RunTimes = RunTimes - 1
                End If
                For i = 0 To AdvTreeScene.Nodes.Count - 1
                    If AdvTreeScene.Nodes.Item(i).Checked = True Then
                        ' The Tag is the zero-based batch index that InitalizeTree set; the preset
                        ' is recalled as 调入该预案 does, by its 1-based number.
                        mSceneNo = AdvTreeScene.Nodes.Item(i).Tag
                        ' Unlike the other types, the preset is recalled directly on this worker
                        ' thread.
                        ProcessBatch(True, mSceneNo + 1)
                        j = mRecycleTimeInternal
                        While j <> 0
                            System.Threading.Thread.Sleep(1000)
                            If mRecycleStart = False Then Exit While
                            j = j - 1
                        End While
                        mExecuted = True
                    End If
                    If mRecycleStart = False Then Exit For
                Next
                If mExecuted = False Then
                    mRecycleStart = False
                    MsgBox("没有要执行的预案")
                End If
            End While
        ElseIf mRecycleType = 2 Then
            While mRecycleStart = True And RunTimes <> 0
                If mRecycleQty <> 0 Then
                    RunTimes = RunTimes - 1
                End If
                For i = 0 To AdvTreeRecord.Nodes.Count - 1
                    If AdvTreeRecord.Nodes.Item(i).Checked = True Then
                        mFileName = AdvTreeRecord.Nodes.Item(i).Cells.Item(1).Text
                        ' Record playback is handed to the UI thread in the same way as scene
                        ' files, through ProcessRecordOneCmd.
                        Me.BeginInvoke(New EventHandler(AddressOf ProcessRecordOneCmd), mFileName)
                        j = mRecycleTimeInternal
                        While j <> 0
                            System.Threading.Thread.Sleep(1000)
                            If mRecycleStart = False Then Exit While
                            j = j - 1
                        End While
                        mExecuted = True
                    End If
                    If mRecycleStart = False Then Exit For
                Next
                If mExecuted = False Then
                    mRecycleStart = False
                    MsgBox("没有要执行的预案")
                End If
            End While
        End If
        ' However the loop ended, the flag is cleared and the buttons are reset on the UI thread.
        mRecycleStart = False
        Me.BeginInvoke(New EventHandler(AddressOf SetRecycleBtn), "")
    End Sub


End Class
