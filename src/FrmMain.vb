' Holds the main ribbon window's shared state and its native entry points. The window keeps
' socket, UDP and serial-port flags, several worker threads, selection and timing fields, and
' recycle settings, all as private or public members of the form. It shadows BeginInvoke so that
' arguments go through EventHandlerArgs before being queued to the UI thread. It also declares
' Win32 calls and an external DVR preview library that is loaded only when one of its functions is
' first called.
Imports System.Timers
Imports System.IO.IsolatedStorage
Imports System.IO.Ports
Imports System.Security.Permissions
Imports System
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports MagicTunning.ModuleGlobal
Imports System.Drawing.Imaging

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Shadows hides Control.BeginInvoke only for calls made through a FrmMain-typed reference; a
    ''' call through a Control or Form reference goes straight to the base method and skips
    ''' EventHandlerArgs.
    ''' </summary>
    Public Shadows Function BeginInvoke(ByVal method As [Delegate], ByVal ParamArray args() As Object) As IAsyncResult
        Return MyBase.BeginInvoke(method, EventHandlerArgs(method, args))
    End Function

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ButtonItem43 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These timers are fully qualified because System.Timers is also imported. Windows Forms
    ''' timers raise Tick on the UI thread, so their handlers may touch controls directly.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer

    Private mCurPanelBack As PanelBackground
    Private SelPoint As System.Drawing.Point
    Private mPortOpened As Boolean

    Private NewModeDataPIP As Boolean
    Private NewModeDataExt As Boolean

    Private mPreSelGroup As Integer
    Private mCurSelGroup As Integer

    Private m_SetEnableByMessage As SetEnableByMessage

    Private m_ProcessArrayFinished As Boolean

    Private mLoadFinished As Boolean

    ''' <summary>
    ''' Socket fields stay Nothing until they are created, so code must test them before use.
    ''' </summary>
    Private m_Socket As System.Net.Sockets.Socket

    Private TCPListerSocket As System.Net.Sockets.Socket
    Public mark_my As Integer

    Private UDPListener As System.Net.Sockets.UdpClient

    Public panei_all As Integer

    ''' <summary>
    ''' These threads do not run on the UI thread, so any control update they make must go through
    ''' Invoke or the BeginInvoke above.
    ''' </summary>
    Private m_MessageThread As System.Threading.Thread
    Private mRecycleThread As System.Threading.Thread
    Private m_WarningThread As System.Threading.Thread
    Private m_USRThread As System.Threading.Thread
    Private m_MessageClientThread As System.Threading.Thread
    Private m_ProcessSerialThread As System.Threading.Thread

    Private m_IsServerRun As Boolean
    Private mConnected As Boolean
    Private mClosed As Boolean

    Private mExecuteFromRemote As Boolean

    Private m_PackageIndex As Integer
    Private m_PackageContentIndex As Integer


    Private mInputSource As enumSource

    Private mSendInputIndex As Integer
    Private mReceiveInputIndex As Integer
    Private mSendInputType As Integer

    Private mNewInternetMethod As Boolean


    Private mAVArrayCircle As enumAVCirclePosition
    Private lCircleButtonDown As Boolean

    Private mDefaultExterWindowPath As String
    Private mRecycleTimeInternal As Integer
    Private mRecycleQty As Integer
    Private mRecycleType As Integer

    Private mRecycleStart As Boolean

    Private bUDPIPConnected As Boolean
    Private mIPMAXIndex As Integer
    Private mTimeSaveSeconds As Double

    Private WarningIP As String
    Private WarningPort As String
    Private MySqlServerIP As String
    Private countsocket As Long
    Public as_new_cursor As Boolean
    Private winTDclick As Integer
    Public plannamenow As String
    ''' <summary>
    ''' Until it is assigned, this holds DateTime.MinValue.
    ''' </summary>
    Private _timeone As DateTime

    Private SliderValue As Integer
    Private mCurSelectNode As DevComponents.AdvTree.Node
    Public source_index As Integer

    Private TimeCount As Long
    Private TimeNext As Long
    Private PlanNext As String
    Private timingcur As Timing

    ''' <summary>
    ''' Win32 fills RECT as left, top, right, bottom, so after this call Rectangle.Width holds the
    ''' right edge and Height holds the bottom edge, not the sizes.
    ''' </summary>
    Public Declare Sub GetWindowRect Lib "User32.dll" (ByVal handle As IntPtr, ByRef rect As Rectangle)

    Public Declare Function Init Lib "HikDvrPreviewConfigLib.dll" () As Integer

    Public Declare Function Cleanup Lib "HikDvrPreviewConfigLib.dll" () As Integer

    ''' <summary>
    ''' The string arguments are raw pointers, so the caller must allocate the unmanaged text and
    ''' free it afterwards. The channel array is passed as a pointer to its first element.
    ''' </summary>
    Public Overloads Declare Function PreviewConfig Lib "HikDvrPreviewConfigLib.dll" (ByVal ip As IntPtr, ByVal previewMode As Integer, ByVal channel() As Integer, ByVal userName As IntPtr, ByVal password As IntPtr, ByVal port As UShort) As Integer

    Public Overloads Declare Function StartNetPreview Lib "HikDvrPreviewConfigLib.dll" (ByVal handle As IntPtr, ByVal previewMode As Integer, ByVal ip As IntPtr, ByVal channel() As Integer, ByVal userName As IntPtr, ByVal password As IntPtr, ByVal port As UShort) As Integer

    ''' <summary>
    ''' This takes the same handle that was given to StartNetPreview.
    ''' </summary>
    Public Declare Function StopNetPreview Lib "HikDvrPreviewConfigLib.dll" (ByVal handle As IntPtr) As Integer

    Private Declare Function DrawIcon Lib "user32" (ByVal hdc As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal hIcon As IntPtr) As Integer

    ''' <summary>
    ''' If no cursor is shown, this returns IntPtr.Zero, and passing that to DrawIcon draws nothing.
    ''' </summary>
    Private Declare Function GetCursor Lib "user32" () As IntPtr

End Class
