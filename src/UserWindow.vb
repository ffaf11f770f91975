Imports System.Management
Public Class UserWindow
    Dim mMouseDown As Boolean
    Dim mCaption As String
    Dim mMessage As Integer
    Dim mRealTime As Boolean
    Dim mDisplayInfo As Boolean
    Dim mSizeX As Integer
    Dim mSizeY As Integer
    Dim mPosX As Integer
    Dim mPosY As Integer
    ''' <summary>
    ''' Right margin in pixels between the close button and the control's right edge; SizeChanged
    ''' measures the whole row of caption buttons leftward from it.
    ''' </summary>
    Const MARGINSIZE As Integer = 8
    ''' <summary>
    ''' Height of the caption band painted in mBackColor at the top. Text rows start below it at
    ''' Y=20. In IP grid layouts the top row's highlight and names are pushed down by 16 so they sit
    ''' under this band.
    ''' </summary>
    Const CAPTIONHEIGHT As Integer = 16
    Dim mWinStyle As enumWindowStyle
    Dim mInputSource As enumSource
    Dim mInputType As enumInputType
    Dim mSubInput, mSubDisplayMode As Byte
    ''' <summary>
    ''' Together with mRightBottom this forms SelPoint, and each setter first copies the outgoing
    ''' value into mPreSelPoint.
    ''' </summary>
    Dim mLeftTop As Integer
    Dim mRightBottom As Integer
    ''' <summary>
    ''' Cached display texts that Paint redraws on every full repaint. A row therefore shows the
    ''' last text stored, even when a later value change took a branch that skipped rebuilding it.
    ''' </summary>
    Dim strSource, strPosX, strPosY, strSizeX, strSizeY, strLeftTop, strRightBottom As String
    Dim strID As String
    Dim strInputType As String
    Dim mIPCommand As String
    Dim mWindowID As Byte
    Dim mInputIndex As Byte
    'MouseEvent
    Dim mCustomButtonPos As Integer

    Dim mThreadClose As Boolean    '窗口关闭标志变量
    Dim m_UIThread As System.Threading.Thread '刷新流畅显示的线程
    Dim mPreSelPoint As Point
    Dim mWinRect As Rectangle
    Dim mWindowStatus As enumSubWindowStatus
    ''' <summary>
    ''' Declared with upper bound 255, so it holds 256 flags, indexed 0 to 255, which SetPanelSwitch
    ''' and GetPanelSwitch address by panel index.
    ''' </summary>
    Dim mPanelSwitch(255) As Boolean
    Dim mWindowSwitch As Boolean
    Dim mBackColor As Color
    Dim mWindowChannels As Integer

    Dim mLEDWindow As Boolean
    Dim mWindowText As String
    ''' <summary>
    ''' Holds 17 slots, indexes 0 to 16. setIPCommand writes only indexes below mIPCount.
    ''' </summary>
    Dim mIPCameraCmd(16) As String
    ''' <summary>
    ''' Nothing until InputType switches to an IP layout, which resizes it to mIPCount+1 elements.
    ''' </summary>
    Dim mIPDecodeChannel() As Integer
    Dim mIPCount As Integer
    ''' <summary>
    ''' Row-major index of the highlighted IP grid cell, or -1 for none. MouseDown sets it. An
    ''' InputType change, Load and DeactiveWindow reset it to -1.
    ''' </summary>
    Dim mActiveIPRegion As Integer
    Dim mDrawIPName As Boolean
    ''' <summary>
    ''' Name per grid cell, looked up by Paint at row*columns+column. A slot left as Nothing is
    ''' drawn as "NoName".
    ''' </summary>
    Dim mIPName(16) As String
    ''' <summary>
    ''' Starts at -1, which New assigns.
    ''' </summary>
    Dim mTwinsID As Integer

#Region "定制窗口"
    Public Property TwinsID() As Integer
        Get
            Return mTwinsID
        End Get
        Set(ByVal value As Integer)
            mTwinsID = value
        End Set
    End Property
#End Region

