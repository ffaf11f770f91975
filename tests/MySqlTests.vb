Imports System.Reflection
Imports DevComponents.AdvTree
Imports MagicTunning

''' <summary>
''' IP resources from the DVR platform's MySQL database: the start's ClassIPResource.MySqlRed and
''' the 网络资源 button read newmatrix from the MariaDB that stubs/MySql/start-mysql.sh starts on
''' 127.0.0.1 (as DVRSetting.ini [MySqlInfo] SqlIP names it) into IPResource and the tree.
''' </summary>
Public Class MySqlTests
    Private ReadOnly Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain
    Private Shared ReadOnly Settings As New Ini(Directory.GetCurrentDirectory & "\DVRSetting.ini")
    Private ReadOnly SqlIP As String = Settings.ReadValue("MySqlInfo", "SqlIP")
    Private ReadOnly Platform As String() = {"Gate DVR:Gate in,Gate out", "Hall DVR:Hall east,Hall west,Stairs"}

    Public Sub New()
        CurIPPort = New ClassIPArrayOccupy With {.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR}
        CurIPResouece = New ClassIPResource
        ' As FrmMain_Load builds it from DVRSetting.ini (FrmMain.Startup.vb).
        strMySql = "Server=" & SqlIP & ";Port=3306;Database=newmatrix;Uid=" & Settings.ReadValue("MySqlInfo", "SqlUser") & ";Pwd=" & Settings.ReadValue("MySqlInfo", "SqlPwd") & ";Charset=utf8"
    End Sub

    ''' <summary>Runs a program in the test output folder and returns what it prints.</summary>
    Private Shared Function Run(ByVal Program As String, ByVal Args As String) As String
        Dim Info As New ProcessStartInfo(Program, Args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Application.StartupPath}
        Using p As Process = Process.Start(Info)
            Dim Output As String = p.StandardOutput.ReadToEnd()
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
            Return Output
        End Using
    End Function

    ''' <summary>stubs/MySql/start-mysql.sh: with no argument starts MariaDB and loads newmatrix; "stop".</summary>
    Private Shared Sub Server(ByVal Arg As String)
        Run("bash", "../../../stubs/MySql/start-mysql.sh " & Arg)
    End Sub

    ''' <summary>Runs Action, answering each message box with Answer; returns the boxes' texts.</summary>
    Private Shared Function Boxes(ByVal Answer As DialogResult, ByVal Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                                           Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = Answer
                                       End If
                                   Next
                               End Sub
            t.Start()
            Action()
        End Using
        Return Texts
    End Function

    ''' <summary>Builds the tree again from IPResource, as FrmMain_Load does at start: "device:channels".</summary>
    Private Function Restart() As String()
        ResourceTree.Restart()
        Return Main.NodeRoot.Nodes.Cast(Of Node).Select(Function(d) d.Text & ":" & String.Join(",", d.Nodes.Cast(Of Node).Select(Function(c) c.Text))).ToArray()
    End Function

    ''' <summary>Runs SQL on Configure.mdb with sqlite3 and returns its rows.</summary>
    Private Shared Function Table(ByVal Sql As String) As String
        Return Run("sqlite3", "Configure.mdb """ & Sql & """").Trim()
    End Function

    ''' <summary>Starts the server and reads it as the start does, with no box shown.</summary>
    Private Shared Sub ReadAtStart()
        Server("")
        Assert.Empty(Boxes(DialogResult.OK, Sub() CurIPResouece.MySqlRed()))
    End Sub

    <Fact>
    Public Sub StartReplacesIPResourceWithThePlatformsDvrsAndChannels()
        Table("Insert into IPResource(DeviceName,CurrentKey,ParentKey,DeviceType) VALUES ('Old DVR','old','NodeRoot',2)")
        ReadAtStart()
        Assert.Equal(Platform, Restart())
        Assert.Equal("127.0.0.3|guard|g2|2", Table("Select IPAddress,UserName,UserPassword,DevicePort From IPResource Where DeviceName='Stairs'"))
    End Sub

    <Fact>
    Public Sub VodResourceButtonImportsThePlatformAgainFromTheSettingsServer()
        ReadAtStart()
        Restart()
        ' Both paths key their rows by the time to the second: the button's keys must not meet the start's.
        Threading.Thread.Sleep(1100)
        GetType(FrmMain).GetField("MySqlServerIP", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Main, SqlIP)
        Assert.Single(Boxes(DialogResult.Yes, Sub() Main.BtnVODResource.PerformClick()))
        Assert.Equal(Platform.Concat(Platform).ToArray(), Restart())
        Assert.Equal("127.0.0.2|admin|12345|1" & vbLf & "127.0.0.2|admin|12345|1",
                     Table("Select IPAddress,UserName,UserPassword,DevicePort From IPResource Where DeviceName='Gate out'"))
    End Sub

    <Fact>
    Public Sub StoppedServerIsReportedAndIPResourceIsKept()
        ReadAtStart()
        Server("stop")
        Dim Shown As List(Of String) = Boxes(DialogResult.OK, Sub() CurIPResouece.MySqlRed())
        Assert.Contains("Unable to connect", Assert.Single(Shown))
        Assert.Equal(Platform, Restart())
    End Sub
End Class
