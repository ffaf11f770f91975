' Stand-in for the video matrix: reads a matrix definition (.arr) so the stand-in can split the matrix's template frames and check their checksums.
''' <summary>
''' The byte templates of one matrix definition, read in the order ClassArray.LoadArray reads them
''' (ClassArray.vb:10-77). Built-in protocols and text commands are split by the fixed families.
''' </summary>
Friend Class MatrixTemplates
    Private ReadOnly Kinds As New List(Of String)
    Private ReadOnly Texts As New List(Of String)
    Private ReadOnly Id, CsStartBit, CsEndBit, CalValue, CsSum, Method As Integer
    Private ReadOnly FixCs, CsWord, CsStart As Boolean

    Public Sub New(ByVal path As String)
        Using r As New BinaryReader(File.OpenRead(path))
            r.ReadInt32() : r.ReadInt32() : r.ReadString()          ' version, type, name
            For i = 1 To 4 : r.ReadInt32() : Next                  ' inputs, outputs, input and output masks
            For i = 1 To 4 : r.ReadBoolean() : Next                ' input/output start, input/output bit
            FixCs = r.ReadBoolean()
            Id = r.ReadInt32()
            r.ReadInt32()                                           ' switch delay
            Dim byteCmd = r.ReadInt32() = 1
            r.ReadBoolean()                                         ' fixed size
            Dim sw2 = r.ReadString()
            r.ReadString()                                          ' split 2, never sent
            Dim sw = r.ReadString()
            Dim split = r.ReadString()
            CsStartBit = r.ReadInt32() : CsEndBit = r.ReadInt32() : CalValue = r.ReadInt32() : CsSum = r.ReadInt32()
            Dim bySystem = r.ReadBoolean()
            Dim save = r.ReadString()
            Dim load = r.ReadString()
            For i = 1 To 3 : r.ReadString() : Next
            CsWord = r.ReadBoolean()
            r.ReadBoolean()                                         ' input redirect
            CsStart = r.ReadBoolean()
            Dim bcd = r.ReadBoolean()
            r.ReadBoolean() : r.ReadInt32() : r.ReadInt32()          ' word mask, length start and end
            Method = r.ReadInt32()
            If bySystem OrElse Not byteCmd Then Return
            ' BCD inputs and outputs change the switch frame length from frame to frame; not split.
            If Not bcd Then
                Add("switch", sw)
                Add("switch2", sw2)
            End If
            Add("split", split)
            Add("save", save)
            Add("load", load)
        End Using
    End Sub

    Private Sub Add(ByVal kind As String, ByVal text As String)
        If text Is Nothing OrElse text.Trim() = "" OrElse text = "Dummy" Then Return
        ' A template with no fixed byte would match anything.
        Dim t = Expand(kind, text, 1)
        Dim v As Integer
        If Not t.Any(Function(x) Fixed(kind, x, v)) Then Return
        Kinds.Add(kind)
        Texts.Add(text)
    End Sub

    ''' <summary>
    ''' One token per frame byte. A split template's group between two %R is repeated k times, built
    ''' the way ExecuteSplitByteCmd buffers it: literals joined with no space, %IL kept as %IH
    ''' (ClassArray.vb:713-790).
    ''' </summary>
    Private Function Expand(ByVal kind As String, ByVal text As String, ByVal k As Integer) As List(Of String)
        Dim out As New List(Of String)
        Dim grp As String = Nothing
        For Each t In text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If kind = "split" AndAlso t = "%R" Then
                If grp Is Nothing Then
                    grp = ""
                Else
                    For i = 1 To k
                        out.AddRange(grp.Trim().Split(" "c))
                    Next
                    grp = Nothing
                End If
            ElseIf grp IsNot Nothing Then
                If Not t.StartsWith("%") Then
                    grp &= t
                ElseIf t = "%IL" Then
                    grp &= "%IH "
                ElseIf t = "%IH" OrElse t = "%I" OrElse t = "%O" Then
                    grp &= t & " "
                End If
            Else
                out.Add(t)
                ' A word checksum takes two bytes (ClassArray.vb:269, 345).
                If t = "%C" AndAlso CsWord AndAlso kind.StartsWith("switch") Then out.Add("%C2")
            End If
        Next
        Return out
    End Function

    ''' <summary>A byte the template fixes: a hex literal, or %D (the matrix ID) in the switch frames.</summary>
    Private Function Fixed(ByVal kind As String, ByVal token As String, ByRef v As Integer) As Boolean
        If token = "%D" AndAlso kind.StartsWith("switch") Then
            v = Id And 255
            Return True
        End If
        If token.StartsWith("%") Then Return False
        Try
            v = Convert.ToInt32(token, 16)
            Return v >= 0 AndAlso v <= 255
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function Fits(ByVal kind As String, ByVal t As List(Of String), ByVal b As List(Of Byte), ByVal count As Integer) As Boolean
        Dim v As Integer
        For i = 0 To count - 1
            If Fixed(kind, t(i), v) AndAlso b(i) <> v Then Return False
        Next
        Return True
    End Function

    ''' <summary>The %C byte as ClassArray computes it for this kind of frame.</summary>
    Private Function CheckCs(ByVal kind As String, ByVal t As List(Of String), ByVal b As List(Of Byte)) As String
        Dim p = t.IndexOf("%C")
        If p < 0 Then Return "none"
        Dim n = t.Count
        ' Only the switch frames can use XOR: method 1 for the first frame, any method but 0 for
        ' the second (ClassArray.vb:454, 568-592).
        Dim useXor = (kind = "switch" AndAlso Method = 1) OrElse (kind = "switch2" AndAlso Method <> 0)
        Dim j = 0
        For q = Math.Max(0, CsStartBit - 1) To Math.Min(n, n - CsEndBit) - 1
            j = If(useXor, j Xor b(q), j + b(q))
        Next
        If Not useXor Then
            j = j And CalValue
            If FixCs Then
                j = If(CsSum = 0, 256, CsSum) - j
                If j = 256 Then j = 0
            End If
            If kind = "switch" AndAlso CsStart AndAlso j = b(0) Then j = 256 - b(0)
        End If
        Dim ok = b(p) = (j And 255)
        If kind = "switch" AndAlso p + 1 < n AndAlso t(p + 1) = "%C2" Then ok = ok AndAlso b(p + 1) = ((j >> 8) And 255)
        Return If(ok, "ok", "bad")
    End Function

    ''' <summary>The length of the template frame at the start of b, 0 to wait for more bytes, -1 when none fits.</summary>
    Public Function Match(ByVal b As List(Of Byte), ByVal final As Boolean, ByRef fam As String, ByRef cs As String) As Integer
        For i = 0 To Kinds.Count - 1
            Dim kind = Kinds(i)
            Dim v As Integer
            If kind = "split" Then
                ' The number of outputs is not in the frame, so a split frame is taken whole once
                ' the line goes quiet.
                Dim first = Expand(kind, Texts(i), 1)
                If Not final Then
                    If Fixed(kind, first(0), v) AndAlso b(0) = v Then
                        fam = "matrix-split"
                        Return 0
                    End If
                    Continue For
                End If
                Dim found = -1
                For k = 1 To 255
                    Dim t = Expand(kind, Texts(i), k)
                    If t.Count > b.Count Then Exit For
                    If Fits(kind, t, b, t.Count) Then
                        Dim c = CheckCs(kind, t, b)
                        If found < 0 OrElse c <> "bad" Then
                            found = t.Count
                            cs = c
                        End If
                        If c <> "bad" Then Exit For
                    End If
                Next
                If found > 0 Then
                    fam = "matrix-split"
                    Return found
                End If
            Else
                Dim t = Expand(kind, Texts(i), 0)
                If Not Fits(kind, t, b, Math.Min(t.Count, b.Count)) Then Continue For
                fam = "matrix-" & kind
                If b.Count < t.Count Then Return If(final, -1, 0)
                cs = CheckCs(kind, t, b)
                Return t.Count
            End If
        Next
        Return -1
    End Function
End Class