#Region "Appearance"
    Public Property DisplayIPName() As Boolean
        Get
            Return mDrawIPName
        End Get
        Set(ByVal value As Boolean)
            mDrawIPName = value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so window(i) reads or writes a cell name. Reads at 16 or above return an
    ''' empty string. The setter calls Refresh so that Paint redraws the names when DisplayIPName is
    ''' on.
    ''' </summary>
    Default Public Property IPName(ByVal Index) As String
        Get
            If Index < 16 Then
                Return mIPName(Index)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            mIPName(Index) = value
            Refresh()
        End Set
    End Property
    Public ReadOnly Property CurrentIPRegion() As Integer
        Get
            Return mActiveIPRegion
        End Get
    End Property

#Region "for decoding with IPCamera"
    Public ReadOnly Property IPCameraCount() As Integer
        Get
            Return mIPCount
        End Get
    End Property
    '通过该函数设置撤选IP Camera解码指令
    Public Function setIPCommand(ByVal Index As Integer, ByVal Cmd As String) As Boolean
        ' Accepts only 0 <= Index < mIPCount, so commands can be stored only after InputType has
        ' chosen an IP layout. For example, with 4 cameras indexes 0 to 3 are stored and index 4
        ' returns False.
        If Index < mIPCount And Index >= 0 Then
            mIPCameraCmd(Index) = Cmd
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Copies the first Count entries of Channels in order. A Count above mIPCount returns False
    ''' and copies nothing. A Count of 0 returns True and copies nothing. Channels must hold at
    ''' least Count entries.
    ''' </summary>
    Public Function setIPDecodeChannel(ByVal Count As Integer, ByVal Channels() As Integer) As Boolean
        Dim i As Integer
        If Count <= mIPCount Then
            For i = 0 To Count - 1
                mIPDecodeChannel(i) = Channels(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Mirror of setIPDecodeChannel, with the same Count rule. The caller's array must already have
    ''' at least Count slots, because it is filled in place.
    ''' </summary>
    Public Function GetIPDecodeChannel(ByVal Count As Integer, ByRef Channels() As Integer) As Boolean
        Dim i As Integer
        If Count <= mIPCount Then
            For i = 0 To Count - 1
                Channels(i) = mIPDecodeChannel(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    '该函数必须与IPCameraCount函数配合使用
    Public Function GetIPCommand(ByVal Index As Integer, ByRef Cmd As String) As Boolean
        ' An unset or empty command is reported as "z", so a caller that gets True always receives
        ' a non-empty string. When Index reaches mIPCount the method returns False and Cmd keeps
        ' whatever it held.
        If Index < mIPCount Then
            If IsNothing(mIPCameraCmd(Index)) Then
                Cmd = "z"
            ElseIf mIPCameraCmd(Index) = "" Then
                Cmd = "z"
            Else
                Cmd = mIPCameraCmd(Index)
            End If
            Return True
        Else
            Return False
        End If
    End Function

#End Region

    Public Property WindowText() As String
        Get
            Return mWindowText
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    '矩阵软件用，用于高亮显示LED窗口
    Public Property LEDWindow() As Boolean
        Get
            Return mLEDWindow
        End Get
        Set(ByVal value As Boolean)
            mLEDWindow = value
        End Set
    End Property
    Public Property IPCommand() As String
        Get
            Return mIPCommand
        End Get
        Set(ByVal value As String)
            mIPCommand = value
        End Set
    End Property
    Public Property WindowChannels() As Integer
        Get
            Return mWindowChannels
        End Get
        Set(ByVal value As Integer)
            mWindowChannels = value
        End Set
    End Property
    Public Property WindowSwitch() As Boolean
        Get
            Return mWindowSwitch
        End Get
        Set(ByVal value As Boolean)
            mWindowSwitch = value
        End Set
    End Property
    ''' <summary>
    ''' PanelIndex must lie between 0 and 255 to address mPanelSwitch.
    ''' </summary>
    Public Sub SetPanelSwitch(ByVal PanelIndex As Integer, ByVal Switched As Boolean)
        mPanelSwitch(PanelIndex) = Switched
    End Sub
    Public Function GetPanelSwitch(ByVal PanelIndex As Byte) As Boolean
        Return mPanelSwitch(PanelIndex)
    End Function

    ''' <summary>
    ''' The sub-input, display mode, status, rectangle and info flags below are only stored.
    ''' Changing them draws nothing until the next full repaint reads them.
    ''' </summary>
    Public Property IPSubInput() As Byte
        Get
            Return mSubInput
        End Get
        Set(ByVal value As Byte)
            mSubInput = value
        End Set
    End Property
    Public Property IPSubDisplayMode() As Byte
        Get
            Return mSubDisplayMode
        End Get
        Set(ByVal value As Byte)
            mSubDisplayMode = value
        End Set
    End Property
    Public Property WindowStatus() As enumSubWindowStatus
        Get
            Return mWindowStatus
        End Get
        Set(ByVal value As enumSubWindowStatus)
            mWindowStatus = value
        End Set
    End Property
    Public Property WinRect() As Rectangle
        Get
            Return mWinRect
        End Get
        Set(ByVal value As Rectangle)
            mWinRect = value
        End Set
    End Property
    Public Property DisplayInfo() As Boolean
        Get
            Return mDisplayInfo
        End Get
        Set(ByVal value As Boolean)
            mDisplayInfo = value
        End Set
    End Property
    ''' <summary>
    ''' Packs LeftTop into X and RightBottom into Y. These are two stored integers, not a screen
    ''' coordinate.
    ''' </summary>
    Public ReadOnly Property SelPoint() As Point
        Get
            Dim Result As New Point
            Result.X = mLeftTop
            Result.Y = mRightBottom
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' Holds the values LeftTop and RightBottom had just before their most recent assignment.
    ''' </summary>
    Public ReadOnly Property PreSelPoint() As Point
        Get
            Return mPreSelPoint
        End Get
    End Property
    Public Property WindowID() As Byte
        Get
            Return mWindowID
        End Get
        Set(ByVal value As Byte)
            ' For non-IP types the ID row is drawn at once on a temporary Graphics. It goes at
            ' Y=180, below the info rows, when DisplayInfo is on, and at Y=60, where the position
            ' row would be, when it is off. The 18-pixel strip is cleared with BackColor first so
            ' older text does not show through. For IP types only the number is stored and strID
            ' is left as it was.
            mWindowID = value
            If CByte(mInputType) < 5 Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(BackColor)
                Dim mArea As New Rectangle
                strID = "ID：" & value
                If mDisplayInfo Then
                    mArea.X = 2
                    mArea.Y = 180
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strID, Me.Font, Brushes.Black, 2, 180)
                Else
                    strID = "ID：" & value
                    mArea.X = 2
                    mArea.Y = 60
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strID, Me.Font, Brushes.Black, 2, 60)
                End If
                SB.Dispose() : g.Dispose()
            End If
        End Set
    End Property

    Public Property CaptionBackColor() As Color
        Get
            Return mBackColor
        End Get
        Set(ByVal value As Color)
            ' Paints the caption band immediately in the new color. IP layouts show the source
            ' text there; other layouts show the caption.
            mBackColor = value

            Dim g As Graphics = Me.CreateGraphics
            Dim mArea As New Rectangle
            Dim SB As SolidBrush = New SolidBrush(mBackColor)
            mArea.X = 0
            mArea.Y = 0
            mArea.Width = Me.Width
            mArea.Height = CAPTIONHEIGHT
            g.FillRectangle(SB, mArea)
            If CByte(mInputType) < 5 Then
                g.DrawString(mCaption, Me.Font, Brushes.White, 2, 0)
            Else
                g.DrawString(strSource, Me.Font, Brushes.White, 2, 0)
            End If
            SB.Dispose() : g.Dispose()
        End Set
    End Property
    ''' <summary>
    ''' Stores the color without drawing. It can therefore be called before the control is
    ''' displayed, and the next Paint uses the color.
    ''' </summary>
    Public Sub InitCaptionBackColor(ByVal mColor As Color)
        mBackColor = mColor
    End Sub

    Public Property InputIndex() As Byte
        Get
            Return mInputIndex
        End Get
        Set(ByVal value As Byte)
            mInputIndex = value
        End Set
    End Property
    Public Property InputSource() As enumSource
        Get
            Return mInputSource
        End Get
        Set(ByVal value As enumSource)
            If mInputSource <> value Then
                mInputSource = value
            End If
        End Set

    End Property
    Public Property InputType() As enumInputType
        Get
            Return mInputType
        End Get
        Set(ByVal value As enumInputType)
            ' All work happens only when the type actually changes. Reassigning the same type
            ' keeps the current highlight and camera count.
            If mInputType <> value Then
                mInputType = value
                If mInputType = enumInputType.AsAV Then
                    strInputType = "输入类型：单视频信号"
                ElseIf mInputType = enumInputType.AsVGA Then
                    strInputType = "输入类型：VGA信号"
                ElseIf mInputType = enumInputType.AsHDMI Then
                    strInputType = "输入类型：HDMI信号"
                ElseIf mInputType = enumInputType.AsDP Then
                    strInputType = "输入类型：DP信号"
                ElseIf mInputType = enumInputType.AsSVIDEO Then
                    strInputType = "输入类型：多视频信号"
                ElseIf CByte(mInputType) >= 5 Then
                    strInputType = "输入类型：IP信号"
                End If
                ' Numeric type values of 5 and above are IP layouts. Their camera counts are 1, 4,
                ' 8, 9 and 16, and the MAX layout counts as a single camera.
                If CByte(mInputType) >= 5 Then
                    If mInputType = enumInputType.AsIPCamera1 Then
                        mIPCount = 1
                    ElseIf mInputType = enumInputType.AsIPCamera4 Then
                        mIPCount = 4
                    ElseIf mInputType = enumInputType.AsIPCamera8 Then
                        mIPCount = 8
                    ElseIf mInputType = enumInputType.AsIPCamera9 Then
                        mIPCount = 9
                    ElseIf mInputType = enumInputType.AsIPCamera16 Then
                        mIPCount = 16
                    ElseIf mInputType = enumInputType.AsIPCameraMAX Then
                        mIPCount = 1
                    End If
                    mActiveIPRegion = -1
                    ' ReDim Preserve keeps the channel entries already set and gives mIPCount+1
                    ' elements; 9 cameras, for example, allows indexes 0 to 9. Non-IP types leave
                    ' the array alone, but mIPCount 0 makes the channel setters reject any
                    ' positive Count.
                    ReDim Preserve mIPDecodeChannel(mIPCount)
                Else
                    mIPCount = 0
                End If
                ' A full Refresh is needed because Paint switches between the text-row layout and
                ' the camera grid depending on the type.
                Refresh()
            End If

        End Set
    End Property
    '信号源显示文字
    Public Property SourceText() As String
        Get
            Return strSource
        End Get
        Set(ByVal value As String)
            ' Only non-IP types redraw the source row at Y=20. IP layouts show the source in the
            ' caption band, which updates at the next Paint or on a Caption or CaptionBackColor
            ' change.
            If strSource <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle
                strSource = value
                If CByte(mInputType) < 5 Then
                    mArea.X = 2
                    mArea.Y = 20
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strSource, Me.Font, Brushes.Black, 2, 20)
                End If
                SB.Dispose() : g.Dispose()
            End If
        End Set
    End Property
    '窗口类型，子窗口还是背景窗口
    Public Property WindowStyle() As enumWindowStyle
        Get
            Return mWinStyle
        End Get
        Set(ByVal value As enumWindowStyle)
            mWinStyle = value
        End Set
    End Property

