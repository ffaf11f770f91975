' Draws a wall of display panels in rows and columns and lets the user either select a block of
' panels or lay child UserWindow controls over them. A selection is kept in mSelPoint as two
' packed cell codes, start and end. Each code holds a 1-based row in the high bits and a 1-based
' column in the low bits, and mHorAddress chooses a 4-bit or a 5-bit column field. In sub-window
' mode, MouseDown creates a window, MouseMove sizes it, and MouseUp runs SetSubWindowSizePos to
' turn the window's bounds into cell codes and 0 to 100 position and size values before raising
' SubWindowCreate. Each multi-window takes a byte ID from the mWindowIDs pool and claims one of
' four splitter slots in FrmMain.mSendes for every panel it covers, through UpdateWindowSerdes;
' closing the window gives both back. Dragging or resizing a child window snaps its edges to panel
' lines that lie within 6 pixels.
Imports System.Threading

''' <summary>
''' The selection state is shared. SetSubWindowSizePos borrows mSelRect and mSelPoint to measure a
''' child window and then restores mSelPoint, so the panel highlight drawn by Paint does not change.
''' </summary>
Public Class PanelBackground
#Region "声明"
    Private mRows As Integer                        '显示器行
    Private mCols As Integer                        '显示器列
    ''' <summary>
    ''' Added to a cell code measured from row 1, column 1 to give LeftTop, RightBottom and
    ''' SelRange. With the same offset it also gives the default panel index in UpdateWindowSerdes
    ''' and in the splitter branch of SetSubWindowSizePos.
    ''' </summary>
    Private mStartCode As Integer                   '起始索引
    Private mEndCode As Integer                     '终止索引
    ''' <summary>
    ''' Recomputed by the Rows and Cols setters. The per-panel arrays hold indexes 0 to mPanelCount,
    ''' and the index checks in the Get and Set helpers compare against it.
    ''' </summary>
    Private mPanelCount As Integer                  '面板个数
    Private Const MarginSize As Integer = 0         '外部边距
    ''' <summary>
    ''' Pixel rectangle that SetSelRange reads. It is set by a plain click, by a rubber-band drag,
    ''' or from a child window's bounds in SetSubWindowSizePos.
    ''' </summary>
    Private mSelRect As Rectangle                   '鼠标选择区域
    Private mRectAll As Rectangle                   '窗体尺寸（离边界边距）
    ''' <summary>
    ''' Pixel width of one panel cell, CInt(mRectAll.Width / mCols). Grid lines, hit tests and
    ''' snapping all use it, and SetSelRange divides by it, so it must be nonzero before the mouse
    ''' handlers run.
    ''' </summary>
    Private mStepGapX As Integer                    '横向间距
    Private mStepGapY As Integer                    '纵向间距
    ''' <summary>
    ''' Half a panel, set in the Rows and Cols setters only while the external splitter is on.
    ''' SubWindow_SubWindowMaxRange treats 0 as having no sub-grid to align to.
    ''' </summary>
    Private mSubStepGapX As Integer                 '子窗口模式窗口中面板横向间距
    Private mSubStepGapY As Integer                 '子窗口模式窗口中面板纵向间距
    ''' <summary>
    ''' Client-coordinate anchor of the rubber-band drag, recorded on MouseDown outside sub-window
    ''' mode.
    ''' </summary>
    Private mSelStart As Point                      '鼠标按键下的坐标
    ''' <summary>
    ''' Packed selection: X is the start cell code and Y the end cell code. With mHorAddress 4 a
    ''' code is row &lt;&lt; 4 Or column, otherwise row &lt;&lt; 5 Or column. Row 2, column 3 is 35
    ''' in the 4-bit layout and 67 in the 5-bit layout.
    ''' </summary>
    Private mSelPoint As Point                      '选中域
    ''' <summary>
    ''' Screen position of the cursor when a child window was pressed. SubWindow_MouseMove measures
    ''' every drag distance from it.
    ''' </summary>
    Private mSubWindowStartPoint As Point           '鼠标按下时的屏幕坐标
    ''' <summary>
    ''' Left and Top of the pressed child window in this control's client coordinates. Move and left
    ''' or top resize add the drag distance to these.
    ''' </summary>
    Private mSubWindowStartPos As Point             '窗口按下时相对于初始面板的偏移量
    ''' <summary>
    ''' Screen corners of the child window at press time. Resize cases clamp the cursor against them
    ''' so that MINWINSIZE is kept, and they derive the new width or height from them.
    ''' </summary>
    Private mSubWindowleftTopPoint As Point         '窗口左上角的仿屏幕坐标
    Private mSubWindowRightBottomPoint As Point     '窗口右下角的仿屏幕坐标
    ''' <summary>
    ''' Screen corners of this control at press time. Drags are clamped to them, so a window cannot
    ''' be stretched past the wall.
    ''' </summary>
    Private mPanelBackLeftTopPoint As Point         '窗体左上角的仿屏幕坐标
    Private mPanelBackRightBottomPoint As Point     '窗体右下角的仿屏幕坐标
    ''' <summary>
    ''' Set by any left-drag over the control and cleared at the end of MouseUp. Click reads it to
    ''' ignore the click that ends a drag. In sub-window mode, MouseUp finalises a window only when
    ''' it is set.
    ''' </summary>
    Private mMouseMove As Boolean                   '是否发生鼠标移动
    Private mSubDisplayInfo As Boolean              '是否显示源信息
    ''' <summary>
    ''' Per-panel division counts, plus the start, end and description arrays below. They are
    ''' indexed row by row from 0, and the Rows and Cols setters reallocate them empty.
    ''' </summary>
    Private mSubRow() As Integer                    '子窗口划分行
    Private mSubCol() As Integer                    '子窗口划分列
    Private mSubSelStart() As Integer               '0 未选中 1 选中起点的 2 选中终点的 3位于中间的
    Private mSubSelEnd() As Integer                 '窗口选中的结尾处
    Private mDescription() As String                '面板描述
    Private mSelColor As Color                      '选中区域颜色
    Private mSelSubColor As Color                   '子窗口选中区域颜色
    Private mSelected As Boolean                    '当前对象是否被选中
    Private mSubPIP As Boolean                      '设置子窗口
    Private mSplit As Boolean                       '开启分割界画
    Private mContinueSetMode As Boolean             '连续放置模式生效
    ''' <summary>
    ''' Public field behind SubWindowMode. MouseUp clears it after a window is finished, and
    ''' DragEnter sets it.
    ''' </summary>
    Public mSubWindow As Boolean                    '子窗口模式生效
    ''' <summary>
    ''' The window that a creation drag sizes and that has the green caption. MouseDown,
    ''' CreateWindow and SubWindow_MouseUp replace it. SubWindow_SubWindowClosed either picks
    ''' another window or disposes it.
    ''' </summary>
    Private mActiveWindow As UserWindow             '当前处于活跃的子窗口
    ''' <summary>
    ''' Group index that DragEnter copies into panel_tag for the drop placement in MouseUp.
    ''' </summary>
    Public mytag As Integer
    ''' <summary>
    ''' 会变化的颜色变量
    ''' </summary>
    ''' <remarks></remarks>
    Private mColorTick As Integer
    ''' <summary>
    ''' Counts windows made by the multi-window path of MouseDown and by CreateWindow. PIP windows
    ''' made by MouseDown are not counted, and closing a PIP window does not decrement it.
    ''' </summary>
    Private mSubWindowCount As Integer              '子窗口个数（单个面板中）
    Private mPIPOn As Boolean                       '文档窗口是否已开启
    ''' <summary>
    ''' ID pool: slot i holds i while ID i is free and 255 once GetValidID hands it out.
    ''' SubWindow_SubWindowClosed writes an ID back into its own slot. 255 marks both a taken slot
    ''' and an empty pool.
    ''' </summary>
    Public mWindowIDs(254) As Byte                  '窗口ID池
    Private mSerdesSupport As Boolean               '是否支持外置分享器
    ''' <summary>
    ''' Source settings copied onto each multi-window that MouseDown creates.
    ''' </summary>
    Private mSubSource As Integer                   '子窗口的信号源来源
    Private mSubSourceIndex As Integer              '子窗口的信号源在信号索引中的值
    Private mSubSourceType As Integer               '子窗口的信号源类型
    Private mSubDisplayMode As Integer              '子窗口的显示模式
    Private mSubChannels As Integer                 '子窗口开启通道数
    Private mIPCommand As String                    '子窗口使用的控制指令名称
    ''' <summary>
    ''' Hit code chosen while hovering over a child window: one of the HT constants, or 0. The next
    ''' left-drag reads it to choose between moving the window and resizing one edge or corner.
    ''' </summary>
    Private mMessage As Integer                     'win32消息
    Private mRealTime As Boolean                    '子窗口设置模式是否为实时发送
    ''' <summary>
    ''' Selects the cell-code layout. 4 gives a 4-bit column field; any other value uses the 5-bit
    ''' layout when encoding, drawing and measuring.
    ''' </summary>
    Private mHorAddress As Integer                  '由多少用户域
    Private mSizeX As Integer                       '窗口横向大小
    Private mSizeY As Integer                       '窗口纵向大小
    Private mPosX As Integer                        '窗口横向位置
    Private mPosY As Integer                        '窗口纵向位置
    ''' <summary>
    ''' Smallest width or height, in pixels, that a creation drag or an edge resize leaves on a
    ''' child window.
    ''' </summary>
    Const MINWINSIZE As Integer = 40                'USB窗口最小长宽
    ''' <summary>
    ''' Width of the border band inside a child window where hovering offers a resize cursor.
    ''' </summary>
    Const MARGINSIZEWINDOW As Integer = 8           'USB窗口边距大小
    ''' <summary>
    ''' A side edge gives a resize code only below this many pixels from the window's top. Above
    ''' that, the side band gives code 0.
    ''' </summary>
    Const CAPTIONHEIGHT As Integer = 16             'USB窗口标题
    Const DOCKMARGIN As Integer = 6                 'USB窗口边角拖拽的容差
    '鼠标右键在窗体边缘产生的事件
    Const HTLEFT As Integer = 10
    ''' <summary>
    ''' The HT values follow the Win32 WM_NCHITTEST codes. Here they only serve as values of
    ''' mMessage that select a drag action.
    ''' </summary>
    Const HTRIGHT As Integer = 11
    Const HTTOP As Integer = 12
    Const HTTOPLEFT As Integer = 13
    Const HTTOPRIGHT As Integer = 14
    Const HTBOTTOMLEFT As Integer = 16
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2
    Const HTBOTTOM As Integer = 15
    Const HTBOTTOMRIGHT As Integer = 17
    ''' <summary>
    ''' Marker that MouseUp stores in mMessage. No drag case acts on it, so a new window ignores
    ''' left-drags until hovering picks a fresh code.
    ''' </summary>
    Const MOUSEUPEVENT As Integer = &H20
    ''' <summary>
    ''' The external splitter divides each panel into 2 by 2 parts. This sets the half-panel
    ''' sub-steps and the dashed cross that Paint draws.
    ''' </summary>
    Const SERDES_HOR_QTY = 2
    Const SERDES_VER_QTY = 2
    ''' <summary>
    ''' Serves both as a 100 ms pause after window changes and as the 100 scale of the percentage
    ''' values computed in SetSubWindowSizePos.
    ''' </summary>
    Const UART_TIMEGAP As Integer = 100
    ''' <summary>
    ''' Set by the TimerTick handler.
    ''' </summary>
    Private mTimeOK As Boolean
    ''' <summary>
    ''' Copied to WindowText on each multi-window that MouseDown creates.
    ''' </summary>
    Private mWindowName As String        '子窗口名称
#End Region

#Region "属性"

    ''' <summary>
    ''' First slot that GetValidID scans. The Rows setter also adds mIDStart / 4, rounded to
    ''' Integer, to the panel count.
    ''' </summary>
    Private mIDStart As Integer     'ID池起始ID
    ''' <summary>
    ''' Last slot that GetValidID scans, inclusive. It is a Byte, so assigning IDEnd a value outside
    ''' 0 to 255 throws an overflow, and indexes above 254 fall outside mWindowIDs.
    ''' </summary>
    Private mIDEnd As Byte          'ID池截止ID

    ''' <summary>
    ''' Starts all zero. Paint shades in SeaGreen every cell whose entry is 255, and ResetHDID sets
    ''' each entry to its own index.
    ''' </summary>
    Private mHDID(254) As Byte      'HDID管理：0 正常画面 255 用于跳转

    Private mStartIndex As Integer  '使用前部多少画面序号是

    ''' <summary>
    ''' Buffer returned by SelPoint. Each read allocates a new array, so an array returned earlier
    ''' is not changed by later reads.
    ''' </summary>
    Private mSel() As Integer

    Public Property StartIndex() As Integer
        Get
            Return mStartIndex
        End Get
        Set(ByVal value As Integer)
            mStartIndex = value
        End Set
    End Property

    ''' <summary>
    ''' An identity mapping from 0 to 254 leaves no entry at 255, so no cell is shaded.
    ''' </summary>
    Private Sub ResetHDID()
        For i As Integer = 0 To 254
            mHDID(i) = CByte(i)
        Next
    End Sub

    ''' <summary>
    ''' No range check: Index must be 0 to 254.
    ''' </summary>
    Public Function GetHDID(ByVal Index As Integer) As Byte
        Return mHDID(Index)
    End Function

    Public Sub SetHDID(ByVal Index As Integer, ByVal mID As Byte)
        mHDID(Index) = mID
    End Sub

#End Region


    ''' <summary>
    ''' Expands the packed selection into 0-based, row-major panel indexes. Example with mHorAddress
    ''' 4, mCols 4, X 34 and Y 52: rows 2 to 3 and columns 2 to 4 give 5, 6, 7, 9, 10, 11.
    ''' </summary>
    Public ReadOnly Property SelPoint() As Integer()
        Get
            Dim tmpID As Integer
            Dim x1, y1, x2, y2 As Byte
            ' The 5-bit layout masks the row with 224, so only rows 0 to 7 decode. The 4-bit
            ' layout masks with 240 and allows rows up to 15.
            If mHorAddress = 5 Then
                x1 = CByte(mSelPoint.X And 31)
                y1 = CByte((mSelPoint.X And 224) >> 5)
                x2 = CByte(mSelPoint.Y And 31)
                y2 = CByte((mSelPoint.Y And 224) >> 5)
            End If
            If mHorAddress = 4 Then
                x1 = CByte(mSelPoint.X And 15)
                y1 = CByte((mSelPoint.X And 240) >> 4)
                x2 = CByte(mSelPoint.Y And 15)
                y2 = CByte((mSelPoint.Y And 240) >> 4)
            End If

            tmpID = 0
            ' The array has one element per cell of the block, rows times columns, filled in the
            ' order the loops visit them.
            ReDim mSel((y2 - y1 + 1) * (x2 - x1 + 1) - 1)

            For i2 As Byte = y1 To y2
                For i1 As Byte = x1 To x2
                    If mHorAddress = 5 Then
                        mSel(tmpID) = (i2 - 1) * mCols + i1 - 1
                    Else
                        mSel(tmpID) = (i2 - 1) * mCols + i1 - 1
                    End If
                    tmpID += 1
                Next i1
            Next i2

            Return mSel
        End Get
    End Property

    ''' <summary>
    ''' Stores the layout value used by every encode and decode in this control. Codes already
    ''' stored in mSelPoint or on windows are not converted when it changes, so set it before any
    ''' selection is made.
    ''' </summary>
    Public Property HorAddress5() As Integer
        Get
            Return mHorAddress
        End Get
        Set(ByVal value As Integer)
            mHorAddress = value
        End Set
    End Property
    ''' <summary>
    ''' Setting it chooses the colour of the next window that MouseDown creates.
    ''' </summary>
    Public Property ColorTick() As Integer
        Get
            Return mColorTick
        End Get
        Set(ByVal value As Integer)
            mColorTick = value
        End Set
    End Property
    Public Property WindowName() As String
        Get
            Return mWindowName
        End Get
        Set(ByVal value As String)
            mWindowName = value
        End Set
    End Property
    Public Property SubIPCmd() As String
        Get
            Return mIPCommand
        End Get
        Set(ByVal value As String)
            mIPCommand = value
        End Set
    End Property
    Public Property SubChannels() As Integer
        Get
            Return mSubChannels
        End Get
        Set(ByVal value As Integer)
            mSubChannels = value
        End Set
    End Property
    ''' <summary>
    ''' When True, a multi-window finished in MouseUp leaves sub-window mode on, so the next drag
    ''' creates another window. A PIP window clears both the mode and this flag.
    ''' </summary>
    Public Property ContinueMode() As Boolean
        Get
            ContinueMode = mContinueSetMode
        End Get
        Set(ByVal value As Boolean)
            mContinueSetMode = value
        End Set
    End Property
    Public Property SubWindowCount() As Integer
        Get
            Return mSubWindowCount
        End Get
        Set(ByVal value As Integer)
            mSubWindowCount = value
        End Set
    End Property
    Public Property SubSource() As Integer
        Get
            Return mSubSource
        End Get
        Set(ByVal value As Integer)
            mSubSource = value
        End Set
    End Property
    Public Property SubSourceIndex() As Integer
        Get
            Return mSubSourceIndex
        End Get
        Set(ByVal value As Integer)
            mSubSourceIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Integer and narrowed through CByte on read, so a stored value outside 0 to 255
    ''' throws when read.
    ''' </summary>
    Public Property SubDisplayMode() As enumInputType
        Get
            Return CType(CByte(mSubDisplayMode), enumInputType)
        End Get
        Set(ByVal value As enumInputType)
            mSubDisplayMode = value
        End Set
    End Property
    Public Property SubSourceType() As enumInputType
        Get
            Return CType(CByte(mSubSourceType), enumInputType)
        End Get
        Set(ByVal value As enumInputType)
            mSubSourceType = value
        End Set
    End Property
    ''' <summary>
    ''' Writes the wrapped value back into mColorTick. A negative tick, as after a close while it is
    ''' 0, stays negative under Mod and returns Gray.
    ''' </summary>
    Public Function GetColor() As Color
        mColorTick = mColorTick Mod 16
        Select Case mColorTick
            Case 0
                Return Color.LightCyan
            Case 1
                Return Color.Beige
            Case 2
                Return Color.Silver
            Case 3
                Return Color.Coral
            Case 4
                Return Color.DarkCyan
            Case 5
                Return Color.OliveDrab
            Case 6
                Return Color.LightSalmon
            Case 7
                Return Color.LawnGreen
            Case 8
                Return Color.Brown
            Case 9
                Return Color.Khaki
            Case 10
                Return Color.LightSlateGray
            Case 11
                Return Color.Maroon
            Case 12
                Return Color.MediumSeaGreen
            Case 13
                Return Color.MediumTurquoise
            Case 14
                Return Color.MistyRose
            Case 15
                Return Color.OldLace
            Case Else
                Return Color.Gray
        End Select
    End Function
    ''' <summary>
    ''' The Rows and Cols setters read it, so set it before them for the half-panel sub-steps to be
    ''' computed. Paint reads it on every paint to choose which dashed grid to draw.
    ''' </summary>
    Public Property ExternalSplitter() As Boolean
        Get
            Return mSerdesSupport
        End Get
        Set(ByVal value As Boolean)
            mSerdesSupport = value
        End Set
    End Property
    Public Property SubDisplayInfo() As Boolean
        Get
            Return mSubDisplayInfo
        End Get
        Set(ByVal value As Boolean)
            mSubDisplayInfo = value
        End Set
    End Property
    ''' <summary>
    ''' While this is True and SubWindowPIP is set, MouseDown in sub-window mode creates nothing.
    ''' Closing the PIP window clears it.
    ''' </summary>
    Public Property PIPOn() As Boolean
        Get
            Return mPIPOn
        End Get
        Set(ByVal value As Boolean)
            mPIPOn = value
        End Set
    End Property
    Public Function GetActiveWindow() As UserWindow
        GetActiveWindow = mActiveWindow

    End Function
    Public Sub SetActiveWindow(ByVal mWindow As UserWindow)
        mActiveWindow = mWindow
    End Sub
    ''' <summary>
    ''' Paint fills the block held in mSelPoint with SelColor only while this is True.
    ''' </summary>
    Public Property SelectPanel() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            mSelected = value
        End Set
    End Property
    ''' <summary>
    ''' Switches the mouse handlers from selecting panels to creating child windows.
    ''' </summary>
    Public Property SubWindowMode() As Boolean
        Get
            Return mSubWindow
        End Get
        Set(ByVal value As Boolean)
            mSubWindow = value
        End Set
    End Property
    ''' <summary>
    ''' Chooses what MouseDown creates in sub-window mode: either a PIP window without a pool ID, or
    ''' a multi-window with a pool ID and the Sub* source settings.
    ''' </summary>
    Public Property SubWindowPIP() As Boolean
        Get
            Return mSubPIP
        End Get
        Set(ByVal value As Boolean)
            mSubPIP = value
        End Set
    End Property
    Public Property Split() As Boolean
        Get
            Return mSplit
        End Get
        Set(ByVal value As Boolean)
            mSplit = value
        End Set
    End Property

    ''' <summary>
    ''' Removes the code of row 1, column 1 (33 in the 5-bit layout, 17 in the 4-bit layout) and
    ''' adds mStartCode. Example, 4-bit layout, mStartCode 0, X 35 (row 2, column 3): 35 - 17 = 18.
    ''' </summary>
    Public ReadOnly Property SelRange() As Point
        '获取选中部分所在的范围
        Get
            Dim tmp As Point

            If mHorAddress = 5 Then
                tmp.X = CInt(mSelPoint.X - 33 + mStartCode)
                tmp.Y = CInt(mSelPoint.Y - 33 + mStartCode)
            Else
                tmp.X = CInt(mSelPoint.X - 17 + mStartCode)
                tmp.Y = CInt(mSelPoint.Y - 17 + mStartCode)
            End If

            Return tmp
        End Get

    End Property

    Public ReadOnly Property PanelCount() As Integer
        '面板总数
        Get
            PanelCount = mPanelCount
        End Get
    End Property

    Public Property StartCode() As Integer
        Get
            Return mStartCode
        End Get
        Set(ByVal value As Integer)
            '设置起始编码
            mStartCode = value
        End Set
    End Property
    Public Property EndCode() As Integer
        Get
            Return mEndCode
        End Get
        Set(ByVal value As Integer)
            '设置终止编码
            mEndCode = value

        End Set
    End Property

    Public Property Rows() As Integer
        Get
            Return mRows

        End Get
        Set(ByVal value As Integer)
            ' Accepts 1 to 15; other values are ignored. Unlike Cols, this count adds mIDStart /
            ' 4, so mPanelCount depends on which of the two setters ran last.
            If value > 0 And value < 16 Then
                '设置存储的行数
                mRows = value
                '设置面板总数
                mPanelCount = mRows * mCols + (mIDStart / 4)
                ' Rounded division: a 479 pixel high area with 4 rows gives 119.75, stored as 120.
                mStepGapY = CInt(mRectAll.Height / mRows)
                '如果支持分割器则设置子单元矩阵，否则都设置为1*1
                If mSerdesSupport Then
                    mSubStepGapY = CInt(mStepGapY / SERDES_VER_QTY)
                End If
                '重新生成子矩阵的值容器
                ReDim mSubCol(mPanelCount)
                ' Like mSubCol above, these are reallocated without Preserve. Every division count
                ' and description is cleared, so set Rows and Cols before filling them.
                ReDim mSubRow(mPanelCount)
                ReDim mSubSelStart(mPanelCount)
                ReDim mSubSelEnd(mPanelCount)
                ReDim mDescription(mPanelCount)
            End If
        End Set
    End Property
    Public Property Cols() As Integer
        Get
            Return mCols
        End Get
        Set(ByVal value As Integer)
            ' Accepts 1 to 30; other values are ignored. The count here is plain mRows * mCols,
            ' without the mIDStart term that Rows adds.
            If value > 0 And value < 31 Then
                '设置存储的列数
                mCols = value
                '设置面板总数
                mPanelCount = mRows * mCols
                mStepGapX = CInt(mRectAll.Width / mCols)
                '如果支持分割器则设置子单元矩阵，否则都设置为1*1
                If mSerdesSupport Then
                    ' Assigning a Double division to an Integer rounds the half width.
                    mSubStepGapX = mStepGapX / SERDES_HOR_QTY
                End If
                '重新生成子矩阵的值容器
                ReDim mSubCol(mPanelCount)
                ReDim mSubRow(mPanelCount)
                ReDim mSubSelStart(mPanelCount)
                ReDim mSubSelEnd(mPanelCount)
                ReDim mDescription(mPanelCount)
            End If

        End Set
    End Property

    Public ReadOnly Property StepX() As Integer
        Get
            Return mStepGapX
        End Get
    End Property

    Public ReadOnly Property StepY() As Integer
        Get
            Return mStepGapY
        End Get
    End Property


    ''' <summary>
    ''' The setter refreshes at once, so the highlighted block repaints in the new colour.
    ''' </summary>
    Public Property SelColor() As Color
        Get
            Return mSelColor
        End Get
        Set(ByVal value As Color)
            mSelColor = value
            Me.Refresh()

        End Set
    End Property
    Public Property SubSelColor() As Color
        Get
            Return mSelSubColor
        End Get
        Set(ByVal value As Color)
            mSelSubColor = value
        End Set
    End Property


    ''' <summary>
    ''' Only the upper bound is checked; indexes at or beyond mPanelCount return 0. When the
    ''' external splitter is off, Paint uses these counts to draw the dashed sub-grid inside each
    ''' panel.
    ''' </summary>
    Public Function GetInputSubRow(ByRef cIndex As Integer) As Integer
        '获取子窗口划分数，用制定面板索引取
        If cIndex < mPanelCount Then
            Return mSubRow(cIndex)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Refreshes so the new division lines appear. Returns False without storing when the index is
    ''' out of range.
    ''' </summary>
    Public Function SetInputSubRow(ByRef cIndex As Integer, ByRef Value As Integer) As Boolean
        '设置子窗口划分数，用指定面板索引赋值
        If cIndex < mPanelCount Then
            mSubRow(cIndex) = Value
            Me.Refresh()
            Return True
        End If
        Return False
    End Function
    Public Function GetInputSubCol(ByRef cIndex As Integer) As Integer
        '获取子窗口划分数，用制定面板索引取
        If cIndex < mPanelCount Then
            Return mSubCol(cIndex)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Same rules as SetInputSubRow, for the column count.
    ''' </summary>
    Public Function SetInputSubCol(ByRef cIndex As Integer, ByRef Value As Integer) As Boolean
        '设置子窗口划分数，用指定面板索引赋值
        If cIndex < mPanelCount Then
            mSubCol(cIndex) = Value
            Me.Refresh()
            Return True
        End If
        Return False
    End Function


