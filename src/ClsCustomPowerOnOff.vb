' Keeps a table of power-on and power-off schedule entries and persists it in a binary file beside
' the executable. The constructor fills default entries and sets the path; LoadCustom reads the
' file in the fixed field order that SaveCustom writes, or creates the file from the current
' entries when it is missing.
Imports System.IO
Public Class ClsCustomPowerOnOff
    ''' <summary>
    ''' The VB bound gives eight elements, indexes 0 to 7, while every loop here handles only
    ''' indexes 0 to 6.
    ''' </summary>
    Public mPowerOnOff(7) As strPowerOnOff

    Private mFileName As String
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal value As String)
            mFileName = value
        End Set
    End Property

    Public Function LoadCustom() As Boolean
        Dim lReader As BinaryReader
        Dim lPos As Integer

        If File.Exists(mFileName) Then
            lReader = New BinaryReader(File.Open(mFileName, FileMode.Open))
            Try
                ' Each of the seven records is read field by field in exactly SaveCustom's order,
                ' so changing one side without the other shifts every later field.
                For lPos = 0 To 6
                    mPowerOnOff(lPos).mPowerOn = lReader.ReadBoolean
                    mPowerOnOff(lPos).mPowerOnFrequency = lReader.ReadInt32
                    ' Times are kept as text, so CStr on save and CDate on load both follow the
                    ' current culture's date format.
                    mPowerOnOff(lPos).mPowerOnTime = CDate(lReader.ReadString)
                    mPowerOnOff(lPos).mPowerOff = lReader.ReadBoolean
                    mPowerOnOff(lPos).mPowerOffFrequency = lReader.ReadInt32
                    mPowerOnOff(lPos).mPowerOffTime = CDate(lReader.ReadString)
                Next
            Finally
                ' The reader closes even if a read fails, but the exception still reaches the
                ' caller.
                lReader.Close()
            End Try
        Else
            SaveCustom()
        End If
        Return True
    End Function

    Public Sub SaveCustom()
        Dim lWriter As BinaryWriter
        Dim lPos As Integer
        Dim lString As String

        lWriter = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        For lPos = 0 To 6
            lWriter.Write(mPowerOnOff(lPos).mPowerOn)
            lWriter.Write(mPowerOnOff(lPos).mPowerOnFrequency)
            lString = CStr(mPowerOnOff(lPos).mPowerOnTime)
            lWriter.Write(lString)
            lWriter.Write(mPowerOnOff(lPos).mPowerOff)
            lWriter.Write(mPowerOnOff(lPos).mPowerOffFrequency)
            lString = CStr(mPowerOnOff(lPos).mPowerOffTime)
            lWriter.Write(lString)
        Next
        lWriter.Close()
    End Sub

    Public Sub New()
        Dim lPos As Integer

        ' LoadCustom and SaveCustom use whatever FileName holds when they are called, so a new
        ' path must be set before either runs.
        FileName = Application.StartupPath & "\CustomPowerOnOff.bin"
        For lPos = 0 To 6
            mPowerOnOff(lPos).mPowerOn = False
            mPowerOnOff(lPos).mPowerOff = False
            mPowerOnOff(lPos).mPowerOnFrequency = EnumWeek.Everyday
            mPowerOnOff(lPos).mPowerOffFrequency = EnumWeek.Everyday
            mPowerOnOff(lPos).mPowerOffTime = #12/29/2010 12:00:00 PM#
            mPowerOnOff(lPos).mPowerOnTime = #12/29/2010 12:00:00 PM#
        Next
    End Sub
End Class