#Region "窗口标题"
    'Proper标题
    Public Property Caption() As String
        Get
            Return mCaption
        End Get
        Set(ByVal value As String)

            ' Clears an 18-pixel strip from x=2 in the caption color. For IP types strSource is
            ' drawn there instead, so changing the caption leaves the visible text the same.
            If mCaption <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(mBackColor)
                Dim mArea As New Rectangle
                mCaption = value
                mArea.X = 2
                mArea.Y = 0
                mArea.Width = Me.Width
                mArea.Height = 18
                g.FillRectangle(SB, mArea)
                If CByte(mInputType) >= 5 Then
                    g.DrawString(strSource, Me.Font, Brushes.White, 2, 0)
                Else
                    g.DrawString(mCaption, Me.Font, Brushes.White, 2, 0)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
#End Region

    Public Property RealTime() As Boolean
        Get
            Return mRealTime
        End Get
        Set(ByVal value As Boolean)
            mRealTime = value
        End Set
    End Property
    Public Property SizeX() As Integer
        Get
            Return mSizeX
        End Get
        Set(ByVal value As Integer)
            ' The size and position rows sit at Y=100 (HSize), 120 (VSize), 60 (HPos) and 80
            ' (VPos). Each shows the stored value with the control's current pixel extent in
            ' parentheses; for example, 1920 on a 240-wide control gives "HSize：1920(240)". The
            ' text is rebuilt only for non-IP types with DisplayInfo on; otherwise only the number
            ' changes.
            If mSizeX <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle
                mSizeX = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strSizeX = "HSize：" & value & "(" & Me.Width & ")"
                    mArea.X = 2
                    mArea.Y = 100
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strSizeX, Me.Font, Brushes.Black, 2, 100)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
    Public Property SizeY() As Integer
        Get
            Return mSizeY
        End Get
        Set(ByVal value As Integer)
            ' Same scheme as SizeX, comparing against the control's Height on the row at Y=120.
            If mSizeY <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle
                mSizeY = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strSizeY = "VSize：" & value & "(" & Me.Height & ")"
                    mArea.X = 2
                    mArea.Y = 120
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strSizeY, Me.Font, Brushes.Black, 2, 120)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
    Public Property PosX() As Integer
        Get
            Return mPosX
        End Get
        Set(ByVal value As Integer)
            ' Same scheme, pairing the value with the control's Left on the row at Y=60.
            If mPosX <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle

                mPosX = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strPosX = "HPos：" & value & "(" & Me.Left & ")"
                    mArea.X = 2
                    mArea.Y = 60
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strPosX, Me.Font, Brushes.Black, 2, 60)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
    Public Property PosY() As Integer
        Get
            Return mPosY
        End Get
        Set(ByVal value As Integer)
            ' Same scheme, pairing the value with the control's Top on the row at Y=80.
            If mPosY <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle
                mPosY = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strPosY = "VPos：" & value & "(" & Me.Top & ")"
                    mArea.X = 2
                    mArea.Y = 80
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strPosY, Me.Font, Brushes.Black, 2, 80)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
    Public Property LeftTop() As Integer
        Get
            Return mLeftTop
        End Get
        Set(ByVal value As Integer)
            ' The old value is recorded before the equality test, so even an unchanged assignment
            ' overwrites PreSelPoint. For example, with LeftTop at 3, setting it to 7 gives
            ' PreSelPoint.X=3, and setting 7 again gives 7.
            mPreSelPoint.X = mLeftTop
            If mLeftTop <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle

                mLeftTop = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strLeftTop = "LT：" & value
                    mArea.X = 2
                    mArea.Y = 140
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strLeftTop, Me.Font, Brushes.Black, 2, 140)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
    Public Property RightBottom() As Integer
        Get
            Return mRightBottom
        End Get
        Set(ByVal value As Integer)
            ' Same ordering as LeftTop, recording into PreSelPoint.Y. The text row is at Y=160.
            mPreSelPoint.Y = mRightBottom
            If mRightBottom <> value Then
                Dim g As Graphics = Me.CreateGraphics
                Dim SB As SolidBrush = New SolidBrush(Me.BackColor)
                Dim mArea As New Rectangle

                mRightBottom = value
                If CByte(mInputType) < 5 AndAlso mDisplayInfo Then
                    strRightBottom = "RB：" & value
                    mArea.X = 2
                    mArea.Y = 160
                    mArea.Width = Me.Width
                    mArea.Height = 18
                    g.FillRectangle(SB, mArea)
                    g.DrawString(strRightBottom, Me.Font, Brushes.Black, 2, 160)
                End If
                SB.Dispose() : g.Dispose()
            End If

        End Set
    End Property