#Region "Set Description"


    ''' <summary>
    ''' Paint draws this text at the top left of cell Index, with cells counted row by row from 0.
    ''' </summary>
    Public Function SetDescription(ByRef cIndex As Integer, ByRef Des As String) As Boolean
        '设置子窗口的描述
        If cIndex < mPanelCount Then
            mDescription(cIndex) = Des
            Me.Refresh()
            Return True
        End If
        Return False
    End Function
#End Region
#Region "Paint"

    ''' <summary>
    ''' WinForms raises Click before MouseUp. After a drag, mMouseMove is therefore still True here
    ''' and the click is ignored. A plain click selects the single panel under the pointer through a
    ''' zero-size mSelRect.
    ''' </summary>
    Private Sub PanelBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            If mSubWindow = False Then
                ' If e is not a MouseEventArgs, the cast throws and the empty Catch drops the
                ' click.
                Dim args As System.Windows.Forms.MouseEventArgs = CType(e, System.Windows.Forms.MouseEventArgs)
                If args.Button = System.Windows.Forms.MouseButtons.Left Then
                    '发生了点击事件
                    If mMouseMove = False Then
                        '鼠标没有移动
                        mSelRect.X = args.Location.X
                        mSelRect.Y = args.Location.Y
                        mSelRect.Width = 0
                        mSelRect.Height = 0
                        SetSelRange()
                    End If
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ResetWindowIDs() ' a new wall hands out IDs from a full pool, as CloseAll leaves it
    End Sub
    Private Sub PanelBackground_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This is a static setting for the whole process, not for this control alone. It lets
        ' other threads touch controls without the cross-thread exception.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub
    ''' <summary>
    ''' Marks every slot free by storing its own index, which is the state GetValidID expects.
    ''' </summary>
    Private Sub ResetWindowIDs()
        For i As Integer = 0 To 254
            mWindowIDs(i) = CByte(i)
        Next
    End Sub
    Public Property IDStart() As Integer
        Get
            Return mIDStart
        End Get
        Set(ByVal value As Integer)
            mIDStart = value
        End Set
    End Property
    Public Property IDEnd() As Integer
        Get
            Return mIDEnd
        End Get
        Set(ByVal value As Integer)
            mIDEnd = value
        End Set
    End Property
    ''' <summary>
    ''' Scans mIDStart to mIDEnd inclusive and takes the first free slot. If every slot is taken,
    ''' the result is 255.
    ''' </summary>
    Public Function GetValidID() As Byte
        ' Returns the stored slot value, which equals the index unless SetWindowID wrote something
        ' else. Example: mIDStart 1, mIDEnd 3, slot 1 taken: it returns 2 and marks slot 2 with
        ' 255.
        Dim tmpID As Integer
        Dim tmpRes As Byte
        For tmpID = mIDStart To mIDEnd
            If mWindowIDs(tmpID) <> 255 Then tmpRes = mWindowIDs(tmpID) : mWindowIDs(tmpID) = 255 : Return tmpRes
        Next
        Return 255
    End Function
    ''' <summary>
    ''' Draws in layers: the selected block, the cells shaded through mHDID, the solid grid, a 2
    ''' pixel outer border, the dashed sub-grid, and then the panel descriptions on top.
    ''' </summary>
    Private Sub PanelBackground_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        '绘制背景
        Dim ox, oy, cx, cy, i, i2, n As Integer
        Dim tmpBrush As SolidBrush
        Dim tmpPen As Pen = New Pen(Color.LightSalmon, 1)

        Dim rect As Rectangle
        Dim mCutFont As Integer
        tmpBrush = New SolidBrush(mSelColor)
        Dim format As StringFormat = New StringFormat
        format.Alignment = StringAlignment.Near

        ' Decodes the start code into row ox and column cx, and the end code into row oy and
        ' column cy.
        If mHorAddress = 4 Then
            ox = mSelPoint.X >> 4
            cx = mSelPoint.X And 15

            oy = mSelPoint.Y >> 4
            cy = mSelPoint.Y And 15
        Else
            ox = mSelPoint.X >> 5
            cx = mSelPoint.X And 31

            oy = mSelPoint.Y >> 5
            cy = mSelPoint.Y And 31
        End If


        ' Example: X 34 and Y 52 in the 4-bit layout with 100 by 80 pixel cells give rows 2 to 3
        ' and columns 2 to 4, a 300 by 160 rectangle at (100, 80).
        rect.X = (cx - 1) * mStepGapX
        rect.Y = (ox - 1) * mStepGapY
        rect.Width = (cy - cx + 1) * mStepGapX
        rect.Height = (oy - ox + 1) * mStepGapY
        '设置区域
        If mSelected Then
            e.Graphics.FillRectangle(tmpBrush, rect)     '绘制选择区域
        End If

        ' The same brush, recoloured, paints the shaded cells after the selection fill.
        tmpBrush.Color = Color.SeaGreen
        Dim KN As Rectangle
        For n = 0 To mCols * mRows
            If mHDID(n) = 255 Then
                KN.Width = mStepGapX
                KN.Height = mStepGapY
                ' Both branches give column n Mod mCols and row n \ mCols. Example with 4 columns:
                ' n 3 is column 3, row 0, and n 5 is column 1, row 1.
                If (n + 1) Mod mCols = 0 Then
                    KN.X = (mCols - 1) * mStepGapX
                    KN.Y = (n \ mCols) * mStepGapY
                Else : KN.X = ((n + 1) Mod mCols - 1) * mStepGapX
                    KN.Y = ((n + 1) \ mCols) * mStepGapY
                End If
                e.Graphics.FillRectangle(tmpBrush, KN)
            End If
        Next

        tmpPen.Color = Color.Black
        '以下绘制边框
        '横向
        For i = 1 To mCols - 1
            ' One vertical line at each inner column boundary, drawn with the solid 1 pixel black
            ' pen.
            e.Graphics.DrawLine(tmpPen, i * mStepGapX, mRectAll.Y, i * mStepGapX, mRectAll.Y + mRectAll.Height)
        Next

        '纵向
        For i = 1 To mRows - 1
            e.Graphics.DrawLine(tmpPen, mRectAll.X, i * mStepGapY, mRectAll.X + mRectAll.Width, i * mStepGapY)
        Next

        tmpPen.Color = Color.Black
        tmpPen.Width = 2
        ' DrawRectangle covers Width + 1 pixels. The Resize handler therefore makes mRectAll one
        ' pixel smaller than the control, so the border's right and bottom edges stay visible.
        e.Graphics.DrawRectangle(tmpPen, mRectAll)
        tmpPen.Width = 1
        tmpPen.DashPattern = New Single() {4, 2}

        tmpPen.Color = Color.DarkGray

        ' Without the splitter, each panel shows its own column-by-row division from
        ' SetInputSubCol and SetInputSubRow. With it, every panel is halved both ways whatever
        ' those counts are.
        If mSerdesSupport = False Then
            For i = 0 To mCols * mRows - 1
                If mSubCol(i) > 1 Or mSubRow(i) > 1 Then
                    ' Math.Max keeps the division away from a count of 0 when only the other count
                    ' is above 1. Example: a 100 pixel cell split into 3 columns gives cx 33, with
                    ' lines at ox + 33 and ox + 66.
                    cx = CInt(mStepGapX / Math.Max(mSubCol(i), 1))
                    cy = CInt(mStepGapY / Math.Max(mSubRow(i), 1))
                    ox = (i Mod mCols) * mStepGapX
                    oy = (i \ mCols) * mStepGapY
                    '横向
                    For i2 = 1 To mSubCol(i) - 1
                        e.Graphics.DrawLine(tmpPen, ox + i2 * cx, oy, ox + i2 * cx, oy + mStepGapY)
                    Next

                    '纵向
                    For i2 = 1 To mSubRow(i) - 1
                        e.Graphics.DrawLine(tmpPen, ox, oy + i2 * cy, ox + mStepGapX, oy + i2 * cy)
                    Next
                End If

            Next
        Else
            '需要支持分割器的额外边框
            For i = 0 To mCols * mRows - 1
                cx = CInt(mStepGapX / 2)
                cy = CInt(mStepGapY / 2)
                ox = (i Mod mCols) * mStepGapX
                oy = (i \ mCols) * mStepGapY
                '横向
                For i2 = 1 To 1
                    e.Graphics.DrawLine(tmpPen, ox + i2 * cx, oy, ox + i2 * cx, oy + mStepGapY)
                Next
                '纵向
                For i2 = 1 To 1
                    e.Graphics.DrawLine(tmpPen, ox, oy + i2 * cy, ox + mStepGapX, oy + i2 * cy)
                Next
            Next

        End If




        '设置区域
        rect.Width = mStepGapX
        rect.Height = mStepGapY
        tmpBrush.Color = Color.LightGray
        mCutFont = Me.Font.Height
        mCutFont = (mStepGapY - mCutFont) / 2
        For cy = 0 To mRows - 1
            For cx = 0 To mCols - 1
                rect.X = cx * mStepGapX
                rect.Y = cy * mStepGapY
                ' Cells are indexed row by row, matching SetDescription.
                i = cy * mCols + cx
                ' Uses the control's own Font and the LightGray brush. Near alignment puts the
                ' text at the cell's top left.
                e.Graphics.DrawString(mDescription(i), Font, tmpBrush, rect, format)
            Next
        Next

        tmpBrush.Dispose()
        tmpPen.Dispose()
        format.Dispose()
    End Sub

#End Region


    ''' <summary>
    ''' Outside sub-window mode it only records the rubber-band anchor. In sub-window mode it
    ''' deactivates the current window and creates a 1 by 1 window at the pointer, which the next
    ''' MouseMove stretches and MouseUp finalises.
    ''' </summary>
    Private Sub PanelBackground_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                If mSubWindow = False Then
                    '鼠标左键按下,为进行窗口划分
                    '定位鼠标所在面板
                    mSelStart.X = e.Location.X
                    mSelStart.Y = e.Location.Y
                Else
                    '在子窗口模式下
                    Dim ID As Byte
                    Dim ID2 As Byte
                    ' In PIP mode, a PIP window already shown blocks creation of another.
                    If mSubPIP Then
                        '子窗口确定后不管用了
                        If mPIPOn Then Exit Sub
                    End If
                    If mActiveWindow IsNot Nothing Then
                        '取消其它窗口的激活状态
                        Try
                            mActiveWindow.CaptionBackColor = Color.DarkBlue
                            mActiveWindow.DeactiveWindow()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            ' If deactivation throws, the reference is replaced so the failing
                            ' window is not touched again; it is then overwritten just below.
                            mActiveWindow = New UserWindow
                        End Try
                    End If
                    '生成新的活跃窗口
                    mActiveWindow = New UserWindow
                    ' Added to Controls hidden, and shown only after its position, size and
                    ' colours are set.
                    mActiveWindow.Visible = False
                    Me.Controls.Add(mActiveWindow)
                    '设置大小和位置
                    mActiveWindow.Left = e.X
                    mActiveWindow.Top = e.Y
                    mActiveWindow.Width = 1
                    mActiveWindow.Height = 1
                    mActiveWindow.BackColor = GetColor()
                    mActiveWindow.InitCaptionBackColor(Color.DarkGreen)
                    mActiveWindow.Visible = True


                    ' Advancing the tick gives the next window the next of the 16 colours.
                    mColorTick = mColorTick + 1
                    If mSubPIP Then
                        mActiveWindow.WindowStyle = enumWindowStyle.PIPWindow
                        mActiveWindow.InputSource = enumSource.InputNone
                        mActiveWindow.Caption = "内置漫游窗口"
                    Else
                        ' If the pool is empty (255), the window keeps its default WindowID.
                        ID = GetValidID()
                        If ID <> 255 Then mActiveWindow.WindowID = ID
                        '非子窗口模式，需要和分享器关联
                        mActiveWindow.WindowStyle = enumWindowStyle.MultiWindow
                        mActiveWindow.Caption = "外置漫游窗口"
                        mActiveWindow.DisplayInfo = mSubDisplayInfo
                        mActiveWindow.IPSubInput = CByte(mSubSourceIndex)
                        mActiveWindow.WindowChannels = mSubChannels
                        mActiveWindow.InputType = CType(CByte(mSubSourceType), enumInputType)
                        ' mSubSource indexes the external input table, and that entry's Input
                        ' becomes the window's InputIndex. SourceText shows the source number
                        ' 1-based.
                        mActiveWindow.InputIndex = CByte(ModuleGlobal.CurExternal.ExternalData(mSubSource).Input)
                        mActiveWindow.SourceText = "输入：" & CStr(mSubSource + 1)
                        mActiveWindow.WindowText = mWindowName
                        mSubWindowCount = mSubWindowCount + 1


                    End If
                    ' Windows whose input is DP get a second pool ID in TwinsID, which
                    ' UpdateWindowSerdes places in a partner splitter slot. TwinsID stays 1 if the
                    ' pool is empty, and -1 marks a window without a twin.
                    If ModuleGlobal.CurExternal.ExternalData(mActiveWindow.InputIndex).SourceType = enumInputType.AsDP Then
                        mActiveWindow.TwinsID = 1
                        ID2 = GetValidID()
                        If ID2 <> 255 Then mActiveWindow.TwinsID = ID2
                    Else
                        mActiveWindow.TwinsID = -1
                    End If
                    ' These handlers give each window the snapping drag and resize, close,
                    ' maximise, restore and drag-drop behaviour of this control. CreateWindow
                    ' attaches the same set.
                    AddHandler mActiveWindow.Move, AddressOf SubWindow_Move
                    AddHandler mActiveWindow.MouseDown, AddressOf SubWindow_MouseDown
                    AddHandler mActiveWindow.MouseMove, AddressOf SubWindow_MouseMove
                    AddHandler mActiveWindow.MouseUp, AddressOf SubWindow_MouseUp
                    AddHandler mActiveWindow.SizeChanged, AddressOf SubWindow_SizeChanged
                    AddHandler mActiveWindow.SubWindowClosed, AddressOf SubWindow_SubWindowClosed

                    AddHandler mActiveWindow.SubWindowMax, AddressOf SubWindow_SubWindowMax
                    AddHandler mActiveWindow.SubWindowMaxRange, AddressOf SubWindow_SubWindowMaxRange
                    AddHandler mActiveWindow.SubWindowRestore, AddressOf SubWindow_SubWindowRestore

                    AddHandler mActiveWindow.SubWindowDragEnter, AddressOf SubWindow_SubWindowDragEnter
                    AddHandler mActiveWindow.SubWindowDragDrop, AddressOf SubWindow_SubWindowDragDrop

                    mActiveWindow.BringToFront()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Places a window directly at mRect without the drag sequence. It gets the PIP caption but no
    ''' WindowID, TwinsID or input settings. Unlike a PIP window from MouseDown, it is counted in
    ''' mSubWindowCount.
    ''' </summary>
    Public Function CreateWindow(ByVal mRect As Rectangle) As UserWindow

        If mActiveWindow IsNot Nothing Then
            '取消其它窗口的激活状态
            mActiveWindow.CaptionBackColor = Color.DarkBlue
        End If
        '生成新的活跃窗口
        mActiveWindow = New UserWindow
        mActiveWindow.Visible = False


        Me.Controls.Add(mActiveWindow)

        mSubWindowCount = mSubWindowCount + 1
        mActiveWindow.Caption = "内置漫游窗口"
        mActiveWindow.InitCaptionBackColor(Color.DarkGreen)
        mActiveWindow.SetBounds(mRect.Left, mRect.Top, mRect.Width, mRect.Height)
        mActiveWindow.Visible = True
        mActiveWindow.Update()

        AddHandler mActiveWindow.Move, AddressOf SubWindow_Move
        AddHandler mActiveWindow.MouseDown, AddressOf SubWindow_MouseDown
        AddHandler mActiveWindow.MouseMove, AddressOf SubWindow_MouseMove
        AddHandler mActiveWindow.MouseUp, AddressOf SubWindow_MouseUp
        AddHandler mActiveWindow.SizeChanged, AddressOf SubWindow_SizeChanged
        AddHandler mActiveWindow.SubWindowClosed, AddressOf SubWindow_SubWindowClosed

        AddHandler mActiveWindow.SubWindowMax, AddressOf SubWindow_SubWindowMax
        AddHandler mActiveWindow.SubWindowMaxRange, AddressOf SubWindow_SubWindowMaxRange
        AddHandler mActiveWindow.SubWindowRestore, AddressOf SubWindow_SubWindowRestore

        AddHandler mActiveWindow.SubWindowDragEnter, AddressOf SubWindow_SubWindowDragEnter
        AddHandler mActiveWindow.SubWindowDragDrop, AddressOf SubWindow_SubWindowDragDrop

        mActiveWindow.BringToFront()
        Return mActiveWindow
    End Function

    ''' <summary>
    ''' Clamps the pointer to the control, so a drag that leaves the control still yields a
    ''' selection or a window size inside it.
    ''' </summary>
    Private Sub PanelBackground_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Dim posX, posY As Integer
        ' The cast expects the sender to be a PanelBackground; the handler is attached to this
        ' control's own MouseMove.
        Dim mBack As PanelBackground = CType(sender, PanelBackground)
        If e.Location.X < 0 Then
            posX = 0
        ElseIf e.Location.X > mBack.Width Then
            posX = mBack.Width - 1
        Else : posX = e.Location.X
        End If

        If e.Location.Y < 0 Then
            posY = 0
        ElseIf e.Location.Y > mBack.Height Then
            posY = mBack.Height - 1
        Else : posY = e.Location.Y
        End If

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If mSubWindow = False Then
                Dim tmpGraph As Graphics = Me.CreateGraphics()
                Dim tmpPen As Pen = New Pen(Color.Blue)


                ' Builds the rectangle from the anchor and the current point, whichever direction
                ' the drag goes. The caps below apply only when a width or height exceeds the
                ' control.
                mSelRect.X = Math.Min(posX, mSelStart.X)
                mSelRect.Y = Math.Min(posY, mSelStart.Y)
                If mSelRect.X < 0 Then mSelRect.X = 0
                If mSelRect.Y < 0 Then mSelRect.Y = 0
                mSelRect.Width = Math.Abs(posX - mSelStart.X)
                mSelRect.Height = Math.Abs(posY - mSelStart.Y)

                If mSelRect.Width > mBack.Width Then
                    mSelRect.Width = Me.Width - mSelRect.X - 2
                End If

                If mSelRect.Height > mBack.Height Then
                    mSelRect.Height = mBack.Height - mSelRect.Y - 2
                End If

                ' Updates mSelPoint during the drag, so SelPoint and SelRange follow the band as
                ' it moves.
                Call SetSelRange()
                '重画选择区域
                Me.Refresh()   '刷新区域，抹去上次的选择区域
                ' Drawn through CreateGraphics after the synchronous Refresh, so it sits on top
                ' and is not part of Paint. MouseUp invalidates the control to remove the last
                ' band.
                tmpGraph.DrawRectangle(tmpPen, mSelRect)
                mMouseMove = True
                tmpPen.Dispose()
                tmpGraph.Dispose()
            Else '子窗口模式
                Dim tmpWidth As Integer
                Dim tmpHeight As Integer
                mMouseMove = True

                If mActiveWindow IsNot Nothing Then
                    ' Sizes the window from its fixed top-left corner to the pointer. A pointer
                    ' left of or above that corner gives the 40 pixel minimum. Example: Left 100,
                    ' pointer at 125 gives width 40; pointer at 300 gives width 200.
                    If posX > mActiveWindow.Left + MINWINSIZE Then
                        tmpWidth = posX - mActiveWindow.Left
                    Else
                        tmpWidth = MINWINSIZE
                    End If
                    If posY > mActiveWindow.Top + MINWINSIZE Then
                        tmpHeight = posY - mActiveWindow.Top
                    Else
                        tmpHeight = MINWINSIZE
                    End If

                    mActiveWindow.SetBounds(mActiveWindow.Left, mActiveWindow.Top, tmpWidth, tmpHeight)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts mSelRect to 1-based cells by integer division, clamps them to the grid, and packs
    ''' them. Example: 100 by 80 cells, rectangle from (150, 90) to (350, 170): columns 2 to 4, rows
    ''' 2 to 3, so in the 4-bit layout X is 34 and Y is 52.
    ''' </summary>
    Private Sub SetSelRange()
        Dim sX1, sY1, sX2, sY2 As Integer
        '取得面板范围
        sX1 = mSelRect.X \ mStepGapX + 1
        sY1 = mSelRect.Y \ mStepGapY + 1
        sX2 = mSelRect.Right \ mStepGapX + 1
        sY2 = mSelRect.Bottom \ mStepGapY + 1
        ' A rectangle reaching the far edge divides to one past the last cell, which these upper
        ' clamps pull back.
        If sX1 > mCols Then sX1 = mCols
        If sY1 > mRows Then sY1 = mRows
        If sX2 > mCols Then sX2 = mCols
        If sY2 > mRows Then sY2 = mRows

        ' Row goes in the high bits and column in the low bits; both start and end use the same
        ' layout.
        If mHorAddress = 4 Then
            mSelPoint.X = CInt(sY1 << 4) Or sX1
            mSelPoint.Y = CInt(sY2 << 4) Or sX2
        Else
            mSelPoint.X = CInt(sY1 << 5) Or sX1
            mSelPoint.Y = CInt(sY2 << 5) Or sX2
        End If
    End Sub

    ''' <summary>
    ''' Two paths. A drop from the group list (mark_my 1) snaps the new window to one cell of the
    ''' group. Otherwise the event ends a rubber-band drag or a creation drag.
    ''' </summary>
    Private Sub PanelBackground_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If FrmMain.mark_my = 1 Then
            '拖放放置：按分组的格子定位窗口
            Dim panelOffset, groupIndex, cellX, cellY, cellWidth, cellHeight As Integer
            FrmMain._tobecross = True
            panelOffset = 0
            ' Cell size is the group's pixel size divided by its cell counts, rounded.
            cellWidth = CInt(ModuleGlobal.CurGroup.mGroup(panel_tag).SizeX / ModuleGlobal.CurGroup.mGroup(panel_tag).CountX)
            cellHeight = CInt(ModuleGlobal.CurGroup.mGroup(panel_tag).SizeY / ModuleGlobal.CurGroup.mGroup(panel_tag).CountY)
            ' panelOffset adds up the column counts of all earlier groups, so column numbers
            ' continue across groups.
            If panel_tag > 0 Then
                For groupIndex = 0 To panel_tag - 1
                    panelOffset = panelOffset + ModuleGlobal.CurGroup.mGroup(groupIndex).CountX
                Next
            End If
            For cellX = 0 To ModuleGlobal.CurGroup.mGroup(panel_tag).CountX - 1
                For cellY = 0 To ModuleGlobal.CurGroup.mGroup(panel_tag).CountY - 1
                    ' If the drop point lies in no cell, for example past a rounded cell edge, the
                    ' window keeps the size the replayed drag gave it.
                    If e.X >= cellX * cellWidth And e.X < (cellX + 1) * cellWidth And e.Y >= cellY * cellHeight And e.Y < (cellY + 1) * cellHeight Then
                        mActiveWindow.Left = cellX * cellWidth
                        mActiveWindow.Top = cellY * cellHeight
                        mActiveWindow.Width = cellWidth
                        mActiveWindow.Height = cellHeight
                        ' Packs row and column in the 4-bit layout, shifted by the earlier groups'
                        ' columns. Example: an earlier group has 4 columns and the drop is in cell
                        ' column 1, row 0: 1 * 16 + 2 + 4 = 22. SetSubWindowSizePos below sets
                        ' LeftTop again from the window's bounds.
                        mActiveWindow.LeftTop = (cellY + 1) * 16 + cellX + 1 + panelOffset
                    End If
                Next
            Next
            SetSubWindowSizePos(mActiveWindow, e)
            RaiseEvent SubWindowCreate(mActiveWindow, e)
            ' Clearing mark_my and the mode ends the drop, so later mouse-ups take the normal
            ' path.
            FrmMain.mark_my = 0
            mSubWindow = False
            mMouseMove = False
            Exit Sub
        End If
        If Not mSubWindow Then
            ' Removes the last band, which MouseMove drew outside Paint.
            Me.Invalidate()
        ElseIf mMouseMove Then
            If mActiveWindow IsNot Nothing Then '--activewiondow在之前已created
                ' Stops any drag action on the new window until a hover picks a fresh hit code.
                mMessage = MOUSEUPEVENT
                SetSubWindowSizePos(mActiveWindow, e)
                ' Pauses 100 ms after SetSubWindowSizePos, which may write to the serial ports,
                ' before SubWindowCreate is raised.
                System.Threading.Thread.Sleep(UART_TIMEGAP)
                RaiseEvent SubWindowCreate(mActiveWindow, e)
                If Not mContinueSetMode Then   '新的自窗體
                    mSubWindow = False
                Else '如果是连续模式
                    If mSubPIP Then
                        mSubWindow = False
                        mContinueSetMode = False
                    End If
                End If
            End If
        End If

        mMouseMove = False

    End Sub

    ''' <summary>
    ''' Win32 synthetic mouse input. The drag-drop handler uses it to replay a press, a small move
    ''' and a release at the cursor.
    ''' </summary>
    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, _
               ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)
    Private Const MOUSEEVENTF_LEFTDOWN = &H2
    Private Const MOUSEEVENTF_LEFTUP = &H4
    Private Const MOUSEEVENTF_MOVE = &H1 '//移动鼠标


    ''' <summary>
    ''' Rectangle that Drog_window_rec redraws at the cursor.
    ''' </summary>
    Private recf As Rectangle

    Private mmActiveWindow As UserWindow

    ''' <summary>
    ''' Recomputes the drawing area and the cell steps. The splitter sub-steps are computed only in
    ''' the Rows and Cols setters.
    ''' </summary>
    Private Sub PanelBackground_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '尺寸变化的时候触发
        mRectAll.X = 0
        mRectAll.Y = 0
        ' A width or height of 0 or 1 keeps the previous area.
        If Me.Width > 1 Then
            mRectAll.Width = Me.Width - MarginSize - 1
        End If
        If Me.Height > 1 Then
            mRectAll.Height = Me.Height - MarginSize - 1
        End If

        If mCols > 0 Then
            mStepGapX = CInt(mRectAll.Width / mCols)
        End If
        If mRows > 0 Then
            mStepGapY = CInt(mRectAll.Height / mRows)
        End If

    End Sub

    ''' <summary>
    ''' Activates the pressed window and records the anchors that SubWindow_MouseMove measures from:
    ''' the cursor, this control's screen corners, the window's screen corners and its client Left
    ''' and Top. A failed cast exits before any anchor is recorded.
    ''' </summary>
    Private Sub SubWindow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim m As UserWindow
        Try
            m = CType(sender, UserWindow)
            If mActiveWindow IsNot Nothing Then
                If mActiveWindow IsNot m Then
                    mActiveWindow.CaptionBackColor = Color.DarkBlue
                    mActiveWindow.DeactiveWindow()


                End If

            End If
            m.CaptionBackColor = Color.DarkGreen
            m.BringToFront()


        Catch Err1 As Exception
            Exit Sub
        End Try

        mSubWindowStartPoint.X = Cursor.Position.X
        mSubWindowStartPoint.Y = Cursor.Position.Y
        ' Screen coordinates, because the drag compares them with Cursor.Position, which is also
        ' in screen coordinates.
        mPanelBackRightBottomPoint = Me.PointToScreen(New Point(Me.Width, Me.Height))
        mPanelBackLeftTopPoint = Me.PointToScreen(New Point(0, 0))

        mSubWindowleftTopPoint = m.PointToScreen(New Point(0, 0))
        mSubWindowRightBottomPoint = m.PointToScreen(New Point(m.Width, m.Height))

        mSubWindowStartPos.X = m.Left
        mSubWindowStartPos.Y = m.Top
    End Sub

    ''' <summary>
    ''' With no button pressed, it hit-tests the pointer to set the cursor shape and mMessage. With
    ''' the left button, it applies mMessage, clamping to the wall and to MINWINSIZE and snapping
    ''' edges to panel lines, then raises SubWindowMouseMove.
    ''' </summary>
    Private Sub SubWindow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim m As UserWindow
        Dim Ch As Boolean
        Dim tmpPoint As Point
        m = CType(sender, UserWindow)
        ' Hit test. In the right or left 8 pixel band, the corners give diagonal codes, the side
        ' gives a side code below the 16 pixel caption strip, and anything else gives 0.
        If e.Button = System.Windows.Forms.MouseButtons.None Then
            '非按下状态

            If e.X > m.Width - MARGINSIZEWINDOW Then
                If e.Y > m.Height - MARGINSIZEWINDOW Then
                    m.Cursor = Cursors.SizeNWSE
                    mMessage = HTBOTTOMRIGHT
                ElseIf e.Y < MARGINSIZEWINDOW Then
                    m.Cursor = Cursors.SizeNESW
                    mMessage = HTTOPRIGHT
                ElseIf e.Y > CAPTIONHEIGHT Then
                    m.Cursor = Cursors.SizeWE
                    mMessage = HTRIGHT
                Else
                    m.Cursor = Cursors.Default
                    mMessage = 0
                End If
            ElseIf e.X < MARGINSIZEWINDOW Then
                If e.Y > m.Height - MARGINSIZEWINDOW Then
                    m.Cursor = Cursors.SizeNESW
                    mMessage = HTBOTTOMLEFT
                ElseIf e.Y < MARGINSIZEWINDOW Then
                    m.Cursor = Cursors.SizeNWSE
                    mMessage = HTTOPLEFT
                ElseIf e.Y > CAPTIONHEIGHT Then
                    m.Cursor = Cursors.SizeWE
                    mMessage = HTLEFT
                Else
                    m.Cursor = Cursors.Default
                    mMessage = 0
                End If
            Else
                If e.Y > m.Height - MARGINSIZEWINDOW Then
                    m.Cursor = Cursors.SizeNS
                    mMessage = HTBOTTOM
                ElseIf e.Y < MARGINSIZEWINDOW Then
                    ' The top band resizes only to the left of m.PicMaxRange; from that control's
                    ' left edge onward it gives code 0.
                    If e.X < m.PicMaxRange.Left Then
                        m.Cursor = Cursors.SizeNS
                        mMessage = HTTOP
                    Else
                        m.Cursor = Cursors.Default
                        mMessage = 0
                    End If

                ElseIf e.Y < CAPTIONHEIGHT Then
                    ' The caption strip and the interior both give HTCAPTION, so dragging anywhere
                    ' inside the window moves it.
                    m.Cursor = Cursors.Default
                    mMessage = HTCAPTION
                Else

                    m.Cursor = Cursors.Default
                    mMessage = HTCAPTION

                End If
            End If
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim ox, oy, tmpWidth, tmpHeight As Integer
            ' Screen position, compared with the screen anchors recorded on press.
            tmpPoint = Cursor.Position
            Select Case mMessage
                Case MOUSEUPEVENT
                ' tmpWidth first holds the clamped screen X of the new left edge, then the
                ' distance moved from the press point. The right edge stays fixed because the
                ' width shrinks by the same amount. Example: 100 pixel cells, window Left 200,
                ' cursor moves 97 left: the new left is 103, ox is 3, the distance becomes -100,
                ' and the edge lands on 100.
                Case HTLEFT
                    If tmpPoint.X > mSubWindowRightBottomPoint.X - MINWINSIZE Then
                        tmpWidth = mSubWindowRightBottomPoint.X - MINWINSIZE
                    ElseIf tmpPoint.X < mPanelBackLeftTopPoint.X Then
                        tmpWidth = mPanelBackLeftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X
                    End If
                    tmpWidth = tmpWidth - mSubWindowStartPoint.X
                    ' Snapping: an edge within 6 pixels past a panel line is pulled back onto it,
                    ' and an edge within 6 pixels before the next line is pushed on to it.
                    ox = (tmpWidth + mSubWindowStartPos.X) Mod mStepGapX
                    If ox < 6 Then
                        tmpWidth = tmpWidth - ox
                    End If

                    If ox > (mStepGapX - 6) Then
                        tmpWidth = tmpWidth + (mStepGapX - ox)
                    End If
                    m.SetBounds(mSubWindowStartPos.X + tmpWidth, m.Top, mSubWindowRightBottomPoint.X - mSubWindowleftTopPoint.X - tmpWidth, m.Height)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' Same rule as HTLEFT on the vertical axis: the top edge moves and the bottom edge
                ' stays fixed.
                Case HTTOP
                    If tmpPoint.Y > mSubWindowRightBottomPoint.Y - MINWINSIZE Then
                        tmpHeight = mSubWindowRightBottomPoint.Y - MINWINSIZE
                    ElseIf tmpPoint.Y < mPanelBackLeftTopPoint.Y Then
                        tmpHeight = mPanelBackLeftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y
                    End If
                    tmpHeight = tmpHeight - mSubWindowStartPoint.Y
                    oy = (tmpHeight + mSubWindowStartPos.Y) Mod mStepGapY
                    If oy < 6 Then
                        tmpHeight = tmpHeight - oy
                    End If
                    If oy > (mStepGapY - 6) Then
                        tmpHeight = tmpHeight + (mStepGapY - oy)
                    End If
                    m.SetBounds(m.Left, mSubWindowStartPos.Y + tmpHeight, m.Width, mSubWindowRightBottomPoint.Y - mSubWindowleftTopPoint.Y - tmpHeight)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' Combines the HTLEFT and HTTOP rules, so the bottom-right corner stays fixed.
                Case HTTOPLEFT
                    If tmpPoint.X > mSubWindowRightBottomPoint.X - MINWINSIZE Then
                        tmpWidth = mSubWindowRightBottomPoint.X - MINWINSIZE
                    ElseIf tmpPoint.X < mPanelBackLeftTopPoint.X Then
                        tmpWidth = mPanelBackLeftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X
                    End If
                    tmpWidth = tmpWidth - mSubWindowStartPoint.X
                    ox = (tmpWidth + mSubWindowStartPos.X) Mod mStepGapX
                    If ox < 6 Then
                        tmpWidth = tmpWidth - ox
                    End If
                    If ox > (mStepGapX - 6) Then
                        tmpWidth = tmpWidth + (mStepGapX - ox)
                    End If
                    If tmpPoint.Y > mSubWindowRightBottomPoint.Y - MINWINSIZE Then
                        tmpHeight = mSubWindowRightBottomPoint.Y - MINWINSIZE
                    ElseIf tmpPoint.Y < mPanelBackLeftTopPoint.Y Then
                        tmpHeight = mPanelBackLeftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y
                    End If
                    tmpHeight = tmpHeight - mSubWindowStartPoint.Y
                    oy = (tmpHeight + mSubWindowStartPos.Y) Mod mStepGapY
                    If oy < 6 Then
                        tmpHeight = tmpHeight - oy
                    End If
                    If oy > (mStepGapY - 6) Then
                        tmpHeight = tmpHeight + (mStepGapY - oy)
                    End If
                    m.SetBounds(mSubWindowStartPos.X + tmpWidth, mSubWindowStartPos.Y + tmpHeight, mSubWindowRightBottomPoint.X - mSubWindowleftTopPoint.X - tmpWidth, mSubWindowRightBottomPoint.Y - mSubWindowleftTopPoint.Y - tmpHeight)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' The width comes straight from the cursor's distance to the window's screen left,
                ' clamped between MINWINSIZE and the wall's right side. The snap tests the right
                ' edge, Left plus width. The height follows the HTTOP rule.
                Case HTTOPRIGHT
                    If tmpPoint.X < (mSubWindowleftTopPoint.X + MINWINSIZE) Then
                        tmpWidth = MINWINSIZE
                    ElseIf tmpPoint.X > mPanelBackRightBottomPoint.X Then
                        tmpWidth = mPanelBackRightBottomPoint.X - mSubWindowleftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X - mSubWindowleftTopPoint.X
                    End If
                    ox = (tmpWidth + m.Left) Mod mStepGapX
                    If ox < 6 Then tmpWidth = tmpWidth - ox
                    If ox > (mStepGapX - 6) Then tmpWidth = tmpWidth + (mStepGapX - ox)
                    If tmpPoint.Y > mSubWindowRightBottomPoint.Y - MINWINSIZE Then
                        tmpHeight = mSubWindowRightBottomPoint.Y - MINWINSIZE
                    ElseIf tmpPoint.Y < mPanelBackLeftTopPoint.Y Then
                        tmpHeight = mPanelBackLeftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y
                    End If
                    tmpHeight = tmpHeight - mSubWindowStartPoint.Y
                    oy = (tmpHeight + mSubWindowStartPos.Y) Mod mStepGapY
                    If oy < 6 Then
                        tmpHeight = tmpHeight - oy
                    End If
                    If oy > (mStepGapY - 6) Then
                        tmpHeight = tmpHeight + (mStepGapY - oy)
                    End If
                    m.SetBounds(m.Left, mSubWindowStartPos.Y + tmpHeight, tmpWidth, mSubWindowRightBottomPoint.Y - mSubWindowleftTopPoint.Y - tmpHeight)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' Mirror of HTTOPRIGHT: the width follows the HTLEFT rule and the height comes
                ' straight from the cursor, snapping the bottom edge.
                Case HTBOTTOMLEFT
                    If tmpPoint.X > mSubWindowRightBottomPoint.X - MINWINSIZE Then
                        tmpWidth = mSubWindowRightBottomPoint.X - MINWINSIZE
                    ElseIf tmpPoint.X < mPanelBackLeftTopPoint.X Then
                        tmpWidth = mPanelBackLeftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X
                    End If
                    tmpWidth = tmpWidth - mSubWindowStartPoint.X
                    ox = (tmpWidth + mSubWindowStartPos.X) Mod mStepGapX
                    If ox < 6 Then
                        tmpWidth = tmpWidth - ox
                    End If
                    If ox > (mStepGapX - 6) Then
                        tmpWidth = tmpWidth + (mStepGapX - ox)
                    End If
                    If tmpPoint.Y < (mSubWindowleftTopPoint.Y + MINWINSIZE) Then
                        tmpHeight = MINWINSIZE
                    ElseIf tmpPoint.Y > mPanelBackRightBottomPoint.Y Then
                        tmpHeight = mPanelBackRightBottomPoint.Y - mSubWindowleftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y - mSubWindowleftTopPoint.Y
                    End If
                    oy = (tmpHeight + m.Top) Mod mStepGapY
                    If oy < 6 Then tmpHeight = tmpHeight - oy
                    If oy > (mStepGapY - 6) Then tmpHeight = tmpHeight + (mStepGapY - oy)
                    m.SetBounds(mSubWindowStartPos.X + tmpWidth, m.Top, mSubWindowRightBottomPoint.X - mSubWindowleftTopPoint.X - tmpWidth, tmpHeight)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' Both sizes come straight from the cursor, and the snaps test the right and
                ' bottom edges. Example: Left 100, 100 pixel cells, cursor gives width 197: (197 +
                ' 100) Mod 100 = 97, which is above 94, so the width grows to 200 and the edge
                ' lands on 300.
                Case HTBOTTOMRIGHT
                    If tmpPoint.X < (mSubWindowleftTopPoint.X + MINWINSIZE) Then
                        tmpWidth = MINWINSIZE
                    ElseIf tmpPoint.X > mPanelBackRightBottomPoint.X Then
                        tmpWidth = mPanelBackRightBottomPoint.X - mSubWindowleftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X - mSubWindowleftTopPoint.X
                    End If
                    ox = (tmpWidth + m.Left) Mod mStepGapX
                    If ox < 6 Then tmpWidth = tmpWidth - ox
                    If ox > (mStepGapX - 6) Then tmpWidth = tmpWidth + (mStepGapX - ox)
                    If tmpPoint.Y < (mSubWindowleftTopPoint.Y + MINWINSIZE) Then
                        tmpHeight = MINWINSIZE
                    ElseIf tmpPoint.Y > mPanelBackRightBottomPoint.Y Then
                        tmpHeight = mPanelBackRightBottomPoint.Y - mSubWindowleftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y - mSubWindowleftTopPoint.Y
                    End If
                    oy = (tmpHeight + m.Top) Mod mStepGapY
                    If oy < 6 Then tmpHeight = tmpHeight - oy
                    If oy > (mStepGapY - 6) Then tmpHeight = tmpHeight + (mStepGapY - oy)
                    m.SetBounds(m.Left, m.Top, tmpWidth, tmpHeight)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                Case HTRIGHT '右边
                    If tmpPoint.X < (mSubWindowleftTopPoint.X + MINWINSIZE) Then
                        tmpWidth = MINWINSIZE
                    ElseIf tmpPoint.X > mPanelBackRightBottomPoint.X Then
                        tmpWidth = mPanelBackRightBottomPoint.X - mSubWindowleftTopPoint.X
                    Else
                        tmpWidth = tmpPoint.X - mSubWindowleftTopPoint.X
                    End If
                    ox = (tmpWidth + m.Left) Mod mStepGapX '只需要调整尺寸
                    If ox < 6 Then tmpWidth = tmpWidth - ox
                    If ox > (mStepGapX - 6) Then tmpWidth = tmpWidth + (mStepGapX - ox)
                    m.SetBounds(m.Left, m.Top, tmpWidth, m.Height)
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                Case HTBOTTOM '底边
                    If tmpPoint.Y < (mSubWindowleftTopPoint.Y + MINWINSIZE) Then
                        tmpHeight = MINWINSIZE
                    ElseIf tmpPoint.Y > mPanelBackRightBottomPoint.Y Then
                        tmpHeight = mPanelBackRightBottomPoint.Y - mSubWindowleftTopPoint.Y
                    Else
                        tmpHeight = tmpPoint.Y - mSubWindowleftTopPoint.Y
                    End If
                    oy = (tmpHeight + m.Top) Mod mStepGapY
                    If oy < 6 Then tmpHeight = tmpHeight - oy
                    If oy > (mStepGapY - 6) Then tmpHeight = tmpHeight + (mStepGapY - oy)
                    m.Height = tmpHeight
                    m.WindowStatus = enumSubWindowStatus.NormalWindow
                ' The new position is the press-time Left and Top plus the cursor distance, kept
                ' fully inside the control.
                Case HTCAPTION         '点击了标题
                    '判断第一象限
                    Ch = False
                    tmpWidth = tmpPoint.X - mSubWindowStartPoint.X + mSubWindowStartPos.X
                    tmpHeight = tmpPoint.Y - mSubWindowStartPoint.Y + mSubWindowStartPos.Y
                    If tmpWidth > Me.Width - m.Width Then
                        tmpWidth = Me.Width - m.Width
                    End If
                    If tmpWidth < 0 Then
                        tmpWidth = 0
                    End If
                    If tmpHeight > Me.Height - m.Height Then
                        tmpHeight = Me.Height - m.Height
                    End If
                    If tmpHeight < 0 Then
                        tmpHeight = 0
                    End If


                    '调节横向
                    ox = tmpWidth Mod mStepGapX
                    ' Tries the left and top edges first. Ch records a snap on either axis.
                    oy = tmpHeight Mod mStepGapY
                    If ox < 6 Then
                        tmpWidth = tmpWidth - ox
                        Ch = True
                    End If
                    If ox > (mStepGapX - 6) Then
                        tmpWidth = tmpWidth + (mStepGapX - ox)
                        Ch = True
                    End If
                    If oy < 6 Then
                        tmpHeight = tmpHeight - oy
                        Ch = True
                    End If
                    If oy > (mStepGapY - 6) Then
                        tmpHeight = tmpHeight + (mStepGapY - oy)
                        Ch = True
                    End If
                    If Not Ch Then
                        '检查右边缘
                        ox = (tmpWidth + m.Width) Mod mStepGapX
                        ' The right and bottom edges are tried only if neither the left nor the
                        ' top edge snapped, so a left snap stops any bottom snap in the same move.
                        ' Example: 100 pixel cells, a window 150 wide at X 47 with Y clear of
                        ' lines: the right edge 197 is within 6 of 200, so X becomes 50.
                        oy = (tmpHeight + m.Height) Mod mStepGapY
                        If ox < 6 Then
                            tmpWidth = tmpWidth - ox
                            Ch = True
                        End If
                        If ox > (mStepGapX - 6) Then
                            tmpWidth = tmpWidth + (mStepGapX - ox)
                            Ch = True
                        End If
                        If oy < 6 Then
                            tmpHeight = tmpHeight - oy
                            Ch = True
                        End If
                        If oy > (mStepGapY - 6) Then
                            tmpHeight = tmpHeight + (mStepGapY - oy)
                            Ch = True
                        End If
                    End If
                    ' Moves the window without changing its size.
                    m.SetBounds(tmpWidth, tmpHeight, m.Width, m.Height)
            End Select
            ' Raised for every left-drag move, whatever the hit code.
            RaiseEvent SubWindowMouseMove(sender, e)

        End If


    End Sub

    ''' <summary>
    ''' Measures window m against the panels it covers and stores the results on m. For
    ''' multi-windows it then updates the splitter table and may write serial frames. mSelRect and
    ''' mSelPoint are borrowed for the measuring; mSelPoint is restored at the end, mSelRect is not.
    ''' </summary>
    Private Sub SetSubWindowSizePos(ByVal Sender As Object, ByVal e As System.EventArgs)
        Dim m As UserWindow, sX1, sY1, sX2, sY2, i2 As Integer
        Dim v As Integer, mWin As Integer
        Dim Ch As Boolean
        Dim tmpPoint As Point
        Dim tWidth2, tHeight2, tFlat As Integer, SL As String, KM As String

        tmpPoint = mSelPoint
        m = CType(Sender, UserWindow)
        With mSelRect
            .X = m.Left
            .Y = m.Top
            ' Subtracting one keeps a window that ends exactly on a panel line from counting the
            ' next panel. Example: Left 100, Width 200, 100 pixel cells: Right is 299, so columns
            ' 2 to 3; without the subtraction, 300 would add column 4.
            .Width = m.Width - 1
            .Height = m.Height - 1
        End With

        SetSelRange()

        ' sX1/sY1 are the pixel origin and tWidth2/tHeight2 the pixel size of the panel span the
        ' window covers. In both modes the origin is measured from row 1, column 1.
        If mHorAddress = 4 Then
            ' Example: 4-bit codes 34 and 52 with 100 by 80 cells give origin (100, 80) and a 300
            ' by 160 span.
            sX1 = Math.Abs(((mSelPoint.X And 15) - 1) * mStepGapX)
            sY1 = Math.Abs(((mSelPoint.X >> 4) - 1) * mStepGapY)
            tWidth2 = Math.Abs(CInt(((mSelPoint.Y And 15) - (mSelPoint.X And 15) + 1) * mStepGapX))
            tHeight2 = Math.Abs(CInt(((mSelPoint.Y >> 4) - (mSelPoint.X >> 4) + 1) * mStepGapY))
        Else
            sX1 = Math.Abs(((mSelPoint.X And 31) - 1) * mStepGapX)
            sY1 = Math.Abs(((mSelPoint.X >> 5) - 1) * mStepGapY)
            tWidth2 = Math.Abs(CInt(((mSelPoint.Y And 31) - (mSelPoint.X And 31) + 1) * mStepGapX))
            tHeight2 = Math.Abs(CInt(((mSelPoint.Y >> 5) - (mSelPoint.X >> 5) + 1) * mStepGapY))
        End If

        ' SizeX and SizeY are the window's share of the covered span on a 0 to 100 scale.
        sX2 = CInt(m.Width * UART_TIMEGAP / tWidth2)
        sY2 = CInt(m.Height * UART_TIMEGAP / tHeight2)

        ' PosX and PosY place the window within the slack the span leaves: 0 at its left or top,
        ' 100 at its right or bottom. A window at least as large as the span gets 0. Example: 100
        ' pixel cells, a window at 120 with width 150 covers columns 2 to 3, span 100 to 300:
        ' SizeX is 150 * 100 / 200 = 75, and PosX is 20 * 100 / 50 = 40.
        If tWidth2 <= m.Width Then
            sX1 = 0
        Else
            sX1 = CInt(Math.Abs((((m.Left - sX1) * UART_TIMEGAP)) / (tWidth2 - m.Width)))
        End If

        If tHeight2 <= m.Height Then
            sY1 = 0
        Else
            sY1 = CInt(Math.Abs((((m.Top - sY1) * UART_TIMEGAP)) / (tHeight2 - m.Height)))
        End If

        ' Clamps all four values to the 100 scale.
        If sX1 > UART_TIMEGAP Then sX1 = UART_TIMEGAP
        If sY1 > UART_TIMEGAP Then sY1 = UART_TIMEGAP
        If sX2 > UART_TIMEGAP Then sX2 = UART_TIMEGAP
        If sY2 > UART_TIMEGAP Then sY2 = UART_TIMEGAP

        m.PosX = sX1
        m.PosY = sY1
        m.SizeX = sX2
        m.SizeY = sY2

        ' Same offset as SelRange: the code of row 1, column 1 (33 or 17) is removed and
        ' mStartCode is added.
        If mHorAddress = 5 Then
            m.LeftTop = CInt(mSelPoint.X + mStartCode - 33)
            m.RightBottom = CInt(mSelPoint.Y + mStartCode - 33)
        Else
            m.LeftTop = CInt(mSelPoint.X + mStartCode - 17)
            m.RightBottom = CInt(mSelPoint.Y + mStartCode - 17)
        End If


        ' Three cases for multi-windows: the covered span changed; the span is the same but the
        ' window's splitter switch is off; or the span is the same and the switch is on.
        If m.WindowStyle = enumWindowStyle.MultiWindow Then

            ' PreSelPoint and SelPoint are UserWindow properties, compared here as whole Points.
            If m.PreSelPoint <> m.SelPoint Then
                UpdateWindowSerdes(m, m.PreSelPoint, m.SelPoint)
                RaiseEvent SubWindowSelChanged(Me, m, m.WindowID, m.PreSelPoint, m.SelPoint)
                Thread.Sleep(50)
            ElseIf Not m.WindowSwitch Then
                ' cmd(1) holds the frame length that WritePortByte sends on port 0.
                Dim cmd(255) As Byte
                cmd = FrmMain.GetSubCmd(m)
                cmd(8) = 0
                cmd(9) = 0
                Thread.Sleep(50)
                ModuleGlobal.WritePortByte(0, cmd, 0, cmd(1))
                Thread.Sleep(50)
                KM = ""
                ' With serial debugging on, the frame appears in the debug window as two-digit hex
                ' bytes.
                If ModuleGlobal.mSerialDebug Then
                    For v = 0 To cmd(1) - 1
                        If cmd(v) < 16 Then
                            KM = KM & "0" & Hex(cmd(v)) & " "
                        Else
                            KM = KM & Hex(cmd(v)) & " "
                        End If
                    Next v
                    FrmDebug.ListReceive.Items.Add(KM)
                    FrmDebug.TxtSend.Text = KM
                End If
                UpdateWindowSerdes(m, m.PreSelPoint, m.SelPoint)
                RaiseEvent SubWindowSelChanged(Me, m, m.WindowID, m.PreSelPoint, m.SelPoint)
                Thread.Sleep(50)
            Else
                If m.PreSelPoint.X = m.SelPoint.X And m.PreSelPoint.Y = m.SelPoint.Y Then
                    Dim XY(100) As Byte
                    Dim KK As Integer
                    Dim q11 As Byte
                    Dim q12 As Byte
                    Dim q21 As Byte
                    Dim q22 As Byte
                    Dim p11 As Byte
                    Dim p12 As Byte
                    Dim p21 As Byte
                    Dim p22 As Byte
                    Dim TPq1, TPq2, TPp1, TPp2, IDX As Byte
                    Dim i1 As Integer
                    Dim XRF As Integer

                    If mHorAddress = 4 Then
                        q11 = CByte(m.PreSelPoint.X And 15)
                        q21 = CByte((m.PreSelPoint.X And 240) >> 4)
                        q12 = CByte(m.PreSelPoint.Y And 15)
                        q22 = CByte((m.PreSelPoint.Y And 240) >> 4)

                        p11 = CByte(m.SelPoint.X And 15)
                        p21 = CByte((m.SelPoint.X And 240) >> 4)
                        p12 = CByte(m.SelPoint.Y And 15)
                        p22 = CByte((m.SelPoint.Y And 240) >> 4)
                    Else
                        q11 = CByte(m.PreSelPoint.X And 31)
                        q21 = CByte((m.PreSelPoint.X And 224) >> 5)
                        q12 = CByte(m.PreSelPoint.Y And 31)
                        q22 = CByte((m.PreSelPoint.Y And 224) >> 5)

                        p11 = CByte(m.SelPoint.X And 31)
                        p21 = CByte((m.SelPoint.X And 224) >> 5)
                        p12 = CByte(m.SelPoint.Y And 31)
                        p22 = CByte((m.SelPoint.Y And 224) >> 5)
                    End If

                    If q11 < p11 Then
                        TPq1 = q11
                    Else
                        TPq1 = p11
                    End If

                    If q12 < p12 Then
                        TPq2 = p12
                    Else
                        TPq2 = q12
                    End If

                    If q21 < p21 Then
                        TPp1 = q21
                    Else
                        TPp1 = p21
                    End If

                    If q22 < p22 Then
                        TPp2 = p22
                    Else
                        TPp2 = q22
                    End If

                    ' Splitter frame: header bytes 255, a length placeholder 20, 0, 3 and the
                    ' input index, then one byte per moved slot, then a checksum.
                    IDX = m.WindowID
                    XY(0) = 255
                    XY(1) = 20
                    XY(2) = 0
                    XY(3) = 3
                    XY(4) = m.InputIndex
                    KK = 5
                    For i2 = p21 To p22
                        For i1 = p11 To p12
                            If mHorAddress = 5 Then
                                Dim KZ As Integer
                                KZ = 0
                                ' The panel index comes from the cell position, unless a panel's
                                ' Description contains the tag "(" + row + column + ")" in hex.
                                ' Row 2, column 10 gives "(2A)", and the last matching panel wins.
                                mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next
                            Else
                                Dim KZ As Integer
                                KZ = 0
                                mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next

                            End If

                            Ch = False
                            ' Only slots 0 and 2 are checked. If a different DP window holds one
                            ' of them and the opposite main slot av is free, this window moves
                            ' into av and frees its partner slot Pax, which is 1 when slot 1 holds
                            ' this window's ID and 3 otherwise.
                            For XRF = 0 To 3
                                If XRF = 0 Or XRF = 2 Then
                                    For Each K As Object In Me.Controls
                                        If TypeOf (K) Is UserWindow Then
                                            Dim FFBack As UserWindow
                                            FFBack = CType(K, UserWindow)
                                            If ((FFBack.WindowID = FrmMain.mSendes(mWin).WindowID(XRF)) And FFBack.WindowID <> m.WindowID) Then
                                                If FFBack.InputType = enumInputType.AsDP Then
                                                    Ch = True
                                                    Dim av As Integer
                                                    If XRF = 0 Then
                                                        av = 2
                                                    Else
                                                        av = 0

                                                    End If

                                                    If FrmMain.mSendes(mWin).WindowID(av) = 255 Then
                                                        Dim Pax As Integer
                                                        If FrmMain.mSendes(mWin).WindowID(1) = m.WindowID Then
                                                            Pax = 1
                                                        Else
                                                            Pax = 3
                                                        End If

                                                        FrmMain.mSendes(mWin).WindowID(av) = m.WindowID
                                                        FrmMain.mSendes(mWin).SerdesID(av) = av
                                                        FrmMain.mSendes(mWin).WindowID(Pax) = 255
                                                        FrmMain.mSendes(mWin).SerdesID(Pax) = 255
                                                        ' Each output owns four splitter slots. As in
                                                        ' UpdateMotherBoard, panel mWin's DVI output is mapped
                                                        ' through the output map (ExternalOut). Example: DVI
                                                        ' output 6 mapped to output 6, slot 2 gives 22. XY has
                                                        ' 101 bytes, which leaves room for the 5 header bytes,
                                                        ' at most 95 entries and the checksum.
                                                        XY(KK) = CByte(av + 4 * (CurExternal.ExternalOut(ModuleGlobal.CurPanel.mPanels(mWin).DVIOutput - 1).realindex - 1))
                                                        KK = KK + 1
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            Next XRF

                        Next i1
                    Next i2
                    ' Sends only when at least one slot moved. The length byte counts header,
                    ' entries and checksum, and the checksum makes all bytes sum to a multiple of
                    ' 256. Example: input 2 and one entry 22 give length 7; 255 + 7 + 0 + 3 + 2 +
                    ' 22 = 289, low byte 33, checksum 223.
                    If KK > 5 Then
                        Dim sFlag As Integer
                        Dim flg As Integer
                        KK = KK + 1
                        XY(1) = CByte(KK)
                        tFlat = 0
                        For sFlag = 0 To KK - 2
                            tFlat = tFlat + XY(sFlag)
                        Next sFlag
                        tFlat = tFlat And 255
                        If tFlat > 0 Then
                            tFlat = 256 - tFlat
                        End If
                        SL = ""
                        ' After the loop sFlag equals KK - 1, the last byte of the frame.
                        XY(sFlag) = CByte(tFlat)
                        Dim by(255) As Byte
                        ' The window's own command goes to port 0 first, then the splitter frame
                        ' to port 1, with 50 ms gaps between writes.
                        by = FrmMain.GetSubCmd(m)
                        by(8) = 0
                        by(9) = 0
                        Thread.Sleep(50)
                        ModuleGlobal.WritePortByte(0, by, 0, by(1))
                        Thread.Sleep(50)
                        KM = ""
                        If ModuleGlobal.mSerialDebug = True Then
                            For v = 0 To by(1) - 1
                                If by(v) < 16 Then
                                    KM = KM & "0" & Hex(by(v)) & " "
                                Else
                                    KM = KM & Hex(by(v)) & " "
                                End If

                            Next v
                        End If

                        ' The splitter frame is shown whenever the debug form is visible, whether
                        ' or not mSerialDebug is set.
                        If FrmDebug.Visible Then
                            SL = ""
                            For flg = 0 To KK - 1
                                If XY(flg) > 15 Then
                                    SL = SL & Hex(XY(flg)) & " "
                                Else
                                    SL = SL & "0" & Hex(XY(flg)) & " "

                                End If
                            Next flg
                            FrmDebug.TxtSend.Text = SL
                            FrmDebug.TxtSend.Refresh()
                        End If
                        Thread.Sleep(50)
                        ModuleGlobal.WritePortByte(1, XY, 0, XY(1))

                    End If
                End If
            End If


        End If

        ' Restores the control's own selection, which SetSelRange overwrote for the measuring.
        mSelPoint = tmpPoint

    End Sub

    ''' <summary>
    ''' Bounds are inclusive on all four sides.
    ''' </summary>
    Private Function IsPointInsideRect(ByVal X As Byte, ByVal Y As Byte, ByVal Left As Byte, ByVal Top As Byte, ByVal Right As Byte, ByVal Bottom As Byte) As Boolean
        '根据Left Top Right Bottom 判断X、Y，如果区域内则True
        If X >= Left And X <= Right Then
            If Y >= Top And Y <= Bottom Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Keeps FrmMain.mSendes in step with a window's span; each panel has four slots. A DP window
    ''' takes slot 0 or 2 and puts its twin in 1 or 3. Other windows take the first free slot,
    ''' limited to 0 or 2 once a DP window holds 0 or 2. A panel with no fitting slot is marked
    ''' unavailable, and the window's WindowSwitch is turned off.
    ''' </summary>
    Public Sub UpdateWindowSerdes(ByVal mWindow As UserWindow, ByVal OldRange As Point, ByVal NewRange As Point)
        '该窗口窗口原始范围旧点坐标and新的点坐标
        Dim mWin As Integer, tmpID As Integer
        Dim ChC As Boolean, QQ As Boolean

        Dim XY(100) As Byte
        Dim v As Integer
        Dim q11 As Byte
        Dim q12 As Byte
        Dim q21 As Byte
        Dim q22 As Byte
        Dim p11 As Byte
        Dim p12 As Byte
        Dim p21 As Byte
        Dim p22 As Byte
        Dim TPq1, TPq2, TPp1, TPp2, IDX As Byte
        Dim i1, i2 As Integer
        Dim TTYP As Integer


        If mHorAddress = 4 Then
            q11 = CByte(OldRange.X And 15)
            q21 = CByte((OldRange.X And 240) >> 4)
            q12 = CByte(OldRange.Y And 15)
            q22 = CByte((OldRange.Y And 240) >> 4)

            p11 = CByte(NewRange.X And 15)
            p21 = CByte((NewRange.X And 240) >> 4)
            p12 = CByte(NewRange.Y And 15)
            p22 = CByte((NewRange.Y And 240) >> 4)
        Else
            q11 = CByte(OldRange.X And 31)
            q21 = CByte((OldRange.X And 224) >> 5)
            q12 = CByte(OldRange.Y And 31)
            q22 = CByte((OldRange.Y And 224) >> 5)

            p11 = CByte(NewRange.X And 31)
            p21 = CByte((NewRange.X And 224) >> 5)
            p12 = CByte(NewRange.Y And 31)
            p22 = CByte((NewRange.Y And 224) >> 5)
        End If

        ' TPq1 and TPq2 are the leftmost and rightmost columns, and TPp1 and TPp2 the top and
        ' bottom rows, of the box covering both spans. The move case walks this box.
        If q11 < p11 Then
            TPq1 = q11
        Else
            TPq1 = p11
        End If

        If q12 < p12 Then
            TPq2 = p12
        Else
            TPq2 = q12
        End If

        If q21 < p21 Then
            TPp1 = q21
        Else
            TPp1 = p21
        End If

        If q22 < p22 Then
            TPp2 = p22
        Else
            TPp2 = q22
        End If

        IDX = mWindow.WindowID
        TTYP = -1  '--在子窗体创建时  已经创建了第二个窗口ID
        ' A TwinsID of -1 means no twin yet. The placement case then takes one from the pool when
        ' a DP window needs it.
        TTYP = mWindow.TwinsID

        ' A top row of 0 arises from a range such as (0, 0), and this selects fresh placement. A
        ' (-1, -1) range decodes to row 7 or 15, so releases do not land here.
        If TPp1 = 0 Then

            mWindow.WindowSwitch = True
            For i2 = p21 To p22
                For i1 = p11 To p12
                    ' QQ records whether this panel got a slot.
                    QQ = False

                    If mHorAddress = 5 Then
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next

                    Else
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next
                    End If

                    ' ChC is set when a DP window already holds slot 0 or 2 of this panel.
                    ChC = False
                    For v = 0 To 3
                        If v = 0 Or v = 2 Then
                            For Each K As Object In Me.Controls
                                If TypeOf (K) Is UserWindow Then
                                    Dim FFBack As UserWindow
                                    FFBack = CType(K, UserWindow)
                                    If ((FFBack.WindowID = FrmMain.mSendes(mWin).WindowID(v)) And (FFBack.InputType = enumInputType.AsDP)) Then
                                        ChC = True
                                    End If
                                End If
                            Next
                        End If
                    Next

                    v = 0
                    ' The first free slot wins. Example: non-DP window ID 5, all slots 255 and no
                    ' DP window: slot 0 gets 5 and SerdesID(0) gets 0. A DP window needs a free 0
                    ' or 2 plus a free 1 or 3 for its twin.
                    Do While v < 4
                        If FrmMain.mSendes(mWin).WindowID(v) = 255 Then
                            If ChC = True Then
                                If mWindow.InputType = enumInputType.AsDP Then
                                    If v = 0 Or v = 2 Then
                                        If FrmMain.mSendes(mWin).WindowID(1) = 255 Then
                                            ' The twin ID is taken from the pool only on first
                                            ' need. Later panels reuse TTYP, so one twin ID covers
                                            ' the whole span.
                                            If TTYP = -1 Then
                                                TTYP = GetValidID()
                                            End If
                                            FrmMain.mSendes(mWin).WindowID(1) = TTYP
                                            FrmMain.mSendes(mWin).SerdesID(1) = 1
                                            mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(1)

                                            FrmMain.mSendes(mWin).WindowID(v) = IDX
                                            FrmMain.mSendes(mWin).SerdesID(v) = v
                                            QQ = True
                                            Exit Do    'done
                                        ElseIf FrmMain.mSendes(mWin).WindowID(3) = 255 Then
                                            If TTYP = -1 Then
                                                TTYP = GetValidID()
                                            End If

                                            FrmMain.mSendes(mWin).WindowID(3) = TTYP
                                            FrmMain.mSendes(mWin).SerdesID(3) = 3
                                            mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(3)

                                            FrmMain.mSendes(mWin).WindowID(v) = IDX
                                            FrmMain.mSendes(mWin).SerdesID(v) = v
                                            QQ = True
                                            Exit Do    'done
                                        End If
                                    End If
                                Else
                                    If v = 0 Or v = 2 Then
                                        FrmMain.mSendes(mWin).WindowID(v) = IDX
                                        FrmMain.mSendes(mWin).SerdesID(v) = v
                                        QQ = True
                                        Exit Do    'done
                                    End If
                                End If
                            Else
                                If mWindow.InputType = enumInputType.AsDP Then
                                    If v = 0 Or v = 2 Then
                                        If FrmMain.mSendes(mWin).WindowID(1) = 255 Then
                                            If TTYP = -1 Then
                                                TTYP = GetValidID()
                                            End If
                                            FrmMain.mSendes(mWin).WindowID(1) = TTYP
                                            FrmMain.mSendes(mWin).SerdesID(1) = 1
                                            mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(1)

                                            FrmMain.mSendes(mWin).WindowID(v) = IDX
                                            FrmMain.mSendes(mWin).SerdesID(v) = v
                                            QQ = True
                                            Exit Do    'done
                                        ElseIf FrmMain.mSendes(mWin).WindowID(3) = 255 Then
                                            If TTYP = -1 Then
                                                TTYP = GetValidID()
                                            End If

                                            FrmMain.mSendes(mWin).WindowID(3) = TTYP
                                            FrmMain.mSendes(mWin).SerdesID(3) = 3
                                            mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(3)

                                            FrmMain.mSendes(mWin).WindowID(v) = IDX
                                            FrmMain.mSendes(mWin).SerdesID(v) = v
                                            QQ = True
                                            Exit Do    'done
                                        End If
                                    End If
                                Else


                                    FrmMain.mSendes(mWin).WindowID(v) = IDX
                                    FrmMain.mSendes(mWin).SerdesID(v) = v
                                    QQ = True
                                    Exit Do    'done
                                End If
                            End If
                        End If
                        v = v + 1
                    Loop

                    '如果不成功-给予无用状态
                    If Not QQ Then
                        ' One failed panel turns WindowSwitch off for the whole window.
                        FrmMain.mSendes(mWin).SendesAviable = False
                        mWindow.WindowSwitch = False
                    End If
                Next i1
            Next i2

        ElseIf OldRange.X = -1 Then  '之前并没有窗体

            ' Release: clears this window's ID and twin ID from every slot of the panels in
            ' NewRange, which is the window's current span, and marks those panels available
            ' again.
            For i2 = p21 To p22
                For i1 = p11 To p12
                    If mHorAddress = 5 Then
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next
                    Else
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next
                    End If
                    '此位置应该删除自窗体
                    tmpID = 0
                    For v = 0 To 3
                        If FrmMain.mSendes(mWin).WindowID(v) = IDX Then  '该窗口在该范围存在 
                            FrmMain.mSendes(mWin).WindowID(v) = 255
                            FrmMain.mSendes(mWin).SerdesID(v) = 255
                            tmpID = v
                        End If
                        If FrmMain.mSendes(mWin).WindowID(v) = mWindow.TwinsID Then
                            FrmMain.mSendes(mWin).WindowID(v) = 255
                            FrmMain.mSendes(mWin).SerdesID(v) = 255
                        End If
                    Next

                    ChC = False
                    For v = 0 To 3
                        If v = 0 Or v = 2 Then
                            For Each K As Object In Me.Controls
                                If TypeOf (K) Is UserWindow Then
                                    Dim FFBack As UserWindow
                                    FFBack = CType(K, UserWindow)
                                    If ((FFBack.WindowID = FrmMain.mSendes(mWin).WindowID(v)) And (FFBack.InputType = enumInputType.AsDP)) Then
                                        ChC = True
                                    End If
                                End If
                            Next
                        End If
                    Next
                    FrmMain.mSendes(mWin).SendesAviable = True

                Next i1
            Next i2


        Else   '之前自窗实存在
            ' Move: cells in both spans keep their slots, cells only in the old span are released,
            ' and cells only in the new span are claimed.
            mWindow.WindowSwitch = True
            For i2 = TPp1 To TPp2
                For i1 = TPq1 To TPq2
                    ' The argument order is column, row, then left, top, right and bottom of the
                    ' old span.
                    If IsPointInsideRect(CByte(i1), CByte(i2), q11, q21, q12, q22) Then  '如果之前在分割范围内
                        If Not IsPointInsideRect(CByte(i1), CByte(i2), p11, p21, p12, p22) Then  '如果现在不在新的范围内

                            '移动窗体  移动窗体取得原始位置  并销毁
                            If mHorAddress = 5 Then
                                Dim KZ As Integer
                                KZ = 0
                                mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next
                            Else
                                Dim KZ As Integer
                                KZ = 0
                                mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next
                            End If
                            '此位置应该删除自窗体

                            For v = 0 To 3
                                If FrmMain.mSendes(mWin).WindowID(v) = IDX Then  '该窗口在该范围存在
                                    FrmMain.mSendes(mWin).WindowID(v) = 255
                                    FrmMain.mSendes(mWin).SerdesID(v) = 255
                                End If
                                '----同时删除另一子窗体
                                If FrmMain.mSendes(mWin).WindowID(v) = mWindow.TwinsID Then
                                    FrmMain.mSendes(mWin).WindowID(v) = 255
                                    FrmMain.mSendes(mWin).SerdesID(v) = 255
                                End If
                            Next
                            FrmMain.mSendes(mWin).SendesAviable = True
                        End If
                    Else
                        '增加窗体
                        If IsPointInsideRect(CByte(i1), CByte(i2), p11, p21, p12, p22) Then  '如果新的地方在

                            QQ = False
                            If mHorAddress = 5 Then
                                Dim KZ As Integer
                                KZ = 0
                                mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next
                            Else
                                Dim KZ As Integer
                                KZ = 0
                                mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                                For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                                    If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                        mWin = KZ
                                    End If
                                Next

                            End If
                            ChC = False
                            For v = 0 To 3
                                If v = 0 Or v = 2 Then
                                    For Each K As Object In Me.Controls
                                        If TypeOf (K) Is UserWindow Then
                                            Dim FFBack As UserWindow
                                            FFBack = CType(K, UserWindow)
                                            If ((FFBack.WindowID = FrmMain.mSendes(mWin).WindowID(v)) And (FFBack.InputType = enumInputType.AsDP)) Then
                                                ChC = True
                                            End If
                                        End If
                                    Next
                                End If
                            Next

                            ' Same slot rules as fresh placement, except that the twin keeps its
                            ' existing TwinsID instead of taking a new pool ID.
                            v = 0
                            Do While v < 4
                                If FrmMain.mSendes(mWin).WindowID(v) = 255 Then
                                    If ChC Then
                                        If mWindow.InputType = enumInputType.AsDP Then
                                            If v = 0 Or v = 2 Then
                                                If FrmMain.mSendes(mWin).WindowID(1) = 255 Then
                                                    FrmMain.mSendes(mWin).WindowID(1) = mWindow.TwinsID
                                                    FrmMain.mSendes(mWin).SerdesID(1) = 1
                                                    mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(1)
                                                    FrmMain.mSendes(mWin).WindowID(v) = IDX
                                                    FrmMain.mSendes(mWin).SerdesID(v) = v
                                                    QQ = True
                                                    Exit Do    'done
                                                ElseIf FrmMain.mSendes(mWin).WindowID(3) = 255 Then
                                                    FrmMain.mSendes(mWin).WindowID(3) = mWindow.TwinsID
                                                    FrmMain.mSendes(mWin).SerdesID(3) = 3
                                                    mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(3)

                                                    FrmMain.mSendes(mWin).WindowID(v) = IDX
                                                    FrmMain.mSendes(mWin).SerdesID(v) = v
                                                    QQ = True
                                                    Exit Do    'done

                                                End If
                                            End If
                                        Else
                                            If v = 0 Or v = 2 Then
                                                FrmMain.mSendes(mWin).WindowID(v) = IDX
                                                FrmMain.mSendes(mWin).SerdesID(v) = v
                                                QQ = True
                                                Exit Do    'done
                                            End If
                                        End If
                                    Else
                                        If mWindow.InputType = enumInputType.AsDP Then
                                            If v = 0 Or v = 2 Then
                                                If FrmMain.mSendes(mWin).WindowID(1) = 255 Then
                                                    FrmMain.mSendes(mWin).WindowID(1) = mWindow.TwinsID
                                                    FrmMain.mSendes(mWin).SerdesID(1) = 1
                                                    mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(1)

                                                    FrmMain.mSendes(mWin).WindowID(v) = IDX
                                                    FrmMain.mSendes(mWin).SerdesID(v) = v
                                                    QQ = True
                                                    Exit Do    'done
                                                ElseIf FrmMain.mSendes(mWin).WindowID(3) = 255 Then
                                                    FrmMain.mSendes(mWin).WindowID(3) = mWindow.TwinsID
                                                    FrmMain.mSendes(mWin).SerdesID(3) = 3
                                                    mWindow.TwinsID = FrmMain.mSendes(mWin).WindowID(3)
                                                    FrmMain.mSendes(mWin).WindowID(v) = IDX
                                                    FrmMain.mSendes(mWin).SerdesID(v) = v
                                                    QQ = True
                                                    Exit Do    'done

                                                End If
                                            End If
                                        Else
                                            FrmMain.mSendes(mWin).WindowID(v) = IDX
                                            FrmMain.mSendes(mWin).SerdesID(v) = v
                                            QQ = True
                                            Exit Do    'done
                                        End If

                                    End If
                                End If
                                v = v + 1
                            Loop

                            If Not QQ Then  '如果不成功  则设置该分享器不可用
                                FrmMain.mSendes(mWin).SendesAviable = False

                            End If
                        End If
                    End If
                    ''判定当前窗体内所含有的画面
                    If mHorAddress = 5 Then
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 33 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next
                    Else
                        Dim KZ As Integer
                        KZ = 0
                        mWin = mStartCode - 17 + ((i2 - 1) * mCols + i1 - 1)
                        For KZ = 0 To (ModuleGlobal.CurPanel.PanelCount - 1)
                            If ModuleGlobal.CurPanel.mPanels(KZ).Description.Contains("(" + Hex(i2) + Hex(i1) + ")") Then
                                mWin = KZ
                            End If
                        Next

                    End If

                    '判定外置分割器可用状态
                    If Not FrmMain.mSendes(mWin).SendesAviable Then
                        mWindow.WindowSwitch = False
                    End If
                Next i1
            Next i2
        End If
    End Sub

    ''' <summary>
    ''' Only the upper bound is checked; FrmMain.mSendes is indexed by panel number.
    ''' </summary>
    Public Function GetSerdesAviable(ByVal cPanelIndex As Integer) As Boolean
        If cPanelIndex < mPanelCount Then
            Return FrmMain.mSendes(cPanelIndex).SendesAviable
        End If
        Return False

    End Function
    ''' <summary>
    ''' Ending any press on a child window makes it active and measures it again, which may send
    ''' serial frames. Errors are swallowed, so SubWindowMouseUp is raised in every case.
    ''' </summary>
    Private Sub SubWindow_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            mActiveWindow = CType(sender, UserWindow)
            SetSubWindowSizePos(sender, e)
        Catch ex As Exception

        End Try
        RaiseEvent SubWindowMouseUp(sender, e)

    End Sub
    Private Sub SubWindow_Move(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent SubWindowMove(sender, e)
    End Sub
    Private Sub SubWindow_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private mDPClose As UserWindow
    ''' <summary>
    ''' Handles a child window's close: raises SubWindowDisposing first, gives back its pool IDs and
    ''' splitter slots, removes it, chooses another active window, and finally raises
    ''' SubWindowDisposed.
    ''' </summary>
    Private Sub SubWindow_SubWindowClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        mDPClose = Nothing
        Dim m As UserWindow
        Dim mBack As PanelBackground = CType(CType(sender, UserWindow).Parent, PanelBackground)
        Dim i As Integer
        Dim tmpPoint As Point

        m = CType(sender, UserWindow)
        RaiseEvent SubWindowDisposing(sender, e)
        '处理窗体，注销ID
        Try
            ' Closing the PIP window allows a new one to be drawn. It is not counted in
            ' mSubWindowCount, which counts the multi-windows that a preset stores.
            If m.WindowStyle = enumWindowStyle.PIPWindow Then    '如果是文档画中画
                mPIPOn = False
                m.Dispose()
                Me.Controls.Remove(m)
                If mActiveWindow Is m Then
                    mActiveWindow.Dispose()
                    mActiveWindow = Nothing
                End If
            Else

                ' IDs return to the pool only while the count is positive. Each slot gets its own
                ' index back, as in ResetWindowIDs.
                If mSubWindowCount > 0 Then '如果还有其他窗口
                    mWindowIDs(m.WindowID) = m.WindowID
                    If m.TwinsID >= 0 Then
                        mWindowIDs(m.TwinsID) = m.TwinsID
                    End If
                    ' (-1, -1) as the old range selects the release case of UpdateWindowSerdes
                    ' over the window's current span.
                    tmpPoint.X = -1
                    tmpPoint.Y = -1
                    If m.WindowStyle = enumWindowStyle.MultiWindow Then
                        Call UpdateWindowSerdes(m, tmpPoint, m.SelPoint)
                        RaiseEvent SubWindowSelChanged(Me, m, m.WindowID, tmpPoint, m.SelPoint)
                    End If
                End If
                mSubWindowCount = mSubWindowCount - 1
                m.Dispose()
                Me.Controls.Remove(m)

                ' Searches only the first mSubWindowCount controls for another window to activate.
                If mSubWindowCount > 0 Then
                    Try
                        For i = 0 To mSubWindowCount - 1
                            If TypeOf (Me.Controls(i)) Is UserWindow Then
                                Me.mActiveWindow = CType(Me.Controls(i), UserWindow)
                                mActiveWindow.CaptionBackColor = Color.DarkGreen
                                Exit Try
                            End If
                        Next
                    Catch ex As Exception

                    End Try

                Else
                    ' No counted windows remain, so the active window reference is disposed and
                    ' cleared.
                    mActiveWindow.Dispose()
                    mActiveWindow = Nothing
                End If

            End If

            ' Steps the colour tick back. Example: after three windows the tick is 3; closing one
            ' makes it 2, and the next window gets colour 2.
            mColorTick = mColorTick - 1
            m = Nothing
        Catch ex As Exception
            MsgBox("关闭窗口发生错误，如果发生窗口残留或者连续错误，请尝试点击’全部关闭‘按钮")
        End Try

        RaiseEvent SubWindowDisposed(sender, e)
    End Sub

    ''' <summary>
    ''' Events passed on to the owner. Most forward a child window's own event with that window as
    ''' sender.
    ''' </summary>
    Public Event SubWindowMove(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowDisposing(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowDisposed(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    '移动
    Public Event SubWindowCreate(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event SubWindowMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event SubWindowMax(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowMaxRange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowRestore(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SubWindowDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    Public Event SubWindowDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    '划分区域改变了
    Public Event SubWindowSelChanged(ByVal ParentBack As Object, ByVal sender As Object, ByVal WindowID As Byte, ByVal OldRange As Point, ByVal NewRange As Point)


    Private Sub SubWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns a pool slot: its own index while free, 255 once taken.
    ''' </summary>
    Public Function GetWindowID(ByVal Index As Integer) As Byte
        Return mWindowIDs(Index)
    End Function

    ''' <summary>
    ''' Writing 255 reserves an ID and writing the index frees it. GetValidID hands out whatever
    ''' value a free slot holds.
    ''' </summary>
    Public Sub SetWindowID(ByVal Index As Integer, ByVal mID As Byte)
        mWindowIDs(Index) = mID
    End Sub

    ''' <summary>
    ''' Direct accessors for the splitter table, with no range checks on either index.
    ''' </summary>
    Public Function GetSerdesSerdesID(ByVal PanelIndex As Integer, ByVal SerdesIndex As Integer) As Byte
        Return FrmMain.mSendes(PanelIndex).SerdesID(SerdesIndex)
    End Function
    Public Sub SetSerdesSerdesID(ByVal PanelIndex As Integer, ByVal SerdesIndex As Integer, ByVal NewIndex As Byte)
        FrmMain.mSendes(PanelIndex).SerdesID(SerdesIndex) = NewIndex
    End Sub
    Public Function GetSerdesWindowID(ByVal PanelIndex As Integer, ByVal SerdesIndex As Integer) As Byte
        Return FrmMain.mSendes(PanelIndex).WindowID(SerdesIndex)
    End Function
    Public Sub SetSerdesWindowID(ByVal PanelIndex As Integer, ByVal SerdesIndex As Integer, ByVal NewIndex As Byte)
        FrmMain.mSendes(PanelIndex).WindowID(SerdesIndex) = NewIndex
    End Sub
    Public Sub SetSerdesAviable(ByVal PanelIndex As Integer, ByVal Value As Boolean)
        FrmMain.mSendes(PanelIndex).SendesAviable = Value
    End Sub

    ''' <summary>
    ''' Sets mTimeOK on each tick of TimerTick.
    ''' </summary>
    Private Sub TimerTick_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTick.Tick
        mTimeOK = True
    End Sub

    ''' <summary>
    ''' Saves the normal bounds in WinRect for Restore, fills the whole control, measures again so
    ''' the span becomes every panel, and waits 100 ms before raising SubWindowMax. Does nothing if
    ''' the window is already maximised.
    ''' </summary>
    Private Sub SubWindow_SubWindowMax(ByVal Sender As Object, ByVal e As System.EventArgs)
        Dim m As UserWindow = CType(Sender, UserWindow)
        '最大化
        If m.WindowStatus <> enumSubWindowStatus.MaxWindow Then
            FrmMain._tobecross = True
            m.WinRect = New Rectangle(m.Left, m.Top, m.Width, m.Height)
            m.SetBounds(0, 0, Me.Width, Me.Height)
            m.Update()
            m.WindowStatus = enumSubWindowStatus.MaxWindow
            SetSubWindowSizePos(Sender, e)
            System.Threading.Thread.Sleep(UART_TIMEGAP) '发送UART命令延时
            RaiseEvent SubWindowMax(Sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Grows the window outward to the splitter's half-panel grid: left and top round down, right
    ''' and bottom round up, capped at the control. Example: sub-step 50, Left 120, Width 100: left
    ''' becomes 100, right 220 rounds up to 250, so the width is 150. With a sub-step of 0 the size
    ''' is kept.
    ''' </summary>
    Sub SubWindow_SubWindowMaxRange(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim m As UserWindow = CType(sender, UserWindow)
        Dim x1, y1, x2, y2 As Single
        '最大化区域
        If m.WindowStatus <> enumSubWindowStatus.MaxWindow Then
            FrmMain._tobecross = False
            m.WinRect = New Rectangle(m.Left, m.Top, m.Width, m.Height)
            '计算对齐
            x1 = m.Left
            y1 = m.Top
            x2 = m.Width + m.Left
            y2 = m.Height + m.Top

            If mSubStepGapX > 0 Then
                x1 = (CLng(x1) \ (mSubStepGapX)) * mSubStepGapX
                If ((x2) Mod mSubStepGapX) > 0 Then
                    x2 = ((CLng(x2) \ mSubStepGapX + 1) * mSubStepGapX)
                Else
                    x2 = (CLng(x2) \ mSubStepGapX) * mSubStepGapX
                End If
                If x2 > Me.Width Then
                    x2 = Me.Width
                End If
                x2 = x2 - x1
            Else
                x2 = m.Width
            End If
            ' A left edge that would move by less than 2 pixels stays at the window's own left.
            If Math.Abs(x1 - m.Left) < 2 Then
                x1 = m.Left
            End If
            If Math.Abs(x2 - m.Width - m.Left) < 2 Then
                x2 = m.Width + m.Left
            End If

            '纵向
            If mSubStepGapY > 0 Then
                y1 = (CLng(y1) \ mSubStepGapY) * mSubStepGapY
                If ((y2) Mod mSubStepGapY) > 0 Then
                    y2 = ((CLng(y2) \ mSubStepGapY + 1) * mSubStepGapY)
                Else
                    y2 = (CLng(y2) \ mSubStepGapY) * mSubStepGapY
                End If
                If y2 > Me.Height Then
                    y2 = Me.Height
                End If
                y2 = y2 - y1
            Else
                y2 = m.Height
            End If
            If Math.Abs(y1 - m.Top) < 2 Then
                y1 = m.Top
            End If
            If Math.Abs(y2 - m.Height - m.Top) < 2 Then
                y2 = m.Height + m.Top
            End If

            m.SetBounds(CInt(x1), CInt(y1), CInt(x2), CInt(y2))
            m.Update()
            m.WindowStatus = enumSubWindowStatus.MaxRangeWindow
            SetSubWindowSizePos(sender, e)
            RaiseEvent SubWindowMaxRange(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns to the WinRect saved by Max or MaxRange and measures the window again.
    ''' </summary>
    Sub SubWindow_SubWindowRestore(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim m As UserWindow = CType(sender, UserWindow)
        '恢复
        If m.WindowStatus <> enumSubWindowStatus.NormalWindow Then
            FrmMain._tobecross = False
            m.SetBounds(m.WinRect.X, m.WinRect.Y, m.WinRect.Width, m.WinRect.Height)
            m.WindowStatus = enumSubWindowStatus.NormalWindow
            SetSubWindowSizePos(sender, e)
            RaiseEvent SubWindowRestore(sender, e)
        End If
    End Sub

    Private Sub SubWindow_SubWindowDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        RaiseEvent SubWindowDragEnter(sender, e)

    End Sub
    Private Sub SubWindow_SubWindowDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        RaiseEvent SubWindowDragDrop(sender, e)
    End Sub


    ''' <summary>
    ''' Accepts only drags started while FrmMain.mark_my is 1. It records this control's mytag as
    ''' the group index that MouseUp uses, and switches to multi-window creation mode.
    ''' </summary>
    Private Sub PanelBackground_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If FrmMain.mark_my = 1 Then
            e.Effect = DragDropEffects.Copy
            Dim mBack As PanelBackground = CType(sender, PanelBackground)
            panel_tag = mBack.mytag
            mBack.SubWindowMode = True
            mBack.SubWindowPIP = False
        End If
    End Sub
    ''' <summary>
    ''' Group index into ModuleGlobal.CurGroup.mGroup for the current drop.
    ''' </summary>
    Dim panel_tag As Integer
    ''' <summary>
    ''' Replays a press, a 5 by 1 pixel relative move and a release at the cursor, so the drop runs
    ''' the usual MouseDown, MouseMove and MouseUp path. With mark_my still 1, MouseUp then snaps
    ''' the new window to a group cell.
    ''' </summary>
    Public Sub PanelBackground_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
        mouse_event(MOUSEEVENTF_MOVE, 5, 1, 1, 0)
        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Asks every child window to close, repeating while any control remains. It then resets the
    ''' count, the ID pool, the colour tick and every panel's splitter slots. Errors are rethrown
    ''' with the stack trace added to the message.
    ''' </summary>
    Public Sub CloseAll()
        Dim tmpO As Object
        Dim m As UserWindow
        Try
            Do While Me.Controls.Count > 0
                For Each tmpO In Me.Controls
                    If TypeOf (tmpO) Is UserWindow Then
                        '检查是否为子窗口
                        m = CType(tmpO, UserWindow)
                        m.CloseWindow()
                    End If
                Next
            Loop
            mSubWindowCount = 0
            ResetWindowIDs()
            mColorTick = 0
            Dim tmpi, tmpo2 As Integer
            For tmpi = 0 To mPanelCount - 1
                ' Four slots per panel, all set to 255, and each panel marked available: the same
                ' state that the release case leaves.
                For tmpo2 = 0 To 3
                    FrmMain.mSendes(tmpi).WindowID(tmpo2) = 255
                    FrmMain.mSendes(tmpi).SerdesID(tmpo2) = 255
                Next tmpo2
                FrmMain.mSendes(tmpi).SendesAviable = True
            Next tmpi
            mActiveWindow = Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Draws recf at the mouse's screen position every 30 ms in a loop with no exit, so it never
    ''' returns to its caller.
    ''' </summary>
    Private Sub Drog_window_rec()
        Do Until False
            Me.recf.X = Control.MousePosition.X
            Me.recf.Y = Control.MousePosition.Y
            Me.g.DrawRectangle(Me.mPen, Me.recf)
            System.Threading.Thread.Sleep(30)

        Loop
    End Sub
    Private g As System.Drawing.Graphics
    Private mPen As System.Drawing.Pen
End Class
