Imports System.IO.Ports
Imports MagicTunning

''' <summary>
''' The service dialogs. Port 1 (mSerial1) is opened on one end of a socat pseudo-terminal pair and
''' the test reads what WritePortByte sends from the other end. Mono needs libptyshim.so in
''' LD_PRELOAD to open a pseudo-terminal.
''' </summary>
Public Class FactoryDialogTests

    ''' <summary>
    ''' A pseudo-terminal pair whose program end is opened as mSerial1.
    ''' </summary>
    Private Class PtyLink
        Inherits PtyPair

        Public Sub New()
            ModuleGlobal.CurSystem = New ClassSystem
            ModuleGlobal.USRMode = 0
            ModuleGlobal.mSerial1 = New SerialPort(Port)
            ModuleGlobal.mSerial1.Open()
            ModuleGlobal.mSerial2 = New SerialPort()
        End Sub

        Public Overrides Sub Dispose()
            ModuleGlobal.mSerial1.Close()
            MyBase.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub BaudRateChangesOpenPortAndSerialTable()
        ModuleGlobal.CurSerial = New ClassSerial
        ModuleGlobal.CurSerial.LoadSerial()
        Try
            Using Link As New PtyLink, f As New FrmBaudRate
                f.Show()
                f.ComPort.SelectedIndex = 0
                f.ComBaudRate.SelectedItem = "115200"
                f.BtnOK.PerformClick()
                Assert.True(ModuleGlobal.mSerial1.IsOpen)
                Assert.Equal(115200, ModuleGlobal.mSerial1.BaudRate)
            End Using
            Dim Saved As New ClassSerial
            Saved.LoadSerial()
            Assert.Equal(115200, Saved.Serial(0).BaudRate)
            Assert.Equal(9600, Saved.Serial(1).BaudRate)
        Finally
            ModuleGlobal.CurSerial.Serial(0).BaudRate = 9600
            ModuleGlobal.CurSerial.SaveSerial()
        End Try
    End Sub

    <Fact>
    Public Sub ExternalVGAPositionSendsAdjustmentFrame()
        Using Link As New PtyLink, f As New FrmExternalVGAPosH
            f.Show()
            f.RadAll.Checked = True
            f.BtnHorPosP.PerformClick()
            ' D5 82 (VGA horizontal position step) for screens 01 to FF, 1 = one step up, checksum.
            Assert.Equal(New Byte() {&HD5, &H82, &H1, &HFF, &H1, &HA7}, Link.Receive(6))
        End Using
    End Sub

    <Fact>
    Public Sub ExternalMenuKeySendsMenuKeyFrame()
        Using Link As New PtyLink, f As New FrmExternalMenu
            f.Show()
            f.RadAll.Checked = True
            f.BtnMainMenu.PerformClick()
            Assert.Equal(New Byte() {&HD5, &H12, &H1, &HFF, &H1, &H17}, Link.Receive(6))
        End Using
    End Sub

    <Fact>
    Public Sub DownLoadFileSendsTheWholeFile()
        Dim Data(299) As Byte
        For i As Integer = 0 To Data.Length - 1
            Data(i) = CByte(i Mod 251)
        Next
        Dim FileName As String = Path.GetTempFileName()
        File.WriteAllBytes(FileName, Data)
        Try
            Using Link As New PtyLink, f As New FrmDownLoadFile
                f.Show()
                f.TxtFile.Text = FileName
                f.ComPort.SelectedIndex = 0
                f.BtnDownLoad.PerformClick()
                Assert.Equal(Data, Link.Receive(Data.Length))
                Assert.Equal("下载完成", f.LabelInfo.Text)
            End Using
        Finally
            File.Delete(FileName)
        End Try
    End Sub
End Class