#End Region
    ''' <summary>
    ''' Full repaint from the cached strings. It draws the caption band, then either fixed text rows
    ''' every 20 pixels for non-IP types or a camera grid with an optional red highlight and cell
    ''' names. The Try swallows every exception, so a painting error never propagates out of Paint.
    ''' </summary>
    Private Sub UserWindow_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            Dim b As New SolidBrush(mBackColor)
            Dim bforeground As New SolidBrush(Color.White)
            Dim mArea As New Rectangle
            mArea.X = 0
            mArea.Y = 0
            mArea.Width = Me.Width
            mArea.Height = CAPTIONHEIGHT
            e.Graphics.FillRectangle(b, mArea)
            ' Without DisplayInfo only the caption, source, input type and ID are drawn. The ID
            ' moves up to Y=60 to fill the gap left by the hidden position rows.
            If CByte(mInputType) < 5 Then
                e.Graphics.DrawString(mCaption, Me.Font, bforeground, 2, 0)
                e.Graphics.DrawString(strSource, Me.Font, Brushes.Black, 2, 20)
                e.Graphics.DrawString(strInputType, Me.Font, Brushes.Black, 2, 40)
                If mDisplayInfo Then
                    e.Graphics.DrawString(strPosX, Me.Font, Brushes.Black, 2, 60)
                    e.Graphics.DrawString(strPosY, Me.Font, Brushes.Black, 2, 80)
                    e.Graphics.DrawString(strSizeX, Me.Font, Brushes.Black, 2, 100)
                    e.Graphics.DrawString(strSizeY, Me.Font, Brushes.Black, 2, 120)
                    e.Graphics.DrawString(strLeftTop, Me.Font, Brushes.Black, 2, 140)
                    e.Graphics.DrawString(strRightBottom, Me.Font, Brushes.Black, 2, 160)
                    e.Graphics.DrawString(strID, Me.Font, Brushes.Black, 2, 180)
                Else
                    e.Graphics.DrawString(strID, Me.Font, Brushes.Black, 2, 60)
                End If
            Else
                Dim mPen As New Pen(Color.DarkGreen)
                e.Graphics.DrawString(strSource, Me.Font, bforeground, 2, 0)
                Dim mrow, mcolumn As Integer
                ' Grid shape per layout: 4 is 2x2, 8 is 2 rows by 4 columns, 9 is 3x3 and 16 is
                ' 4x4. Both the single-camera and MAX layouts use one cell.
                If mInputType = enumInputType.AsIPCamera4 Then
                    mrow = 2 : mcolumn = 2
                ElseIf mInputType = enumInputType.AsIPCamera8 Then
                    mrow = 2 : mcolumn = 4
                ElseIf mInputType = enumInputType.AsIPCamera9 Then
                    mrow = 3 : mcolumn = 3
                ElseIf mInputType = enumInputType.AsIPCamera16 Then
                    mrow = 4 : mcolumn = 4
                ElseIf mInputType = enumInputType.AsIPCamera1 Then
                    mrow = 1 : mcolumn = 1
                ElseIf mInputType = enumInputType.AsIPCameraMAX Then 'IP Camera最大区域，单画面显示
                    mrow = 1 : mcolumn = 1
                End If
                Dim i, j, top As Integer
                Dim Height, Width As Integer
                ' The / operator yields a Double that is rounded when stored in an Integer. For
                ' example, 301/2=150.5 becomes 150 under round-half-to-even.
                Height = Me.Height / mrow
                Width = Me.Width / mcolumn

                ' With a single cell both loops are empty and no lines are drawn. For a 2x2 grid
                ' on 400x300, one horizontal line is drawn at y=150 and one vertical at x=200.
                ' Vertical lines are redrawn once per row pass at the same positions.
                For i = 1 To mrow - 1
                    e.Graphics.DrawLine(mPen, 0, i * Height, Me.Width, i * Height)
                    For j = 1 To mcolumn - 1
                        e.Graphics.DrawLine(mPen, j * Width, 0, j * Width, Me.Height)
                    Next
                Next

                '状态为激活区域，则画线
                If mActiveIPRegion >= 0 Then
                    mPen.Width = 4
                    mPen.Color = Color.Red

                    Dim Row, Col As Integer
                    Dim RegHeight, regTop, Left, RegWidth As Integer
                    ' Example for 8 cameras on 400x300, region 5: Row=1, Col=1, cell 100x150. The
                    ' red rectangle goes at (104,154), size 92x142, a 4-pixel inset on each side.
                    ' Top-row cells also lose 16 pixels to the caption. Both sides are floored at
                    ' 10 so tiny windows still show a box.
                    Row = mActiveIPRegion \ mcolumn : Col = mActiveIPRegion Mod mcolumn
                    If Row = 0 Then
                        regTop = Row * Height + 4 + 16
                        RegHeight = Height - 8 - 16
                    Else
                        regTop = Row * Height + 4
                        RegHeight = Height - 8
                    End If

                    Left = Col * Width + 4
                    RegWidth = Width - 8
                    If RegWidth < 10 Then RegWidth = 10
                    If RegHeight < 10 Then RegHeight = 10
                    e.Graphics.DrawRectangle(mPen, Left, regTop, RegWidth, RegHeight)
                End If

                '判断是否显示名称
                If mDrawIPName Then
                    For i = 0 To mrow - 1
                        ' The top row's names start 16 pixels lower to stay under the caption. An
                        ' empty-string name draws nothing, while Nothing draws "NoName".
                        If i = 0 Then top = i * Height + 2 + 16 Else top = i * Height + 2
                        For j = 0 To mcolumn - 1
                            Dim mIndex, mLeft As Integer
                            mIndex = i * mcolumn + j
                            mLeft = j * Width + 2
                            If IsNothing(mIPName(mIndex)) Then
                                e.Graphics.DrawString("NoName", Me.Font, Brushes.Black, mLeft, top)
                            Else
                                e.Graphics.DrawString(mIPName(mIndex), Me.Font, Brushes.Black, mLeft, top)
                            End If
                        Next
                    Next
                End If
                mPen.Dispose()
            End If

            b.Dispose()
            bforeground.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    '用户窗口关闭事件
    Public Event SubWindowClosed(ByVal sender As Object, ByVal e As EventArgs)
    '当窗口最大化按钮按下时发生
    Public Event SubWindowMax(ByVal Sender As Object, ByVal e As EventArgs)
    '当窗口最大区域按钮按下时发生
    Public Event SubWindowMaxRange(ByVal sender As Object, ByVal e As EventArgs)
    '当窗口恢复到正常大小按钮按下时发生
    Public Event SubWindowRestore(ByVal sender As Object, ByVal e As EventArgs)
    '窗口被拖拽
    Public Event SubWindowDragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
    '窗口部分区域进入拖拽状态
    Public Event SubWindowDragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
    '当窗口双击发生
    Public Event SubWindowDoubleClick(ByVal sender As Object, ByVal e As DragEventArgs)

    Private Sub UserWindow_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    End Sub
    Private Sub UserWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            ' Clicking raises the window above its siblings. Any error is shown in a message box.
            Me.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub UserWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the four caption buttons one pixel below the top edge, inside the 16-pixel caption
        ' band. Their horizontal placement comes from SizeChanged.
        PicClose.Top = 1
        PicRestore.Top = 1
        PicMax.Top = 1
        PicMaxRange.Top = 1
        mThreadClose = False
        mActiveIPRegion = -1
        ' This is a shared setting, so it turns off cross-thread call checks for every control in
        ' the process, not only this one.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub
    Public Sub PicClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicClose.Click
        ' Only sets the flag and raises SubWindowClosed. The window is not disposed here, so
        ' subscribers decide what closing means.
        mThreadClose = True

        RaiseEvent SubWindowClosed(Me, e)
    End Sub
    Public Sub PicMax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMax.Click
        ' Each caption button brings the window to the front before raising its event. The actual
        ' resizing is left to the subscriber.
        Me.BringToFront()
        RaiseEvent SubWindowMax(Me, e)
    End Sub
    Public Sub PicRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRestore.Click
        Me.BringToFront()
        RaiseEvent SubWindowRestore(Me, e)
    End Sub
    Public Sub PicMaxRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMaxRange.Click
        Me.BringToFront()
        RaiseEvent SubWindowMaxRange(Me, e)
    End Sub
    '毁灭该窗体
    Public Sub CloseWindow()
        ' Disposes the control, then polls Disposing every 10 ms and returns once it reads False.
        mThreadClose = True
        Me.Dispose(True)
        While Me.Disposing
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Sub UserWindow_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Try
            ' Buttons are right-aligned in a row with 1-pixel gaps. For example, width 300 with
            ' 16-pixel buttons places Close at 276, Max at 259, Restore at 242 and MaxRange at
            ' 225.
            PicClose.Left = Me.Width - PicClose.Width - MARGINSIZE
            PicMax.Left = PicClose.Left - PicMax.Width - 1
            PicRestore.Left = PicMax.Left - PicRestore.Width - 1
            PicMaxRange.Left = PicRestore.Left - PicMaxRange.Width - 1
            ' Only IP layouts refresh here, because their grid scales with size while text rows
            ' sit at fixed offsets. The Created check skips refreshing while the control is still
            ' being constructed.
            If Me.Created AndAlso CByte(InputType) >= 5 Then
                Me.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub DeactiveWindow()
        ' Repaints only when a highlight existed, so repeated calls do not trigger redundant
        ' refreshes.
        If mActiveIPRegion <> -1 Then
            mActiveIPRegion = -1
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent runs first because it creates the picture buttons the other handlers
    ''' position. The defaults after it give a non-IP window with info rows shown, ID 255, no source
    ''' and a dark blue caption.
    ''' </summary>
    Public Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        'This section is default setting when window is new created.
        mCaption = "单层漫游窗口"
        strSource = "信号源：XXX"
        mWindowText = "NoName"
        mRealTime = False
        mWinStyle = enumWindowStyle.PIPWindow
        mInputSource = enumSource.InputNone
        mWindowID = 255
        mPreSelPoint.X = 0 : mPreSelPoint.Y = 0
        mLeftTop = 0
        mRightBottom = 0
        mWindowStatus = enumSubWindowStatus.NormalWindow
        mDisplayInfo = True
        mBackColor = Color.DarkBlue
        Dim i As Integer
        For i = 0 To 254
            mPanelSwitch(i) = False
        Next
        mDrawIPName = True
        ' The transparency style must be enabled before BackColor is set to Transparent, since
        ' WinForms rejects a transparent BackColor otherwise. The partial redraws in the setters
        ' clear their strips with this BackColor.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True) '支持透明
        Me.BackColor = Color.Transparent         '窗口透明
        mTwinsID = -1

    End Sub

    Private Sub UserWindow_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub
    Private Sub UserWindow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Try
            ' The sender is handed to the main form on every press, whatever the input type. Only
            ' IP layouts then hit-test the grid.
            FrmMain.one_win = sender
            Dim mIndex As Integer
            Dim col, row As Integer '列和行
            Dim top, colPixWidth, rowPixHeight As Integer
            If CByte(mInputType) >= 5 Then
                '根据不同的模式设置其宽度和高度
                If mInputType = enumInputType.AsIPCamera1 Then
                    mIndex = 0 : col = 1 : row = 1
                ElseIf mInputType = enumInputType.AsIPCameraMAX Then
                    mIndex = 0 : col = 1 : row = 1
                ElseIf mInputType = enumInputType.AsIPCamera4 Then
                    ' Cell sizes use integer division, so a 400-pixel width split into 3 columns
                    ' gives 133.
                    rowPixHeight = Me.Height \ 2
                    colPixWidth = Me.Width \ 2
                    col = 2 : row = 2
                ElseIf mInputType = enumInputType.AsIPCamera8 Then
                    rowPixHeight = Me.Height \ 2
                    colPixWidth = Me.Width \ 4
                    col = 4 : row = 2
                ElseIf mInputType = enumInputType.AsIPCamera9 Then
                    rowPixHeight = Me.Height \ 3
                    colPixWidth = Me.Width \ 3
                    col = 3 : row = 3
                ElseIf mInputType = enumInputType.AsIPCamera16 Then
                    rowPixHeight = Me.Height \ 4
                    colPixWidth = Me.Width \ 4
                    col = 4 : row = 4
                End If
                If mInputType <> enumInputType.AsIPCamera1 And mInputType <> enumInputType.AsIPCameraMAX Then
                    Dim rIndex, cIndex As Integer
                    ' Math.Min clamps clicks in the leftover pixels to the last row or column. For
                    ' a 9-camera 400x300 window, a click at (399,250) gives rIndex=2 and
                    ' cIndex=Min(3,2)=2, so index 8.
                    rIndex = Math.Min(e.Y \ rowPixHeight, row - 1)
                    cIndex = Math.Min(e.X \ colPixWidth, col - 1)
                    mIndex = rIndex * col + cIndex
                End If

                ' Repaints only when the selected cell changes. Clicking the active cell again
                ' leaves the highlight as it is.
                If mIndex <> mActiveIPRegion Then
                    mActiveIPRegion = mIndex
                    Me.Refresh()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Written by DragEnter and read by DragDrop, so a drop is routed to the window that was
    ''' entered last.
    ''' </summary>
    Dim window_index As Integer   '记录窗口序号对象
    Private Sub UserWindow_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Subscribers are notified before any check, even when the main form is not in its
        ' accepting drag state.
        RaiseEvent SubWindowDragEnter(Me, e)
        Try

            ' Only when FrmMain.mark_my is 1 is the drag accepted as a copy. The entered window's
            ' WindowID is then recorded for the drop.
            If FrmMain.mark_my = 1 Then
                e.Effect = DragDropEffects.Copy
                Dim mWin As UserWindow
                mWin = sender

                window_index = mWin.WindowID '记录窗口号
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UserWindow_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        RaiseEvent SubWindowDragDrop(Me, e)
        ' The source change uses the recorded window ID and the main form's selected source index.
        ' An exception there is shown in a message box, and the reset that follows still runs.
        If FrmMain.mark_my = 1 Then
            Try
                'ChangeWindowSourceAndInput用于changewin事件发生
                FrmMain.ChangeWindowSource(CByte(window_index), CByte(FrmMain.source_index))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Dim i As Integer
            '复位所有可移动窗口标识为False
            For i = 0 To CurGroup.GroupCount - 1
                FrmMain.mPanelBack(i).mSubWindow = False
            Next

            FrmMain.mark_my = 0
        End If
    End Sub
    Private Sub UserWindow_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick

    End Sub



End Class
