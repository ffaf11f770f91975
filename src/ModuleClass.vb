' Keeps three sets of settings in memory and moves them to and from the GroupInfo, PanelInfo and
' Serial tables through OleDb. Each method builds a new connection from strConnection into the
' shared MyConnection variable, opens it and closes it before returning. Each load reads the rows
' ordered by their key into an array of structures and records how many it read. Each save deletes
' every row and inserts the in-memory entries again, numbering their keys from 0. Numbers are
' written into the SQL text, text fields are passed as parameters, and database errors are shown
' in message boxes.
Option Explicit On 

Imports System.Data.OleDb
Public Class ClassGroup
    ' 定义 Group
    '定义变量
    Dim mHorQty As Integer
    Dim mVerQty As Integer
    Dim mHorSize As Integer
    Dim mVerSize As Integer
    Dim mHorOffset As Integer
    Dim mVerOffset As Integer
    Dim mAVSN As Integer
    Dim mVGASN As Integer
    Dim mDVISN As Integer
    Dim mAVName As String
    Dim mVGAName As String
    Dim mDVIName As String
    Dim mForeColor As Color
    Dim mBackColor As Color
    ''' <summary>
    ''' Live groups are elements 0 to GroupCount-1. The upper bound always equals GroupCount, so one
    ''' spare default element sits past the last live one, and RemoveGroup's shift reads it.
    ''' </summary>
    Public mGroup() As strGroup
    Dim mGroupCount As Integer
    Dim SQLStr As String

    Dim mAVArray As Boolean
    Dim mVGAArray As Boolean
    Dim mDVIArray As Boolean

    ''' <summary>
    ''' These three flags are set only by LoadGroup, so later AddGroup or RemoveGroup calls do not
    ''' change them.
    ''' </summary>
    Public ReadOnly Property AVArray() As Boolean
        Get
            Return mAVArray
        End Get
    End Property
    Public ReadOnly Property VGAArray() As Boolean
        Get
            Return mVGAArray
        End Get
    End Property
    Public ReadOnly Property DVIArray() As Boolean
        Get
            Return mDVIArray
        End Get
    End Property

    Public ReadOnly Property GroupCount() As Integer
        Get
            Return mGroupCount
        End Get
    End Property

    ''' <summary>
    ''' The new live slot at GroupCount-1 is the former spare element. After LoadGroup or
    ''' RemoveGroup that element holds default values, and the caller fills it through mGroup.
    ''' </summary>
    Public Function AddGroup() As Boolean
        mGroupCount += 1
        ReDim Preserve mGroup(mGroupCount)
        Return True
    End Function

    ''' <summary>
    ''' Sums CountX*CountY over the first Group groups, with Group clamped to GroupCount. With
    ''' groups of 2x3 and 4x1, Group=2 gives 6+4=10, Group=5 is clamped to 2 and also gives 10, and
    ''' Group=0 or a negative value gives 0.
    ''' </summary>
    Public Function GetPanelCount(ByVal Group As Integer) As Integer
        Dim i As Integer
        Dim PanelCount As Integer
        If Group > mGroupCount Then
            Group = mGroupCount
        End If
        PanelCount = 0
        If Group > 0 Then

            For i = 0 To Group - 1
                PanelCount += mGroup(i).CountX * mGroup(i).CountY
            Next
        Else
            Return 0
        End If
        Return PanelCount
    End Function

    ''' <summary>
    ''' Shifts every entry from index cTick+1 upward down by one and then trims the array. For
    ''' example, with 3 groups and cTick=0, g0=g1, g1=g2, g2=the spare, and the array shrinks to
    ''' bounds 0..2. It returns False only when there are no groups, and the result is an untyped
    ''' Boolean.
    ''' </summary>
    Public Function RemoveGroup(ByVal cTick As Integer)
        If mGroupCount > 0 Then
            Dim L As Integer
            For L = cTick To mGroupCount - 1
                mGroup(L) = mGroup(L + 1)
            Next
            mGroupCount -= 1
            ReDim Preserve mGroup(mGroupCount)
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Replaces the in-memory groups with the table rows in GroupSN order. It returns False only
    ''' when the connection cannot open. A row that fails to convert raises an exception that passes
    ''' through the Finally block.
    ''' </summary>
    Public Function LoadGroup() As Boolean
        '读取数据库内容
        Dim i As Integer
        SQLStr = "Select * From GroupInfo order by GroupSN"
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("打开Group连接失败：" & Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try

        Dim MyOleCommand As New OleDbCommand(SQLStr, MyConnection)
        Dim MyOleDataReader As OleDb.OleDbDataReader = Nothing
        mAVArray = False
        mVGAArray = False
        mDVIArray = False
        Try
            MyOleDataReader = MyOleCommand.ExecuteReader()

            While MyOleDataReader.Read()
                i += 1
                ' i is the number of rows read so far. Redimensioning to i gives bounds 0..i, so
                ' the row goes into i-1 and slot i stays spare.
                ReDim Preserve mGroup(i)
                mGroup(i - 1).CountX = CInt(MyOleDataReader("HorCount"))
                mGroup(i - 1).CountY = CInt(MyOleDataReader("VerCount"))
                mGroup(i - 1).StartX = CInt(MyOleDataReader("StartX"))
                mGroup(i - 1).StartY = CInt(MyOleDataReader("StartY"))
                mGroup(i - 1).SizeX = CInt(MyOleDataReader("SizeX"))
                mGroup(i - 1).SizeY = CInt(MyOleDataReader("SizeY"))
                mGroup(i - 1).AVName = CStr(MyOleDataReader("AVName"))
                mGroup(i - 1).VGAName = CStr(MyOleDataReader("VGAName"))
                mGroup(i - 1).DVIName = CStr(MyOleDataReader("DVIName"))

                mGroup(i - 1).AVSN = CInt(MyOleDataReader("AVSN"))
                mGroup(i - 1).VGASN = CInt(MyOleDataReader("VGASN"))
                mGroup(i - 1).DVISN = CInt(MyOleDataReader("DVISN"))
                ' Colors are stored as ARGB integers, and SaveGroup writes them back with ToArgb,
                ' so they round-trip.
                mGroup(i - 1).ForeColor = Color.FromArgb(CInt(MyOleDataReader("ForeColor")))
                mGroup(i - 1).SubForeColor = Color.FromArgb(CInt(MyOleDataReader("SubForeColor")))
                mGroup(i - 1).BackColor = Color.FromArgb(CInt(MyOleDataReader("BackColor")))
                ' These flags are cleared before the rows are read, and set to True by any row that
                ' has that name.
                If mGroup(i - 1).AVName <> "" Then
                    mAVArray = True
                End If
                If mGroup(i - 1).VGAName <> "" Then
                    mVGAArray = True
                End If
                If mGroup(i - 1).DVIName <> "" Then
                    mDVIArray = True
                End If
            End While
        Finally
            If MyOleDataReader IsNot Nothing Then MyOleDataReader.Close()
            MyConnection.Close()
        End Try
        ' The count is assigned only after every row has been read. If a row throws, GroupCount
        ' keeps its earlier value even though the array may already have been resized.
        mGroupCount = i
        Return True
    End Function

    ''' <summary>
    ''' Rewrites the whole table from memory. It deletes all rows with GroupSN&gt;=0 and then
    ''' inserts one row per group with GroupSN set to its array index, so LoadGroup's ORDER BY
    ''' GroupSN brings the same order back.
    ''' </summary>
    Public Function SaveGroup() As Boolean
        Dim i As Integer
        Dim cnt As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Group连接失败" & Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try
        cnt.Connection = MyConnection

        SQLStr = "Delete from GroupInfo Where GroupSN>=0"
        cnt.CommandText = SQLStr
        Dim InsertFailed As Boolean = False
        Try
            ' A failed delete is reported, nothing is inserted, and False is returned.
            cnt.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
            MyConnection.Close()
            Return False
        End Try
        For i = 0 To mGroupCount - 1
            SQLStr = "Insert into GroupInfo(GroupSN,HorCount,VerCount,StartX,StartY,SizeX,SizeY,AVSN,VGASN,DVISN,ForeColor,SubForeColor,BackColor,AVName,VGAName,DVIName)"
            ' Numeric fields are joined into the SQL text. The three names use ? placeholders, and
            ' OleDb binds these by position, not by name.
            SQLStr = SQLStr & " VALUES (" & CStr(i) & "," & mGroup(i).CountX & "," & mGroup(i).CountY & "," & mGroup(i).StartX & "," & mGroup(i).StartY & ","
            SQLStr = SQLStr & mGroup(i).SizeX & "," & mGroup(i).SizeY & "," & mGroup(i).AVSN & "," & mGroup(i).VGASN & "," & mGroup(i).DVISN & "," & mGroup(i).ForeColor.ToArgb & "," & mGroup(i).SubForeColor.ToArgb & "," & mGroup(i).BackColor.ToArgb
            SQLStr = SQLStr & ",?,?,?)"
            cnt.CommandText = SQLStr
            ' The same command object is reused on every pass, so last pass's parameters must be
            ' cleared first. The three adds must stay in the AVName, VGAName, DVIName order to
            ' match the placeholders.
            cnt.Parameters.Clear()
            ' If(x, "") sends an empty string when the name is Nothing.
            cnt.Parameters.AddWithValue("@AVName", If(mGroup(i).AVName, ""))
            cnt.Parameters.AddWithValue("@VGAName", If(mGroup(i).VGAName, ""))
            cnt.Parameters.AddWithValue("@DVIName", If(mGroup(i).DVIName, ""))
            Try
                cnt.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
                ' A failed insert does not stop the loop, so the remaining groups are still
                ' written.
                InsertFailed = True
            End Try
        Next
        MyConnection.Close()
        ' This returns False if any insert failed. Those failures also show a message box.
        Return Not InsertFailed
    End Function

End Class 'ClassGroup

''' <summary>
''' The scalar properties form an edit buffer that ModifyPanel copies into one mPanels entry. The
''' panel list itself is loaded, saved and resized through the methods and PanelCount below.
''' </summary>
Public Class ClassPanel
    Private mID As Integer
    Private mAVInput As Integer
    Private mVGAInput As Integer
    Private mDVIInput As Integer
    Private mAVOutput As Integer
    Private mVGAOutput As Integer
    Private mDVIOutput As Integer
    Private mAVSplit As Integer
    Private mVGASplit As Integer
    Private mDPSplit As Integer
    Private mDVISplit As Integer
    Private mHorSplit As Integer
    Private mVerSplit As Integer

    Private mPanelCount As Integer
    ''' <summary>
    ''' Live panels are elements 0 to PanelCount-1. LoadPanel and the PanelCount setter size the
    ''' array with upper bound PanelCount, leaving one spare element that DelPanel's shift reads.
    ''' </summary>
    Public mPanels() As strPanel
    Dim SQLStr As String

    Public Property ID() As Integer
        Get
            Return Me.mID
        End Get
        Set(Value As Integer)
            Me.mID = Value
        End Set
    End Property

    Public Property AVInput() As Integer
        Get
            Return Me.mAVInput
        End Get
        Set(Value As Integer)
            Me.mAVInput = Value
        End Set
    End Property

    Public Property VGAInput() As Integer
        Get
            Return Me.mVGAInput
        End Get
        Set(Value As Integer)
            Me.mVGAInput = Value
        End Set
    End Property

    Public Property DVIInput() As Integer
        Get
            Return Me.mDVIInput
        End Get
        Set(Value As Integer)
            Me.mDVIInput = Value
        End Set
    End Property

    Public Property AVOutput() As Integer
        Get
            Return Me.mAVOutput
        End Get
        Set(Value As Integer)
            Me.mAVOutput = Value
        End Set
    End Property

    Public Property VGAOutput() As Integer
        Get
            Return Me.mVGAOutput
        End Get
        Set(Value As Integer)
            Me.mVGAOutput = Value
        End Set
    End Property

    Public Property DVIOutput() As Integer
        Get
            Return Me.mDVIOutput
        End Get
        Set(Value As Integer)
            Me.mDVIOutput = Value
        End Set
    End Property

    Public Property AVSplit() As Integer
        Get
            Return Me.mAVSplit
        End Get
        Set(Value As Integer)
            Me.mAVSplit = Value
        End Set
    End Property

    Public Property VGASplit() As Integer
        Get
            Return Me.mVGASplit
        End Get
        Set(Value As Integer)
            Me.mVGASplit = Value
        End Set
    End Property

    Public Property DPSplit() As Integer
        Get
            Return Me.mDPSplit
        End Get
        Set(Value As Integer)
            Me.mDPSplit = Value
        End Set
    End Property

    Public Property DVISplit() As Integer
        Get
            Return Me.mDVISplit
        End Get
        Set(Value As Integer)
            Me.mDVISplit = Value
        End Set
    End Property

    Public Property HorSplit() As Integer
        Get
            Return Me.mHorSplit
        End Get
        Set(Value As Integer)
            Me.mHorSplit = Value
        End Set
    End Property

    Public Property VerSplit() As Integer
        Get
            Return Me.mVerSplit
        End Get
        Set(Value As Integer)
            Me.mVerSplit = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads PanelInfo rows in SN order the same way LoadGroup does. Slot i-1 takes each row, and
    ''' PanelCount is set only after all rows are read.
    ''' </summary>
    Public Function LoadPanel() As Boolean
        '读取数据库内容
        Dim i As Integer
        SQLStr = "Select * From PanelInfo order by SN"
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Panel连接", MsgBoxStyle.Critical)
            Return False
        End Try

        Dim MyOleCommand As New OleDbCommand(SQLStr, MyConnection)
        Dim MyOleDataReader As OleDb.OleDbDataReader = Nothing
        Try
            MyOleDataReader = MyOleCommand.ExecuteReader()

            While MyOleDataReader.Read()
                i += 1
                ReDim Preserve mPanels(i)
                mPanels(i - 1).ID = CInt(MyOleDataReader("PanelID"))
                mPanels(i - 1).AVInput = CInt(MyOleDataReader("AVInput"))
                mPanels(i - 1).VGAInput = CInt(MyOleDataReader("VGAInput"))
                mPanels(i - 1).DVIInput = CInt(MyOleDataReader("DVIInput"))
                mPanels(i - 1).AVOutput = CInt(MyOleDataReader("AVOutput"))
                mPanels(i - 1).VGAOutput = CInt(MyOleDataReader("VGAOutput"))
                mPanels(i - 1).DVIOutput = CInt(MyOleDataReader("DVIOutput"))
                mPanels(i - 1).AVSplit = CInt(MyOleDataReader("AVSplit"))
                mPanels(i - 1).VGASplit = CInt(MyOleDataReader("VGASplit"))
                mPanels(i - 1).DVISplit = CInt(MyOleDataReader("DVISplit"))
                mPanels(i - 1).HorSplit = CInt(MyOleDataReader("HorSplit"))
                mPanels(i - 1).VerSplit = CInt(MyOleDataReader("VerSplit"))
                mPanels(i - 1).DPSplit = CInt(MyOleDataReader("DPSplit"))
                mPanels(i - 1).Description = CStr(MyOleDataReader("Description"))

            End While
        Finally
            If MyOleDataReader IsNot Nothing Then MyOleDataReader.Close()
            MyConnection.Close()
        End Try
        mPanelCount = i
        Return True
    End Function
    'Sub OutputCast 设定原设置盒的输出源
    Public Function OutputCast(ByVal pan As Integer, ByVal mCast As Integer) As Boolean
        Dim cnt As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Panel连接", MsgBoxStyle.Critical)
            Return False
        End Try
        cnt.Connection = MyConnection
        ' Only the DVIOutput column of the row whose SN equals pan is changed, and mPanels is left
        ' as it is. An update error is shown, but True is still returned.
        SQLStr = "Update PanelInfo set DVIOutput=" & mCast & " Where SN=" & pan
        cnt.CommandText = SQLStr
        Try
            cnt.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
        End Try
        MyConnection.Close()
        Return True
    End Function

    ''' <summary>
    ''' For each panel index i, writes the value from pan.GetHDID(i) into DPSplit of the row whose
    ''' SN is i + pan.StartIndex. For example, with StartIndex 4, panel 0 updates SN 4. Each failed
    ''' update is shown and the loop goes on.
    ''' </summary>
    Public Function SaveDP(ByVal pan As PanelBackground) As Boolean
        Dim i As Integer
        Dim cnt As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Panel连接", MsgBoxStyle.Critical)
            Return False
        End Try
        cnt.Connection = MyConnection

        ' The number of rows updated comes from this object's PanelCount, not from pan.
        For i = 0 To mPanelCount - 1
            SQLStr = "Update PanelInfo set DPSplit=" & pan.GetHDID(i) & " Where SN=" & i + pan.StartIndex
            cnt.CommandText = SQLStr
            Try
                cnt.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
            End Try
        Next
        MyConnection.Close()
        Return True
    End Function

    Public Function SavePanel() As Boolean
        Dim i As Integer
        Dim cnt As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Panel连接", MsgBoxStyle.Critical)
            Return False
        End Try
        cnt.Connection = MyConnection
        ' Rows are matched on PanelID here, while inserts renumber SN from 0. If this delete
        ' fails, False is returned without a message box.
        SQLStr = "Delete from PanelInfo Where PanelID>=0"
        cnt.CommandText = SQLStr
        Dim InsertFailed As Boolean = False
        Try
            cnt.ExecuteNonQuery()
        Catch
            MyConnection.Close()
            Return False
        End Try

        For i = 0 To mPanelCount - 1
            SQLStr = "Insert into PanelInfo(SN,PanelID,AVInput,VGAInput,DVIInput,AVOutput,VGAOutput,DVIOutput,AVSplit,VGASplit,DVISplit,HorSplit,VerSplit,DPSplit,Description)"
            ' SN is the array index, so LoadPanel's ORDER BY SN gives back the in-memory order.
            ' PanelID comes from each entry's ID.
            SQLStr = SQLStr & " VALUES (" & i & "," & mPanels(i).ID & "," & mPanels(i).AVInput & "," & mPanels(i).VGAInput & ","
            SQLStr = SQLStr & mPanels(i).DVIInput & "," & mPanels(i).AVOutput & "," & mPanels(i).VGAOutput & "," & mPanels(i).DVIOutput _
                         & "," & mPanels(i).AVSplit & "," & mPanels(i).VGASplit & "," & mPanels(i).DVISplit _
                         & "," & mPanels(i).HorSplit & "," & mPanels(i).VerSplit & "," & mPanels(i).DPSplit _
                         & ",?" _
                         & ")"
            cnt.CommandText = SQLStr
            cnt.Parameters.Clear()
            ' Description is the single positional parameter. Nothing is sent as an empty string.
            cnt.Parameters.AddWithValue("@Description", If(mPanels(i).Description, ""))
            Try
                cnt.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
                InsertFailed = True
            End Try
        Next
        MyConnection.Close()
        Return Not InsertFailed
    End Function

    ''' <summary>
    ''' Setting PanelCount reallocates mPanels without Preserve, which clears every panel and leaves
    ''' PanelCount+1 default elements. Values of 255 or more are ignored and leave both the count
    ''' and the array unchanged.
    ''' </summary>
    Public Property PanelCount() As Integer
        Get
            Return mPanelCount
        End Get
        Set(Value As Integer)
            If Value < 255 Then
                mPanelCount = Value
                ReDim mPanels(mPanelCount)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Copies the buffered ID, inputs and split values into the entry at cIndex. The three output
    ''' fields and Description are not copied, so they keep their current values. It returns False
    ''' when cIndex is not below PanelCount.
    ''' </summary>
    Public Function ModifyPanel(ByVal cIndex As Integer) As Boolean
        If cIndex < mPanelCount Then
            With mPanels(cIndex)
                .AVInput = mAVInput
                .AVSplit = mAVSplit
                .DVIInput = mDVIInput
                .DVISplit = mDVISplit
                .HorSplit = mHorSplit
                .ID = mID
                .VerSplit = mVerSplit
                .VGAInput = mVGAInput
                .VGASplit = mVGASplit
                .DPSplit = mDPSplit
            End With
        Else
            Return False
        End If
        Return True
    End Function

    Public Function DelPanel(ByVal cIndex As Integer) As Boolean
        If cIndex < mPanelCount Then
            ' Moves each later entry down one place, reading the spare element at index PanelCount
            ' on the last step. For example, with 3 panels and cIndex 1, p1=p2 and p2=the spare.
            For cIndex = cIndex To mPanelCount - 1
                mPanels(cIndex) = mPanels(cIndex + 1)
            Next
            ' Only the count drops here; the array keeps its size, so the element past the new
            ' count stays allocated.
            mPanelCount -= 1
        Else
            Return False
        End If
        Return True

    End Function

    Public Sub New()
        mPanelCount = 0
    End Sub
End Class

Public Class ClassSerial
    ''' <summary>
    ''' Upper bound 2 gives three elements, but loading and saving use only indexes 0 and 1.
    ''' </summary>
    Public Serial(2) As StrSerial
    Dim SQLStr As String
    Sub New()
    End Sub
    Public Function LoadSerial() As Boolean
        Dim i As Integer
        SQLStr = "Select * From Serial order by ID"
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Serial连接", MsgBoxStyle.Critical)
            Return False
        End Try

        Dim MyOleCommand As New OleDbCommand(SQLStr, MyConnection)
        Dim MyOleDataReader As OleDb.OleDbDataReader
        MyOleDataReader = MyOleCommand.ExecuteReader()
        i = 0

        While MyOleDataReader.Read()
            ' Reading stops after two rows, so any further rows are skipped and Serial(2) is never
            ' filled from the table.
            If i > 1 Then Exit While
            Serial(i).strName = CStr(MyOleDataReader("Port"))
            Serial(i).DataBit = CInt(MyOleDataReader("DataBit"))
            Serial(i).BaudRate = CInt(MyOleDataReader("BaudRate"))
            Serial(i).StartBit = CInt(MyOleDataReader("StartBit"))
            Serial(i).StopBit = CInt(MyOleDataReader("StopBit"))
            Serial(i).Parity = CInt(MyOleDataReader("ParityBit"))
            i = i + 1
        End While
        MyOleDataReader.Close()
        MyConnection.Close()
        Return True
    End Function

    ''' <summary>
    ''' Deletes all Serial rows with ID&gt;=0 and then inserts one row per port.
    ''' </summary>
    Public Function SaveSerial() As Boolean
        Dim i As Integer
        Dim cnt As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("载入Serial连接", MsgBoxStyle.Critical)
            Return False
        End Try
        cnt.Connection = MyConnection
        SQLStr = "Delete from Serial Where ID>=0"
        cnt.CommandText = SQLStr
        Dim InsertFailed As Boolean = False
        Try
            cnt.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
            MyConnection.Close()
            Return False
        End Try

        ' UBound(Serial) is 2, so this writes IDs 0 and 1. That matches the two rows LoadSerial
        ' reads.
        For i = 0 To UBound(Serial) - 1
            SQLStr = "Insert into Serial(ID,DataBit,StartBit,StopBit,BaudRate,ParityBit,Port)"
            ' The port name goes in through the single ? parameter, and the numeric settings are
            ' joined into the SQL text in the column order listed above.
            SQLStr = SQLStr & " VALUES (" & i & "," & Serial(i).DataBit & "," & Serial(i).StartBit & "," & Serial(i).StopBit & "," & Serial(i).BaudRate & "," & Serial(i).Parity & ",?)"
            cnt.CommandText = SQLStr
            cnt.Parameters.Clear()
            cnt.Parameters.AddWithValue("@Port", If(Serial(i).strName, ""))
            Try
                cnt.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
                InsertFailed = True
            End Try
        Next
        MyConnection.Close()
        Return Not InsertFailed
    End Function

End Class
