''' <summary>
''' Holds the settings of up to five output arrays, indexed by enumArrayType, and turns a routing
''' request into device commands built from each array's templates. A request is a byte array: its
''' first two bytes give the input number, low byte first, and the remaining bytes give the outputs.
''' ExecuteArrayCommand and ReadWriteScene pass the request to a builder. The builder expands the
''' templates into the shared buffers bDataSend2, bDataSend1 or sDataSend2 and adds lengths and
''' checksums. It then sends through ModuleGlobal.WritePortByte or WritePortStr, echoes to FrmDebug
''' and pauses ArraySwithDelay milliseconds. LoadArray and SaveArray persist only the ArrayLighting
''' slot, in a fixed field order.
''' </summary>
Public Class ClassArray
    ''' <summary>
    ''' Five slots, 0 through 4, addressed by enumArrayType values. The constructor, LoadArray and
    ''' SaveArray touch only the ArrayLighting slot, while every Execute and scene method reads
    ''' whichever slot the caller names.
    ''' </summary>
    Public ArrayInfo(4) As strArray
    ''' <summary>
    ''' Fills the ArrayLighting slot from mFileName and returns True. When the file does not exist
    ''' it returns False and leaves every field unchanged. Fields are read by position, so this
    ''' sequence must stay identical to the write sequence in SaveArray. A file shorter than the
    ''' expected layout makes a Read call raise an EndOfStreamException.
    ''' </summary>
    Public Function LoadArray(ByVal mFileName As String) As Boolean

        If System.IO.File.Exists(mFileName) = True Then
            ' BinaryReader reads each Int32 and Boolean in a fixed width and each string as a
            ' length-prefixed value, which is the encoding BinaryWriter.Write produces in
            ' SaveArray.
            Dim Reader As New System.IO.BinaryReader(System.IO.File.Open(mFileName, IO.FileMode.Open))

            With ArrayInfo(enumArrayType.ArrayLighting)
                .mVersion = Reader.ReadInt32
                .ArrayType = Reader.ReadInt32
                .ArrayName = Reader.ReadString
                .ArrayInput = Reader.ReadInt32
                .ArrayOutput = Reader.ReadInt32
                .ArrayInputAnd = Reader.ReadInt32
                ' ArrayInputWord and ArrayOutputWord are not stored in the file but derived from
                ' the masks. A mask such as &HFFFF (65535) sets the flag, while &HFF (255) leaves
                ' the flag as it was.
                If .ArrayInputAnd > 255 Then
                    .ArrayInputWord = True
                End If
                .ArrayOutputAnd = Reader.ReadInt32
                If .ArrayOutputAnd > 255 Then
                    .ArrayOutputWord = True
                End If
                ' The Start flags mark one-based numbering: the builders subtract 1 from input or
                ' output numbers when they are set. ArrayInputBit and ArrayOutputBit choose the
                ' mask form used for %IH.
                .ArrayInputStart = Reader.ReadBoolean
                .ArrayOutputStart = Reader.ReadBoolean
                .ArrayInputBit = Reader.ReadBoolean
                .ArrayOutputBit = Reader.ReadBoolean
                .ArrayFixCSSum = Reader.ReadBoolean
                ' ArrayID is the byte that %D inserts. ArraySwithDelay is the pause in
                ' milliseconds after each frame is sent. ArrayCommandType selects the byte
                ' builders or the text builders.
                .ArrayID = Reader.ReadInt32
                .ArraySwithDelay = Reader.ReadInt32
                .ArrayCommandType = Reader.ReadInt32
                .ArrayFixSize = Reader.ReadBoolean
                ' ArraySwitchCmd2 supplies the optional second frame sent per output by the byte
                ' switch builder. ArraySwitchCmd and ArraySplitCmd are the main templates that
                ' ExecuteArrayCommand chooses between.
                .ArraySwitchCmd2 = Reader.ReadString
                .ArraySplitCmd2 = Reader.ReadString
                .ArraySwitchCmd = Reader.ReadString
                .ArraySplitCmd = Reader.ReadString
                ' Checksum settings: ArrayCSStartBit is the one-based first byte of the range, and
                ' ArrayCSEndBit is the count of trailing bytes left out of it. ArrayCSCalValue is
                ' the mask applied to the sum, and ArrayCSSum is the base the sum is subtracted
                ' from when ArrayFixCSSum is set.
                .ArrayCSStartBit = Reader.ReadInt32
                .ArrayCSEndBit = Reader.ReadInt32
                .ArrayCSCalValue = Reader.ReadInt32
                .ArrayCSSum = Reader.ReadInt32
                ' When ArrayDefinedBySystem is True, the templates are ignored and
                ' ExecuteArrayCommand picks a built-in protocol by ArrayName.
                .ArrayDefinedBySystem = Reader.ReadBoolean
                ' Scene templates used by ReadWriteScene. The value "Dummy" makes both scene
                ' builders stop without sending anything.
                .ArraySaveScene = Reader.ReadString
                .ArrayLoadScene = Reader.ReadString
                .ArrayStrDummy3 = Reader.ReadString
                .ArrayStrDummy4 = Reader.ReadString
                .ArrayStrDummy5 = Reader.ReadString
                ' ArrayCSWord makes the switch byte builder reserve and fill a two-byte checksum.
                ' ArrayInOutBCD writes inputs and outputs as one byte per decimal digit.
                ' ArrayInputOutputWordAnd makes %IH and %IL divide by the input mask instead of
                ' masking with it.
                .ArrayCSWord = Reader.ReadBoolean
                .ArrayInputRedirect = Reader.ReadBoolean
                .ArrayCSStart = Reader.ReadBoolean
                .ArrayInOutBCD = Reader.ReadBoolean
                .ArrayInputOutputWordAnd = Reader.ReadBoolean
                ' ArrayLengthStart and ArrayLengthEnd are subtracted from the frame size when a %L
                ' length byte is filled. ArrayCSMethod 0 selects an additive checksum and 1 an XOR
                ' checksum in the switch byte builder.
                .ArrayLengthStart = Reader.ReadInt32
                .ArrayLengthEnd = Reader.ReadInt32
                .ArrayCSMethod = Reader.ReadInt32
                .ArrayIntDummy4 = Reader.ReadInt32
                .ArrayIntDummy5 = Reader.ReadInt32
            End With

            ' Closing the reader also closes the FileStream it wraps, which releases the file so a
            ' later SaveArray can open it.
            Reader.Close()
            Return True

        Else
            Return False

        End If

    End Function
    ''' <summary>
    ''' Writes the ArrayLighting slot in exactly the order LoadArray reads it, then writes a
    ''' companion text file. Returns True whenever no exception is raised along the way.
    ''' </summary>
    Public Function SaveArray(ByVal mFileName As String) As Boolean
        ' OpenOrCreate creates the file when it is missing; otherwise writing starts at the
        ' beginning of the existing file.
        Dim dWriter As New System.IO.BinaryWriter(System.IO.File.Open(mFileName, IO.FileMode.OpenOrCreate))

        With dWriter
            ' Each Write overload is picked by the field's declared type. Changing a field's type
            ' therefore changes its width on disk and the positions of every field after it.
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).mVersion)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayType)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayName)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInput)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayOutput)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInputAnd)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayOutputAnd)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInputStart)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayOutputStart)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInputBit)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayOutputBit)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayFixCSSum)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayID)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySwithDelay)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCommandType)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayFixSize)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySwitchCmd2)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySplitCmd2)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySwitchCmd)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySplitCmd)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSStartBit)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSEndBit)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSCalValue)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSSum)
            dWriter.Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayDefinedBySystem)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArraySaveScene)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayLoadScene)
            ' From ArrayStrDummy3 onward, every field gets a value in the constructor, so a
            ' SaveArray made before any LoadArray still writes those values.
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayStrDummy3)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayStrDummy4)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayStrDummy5)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSWord)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInputRedirect)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSStart)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInOutBCD)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayInputOutputWordAnd)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayLengthStart)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayLengthEnd)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayCSMethod)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayIntDummy4)
            .Write(ArrayInfo(enumArrayType.ArrayLighting).ArrayIntDummy5)
        End With


        ' Closing the writer flushes its buffered bytes and closes the underlying stream.
        dWriter.Close()
        Dim mDesFile As String
        Dim I As Integer
        ' The companion name replaces the last three characters, so "lights.arr" becomes
        ' "lights.des". A name shorter than three characters gives Left a negative length, which
        ' raises an ArgumentException.
        mDesFile = Left(mFileName, Len(mFileName) - 3) & "des"
        ' This StreamWriter constructor overwrites any existing companion file.
        Dim mWriter As New System.IO.StreamWriter(mDesFile)
        For I = 1 To ArrayInfo(enumArrayType.ArrayLighting).ArrayInput
            mWriter.WriteLine(I)
        Next
        mWriter.Close()
        Return True

    End Function
    ''' <summary>
    ''' For each output byte, SendData(2) through SendData(cLength - 1), sends a frame built from
    ''' ArraySwitchCmd into bDataSend2. When ArraySwitchCmd2 is not empty, it also sends a second
    ''' frame built from that template into bDataSend1. Both templates are expanded once with the
    ''' input filled in. Each output then rewrites only the %O slot, recomputes the %C checksum and
    ''' sends, so all other bytes keep their expanded values. In BCD mode an output takes a variable
    ''' number of digit bytes, so the frame is saved, shifted and restored around each send.
    ''' </summary>
    Private Sub ExecuteSwitchByteCmd(ByVal SendData() As Byte, ByVal cLength As Integer, ByVal ArrayType As enumArrayType)
        ' Holds a copy of a frame taken before BCD digits shift its tail. Its 256 bytes bound the
        ' template length.
        Dim SendDataBack(255) As Byte
        Dim I, J As Integer
        Dim dStart As Integer
        Dim mLightPos As Integer
        Dim bType As String
        Dim mCSPos As Integer
        Dim mIHPos As Integer
        Dim mILPos As Integer
        Dim mOPos As Integer
        Dim mRPos As Integer
        Dim mLenghtPos As Integer
        Dim mBackOPos As Integer
        Dim mBackRPos As Integer
        Dim mCSStart As Integer
        Dim mCSEnd As Integer
        Dim I1, I2 As Integer
        Dim mStr As String
        Dim mPos As Integer
        Dim bCSHasOutput As Boolean
        Dim bCSHasInputr As Boolean
        Dim mRedirectValue As Integer
        ' A position of -1 means the matching token was absent. mOPos is the write cursor into
        ' bDataSend2 and grows by at least one per token.
        mOPos = 0
        mILPos = -1
        mBackOPos = -1
        mLightPos = 0
        mLenghtPos = -1
        mBackRPos = -1

        ' The input number is little-endian in the first two request bytes: SendData(0)=5 and
        ' SendData(1)=1 give 1*256+5 = 261.
        mRedirectValue = SendData(1)
        mRedirectValue = mRedirectValue * 256 + SendData(0)

        With ArrayInfo(ArrayType)
            mStr = .ArraySwitchCmd
            ' A one-based input is made zero-based here, before any placeholder reads
            ' mRedirectValue.
            If .ArrayInputStart = True Then
                mRedirectValue = mRedirectValue - 1
            End If
        End With

        Do
            ' Tokens are cut at each space, and only the final token passes through Trim, which
            ' strips its leading and trailing spaces. The loop ends once the remaining string is
            ' empty.
            mPos = InStr(mStr, " ", CompareMethod.Text)
            If mPos > 0 Then
                bType = Left(mStr, mPos - 1)
                mStr = Mid(mStr, mPos + 1)
            Else
                bType = Trim(mStr)
                mStr = ""
            End If


            ' Any token not starting with % is a hex byte, so "AA" is stored as CInt("&hAA") =
            ' 170.
            If Left(bType, 1) <> "%" Then
                bDataSend2(mOPos) = CInt("&h" & bType)
            Else
                Select Case bType
                    ' %IH writes the high part of the input. With ArrayInputOutputWordAnd the mask
                    ' acts as a divisor (261 \ 100 = 2). With ArrayInputBit the shift binds
                    ' tighter than And, giving value And (mask >> 8). Otherwise the result is (261
                    ' And &HFFFF) >> 8 = 1.
                    Case "%IH"
                        If ArrayInfo(ArrayType).ArrayInputOutputWordAnd = True Then
                            bDataSend2(mOPos) = mRedirectValue \ ArrayInfo(ArrayType).ArrayInputAnd
                        Else
                            If ArrayInfo(ArrayType).ArrayInputBit = True Then
                                bDataSend2(mOPos) = mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd >> 8
                            Else
                                bDataSend2(mOPos) = (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) >> 8
                            End If
                        End If
                    ' %IL writes the low part. With ArrayInputOutputWordAnd it is the remainder
                    ' after dividing by the mask (261 - 2*100 = 61); otherwise it is value And
                    ' mask, so 261 And &HFF = 5.
                    Case "%IL"
                        If ArrayInfo(ArrayType).ArrayInputOutputWordAnd = True Then
                            bDataSend2(mOPos) = mRedirectValue - (mRedirectValue \ ArrayInfo(ArrayType).ArrayInputAnd) * ArrayInfo(ArrayType).ArrayInputAnd
                        Else
                            bDataSend2(mOPos) = mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd
                        End If

                    Case "%I"
                        If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                            bDataSend2(mOPos) = SendData(0) And ArrayInfo(ArrayType).ArrayInputAnd
                            If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                bDataSend2(mOPos) = bDataSend2(mOPos) - 1
                            End If
                        Else
                            ' BCD spreads the decimal digits of the input over one byte each and
                            ' moves the cursor past the extra bytes. Input 123 gives 1, 2, 3 in
                            ' three bytes, 45 gives 4, 5, and 7 gives a single byte 7.
                            If mRedirectValue >= 100 Then
                                bDataSend2(mOPos) = mRedirectValue \ 100
                                mOPos = mOPos + 1
                                bDataSend2(mOPos) = (mRedirectValue - bDataSend2(mOPos - 1) * 100) \ 10
                                mOPos = mOPos + 1
                                bDataSend2(mOPos) = mRedirectValue Mod 10
                            Else
                                If mRedirectValue >= 10 Then
                                    bDataSend2(mOPos) = mRedirectValue \ 10
                                    mOPos = mOPos + 1
                                    bDataSend2(mOPos) = mRedirectValue Mod 10
                                Else
                                    bDataSend2(mOPos) = mRedirectValue Mod 10
                                End If
                            End If
                        End If
                    ' %O only reserves the output slot. Its position is kept twice because
                    ' mBackOPos moves while BCD digits are written, while mIHPos keeps the start
                    ' so the cursor can be reset for the next output.
                    Case "%O"
                        mBackOPos = mOPos
                        mIHPos = mOPos
                    ' %D inserts the array's ArrayID as a byte.
                    Case "%D"
                        bDataSend2(mOPos) = ArrayInfo(ArrayType).ArrayID
                    ' %L reserves the length byte, which is filled in after both templates have
                    ' been expanded.
                    Case "%L"
                        mLenghtPos = mOPos
                    ' %C reserves the checksum slot. It takes two bytes, low byte first, when
                    ' ArrayCSWord is set.
                    Case "%C"
                        bCSHasOutput = True
                        mCSPos = mOPos
                        If ArrayInfo(ArrayType).ArrayCSWord = True Then mOPos = mOPos + 1
                End Select
            End If
            mOPos = mOPos + 1
        Loop Until mStr = ""
        ' I1 is the byte count of the first frame and is the length passed to WritePortByte.
        I1 = mOPos
        ' The checksum range is converted to zero-based, end-exclusive bounds. With an 8-byte
        ' frame, ArrayCSStartBit 2 and ArrayCSEndBit 2, bytes 1 to 5 are summed.
        If bCSHasOutput = True Then
            mCSStart = ArrayInfo(ArrayType).ArrayCSStartBit - 1
            mCSEnd = mOPos - ArrayInfo(ArrayType).ArrayCSEndBit
        End If

        With ArrayInfo(ArrayType)
            ' The second template is expanded with the same token rules into bDataSend1, using
            ' mRPos as its cursor, with two differences. Here %IH has no division form, and %IL
            ' also subtracts 1 when ArrayInputStart is set.
            If .ArraySwitchCmd2 <> "" Then
                mStr = .ArraySwitchCmd2
                mRPos = 0
                Do
                    mPos = InStr(mStr, " ", CompareMethod.Text)
                    If mPos > 0 Then
                        bType = Left(mStr, mPos - 1)
                        mStr = Mid(mStr, mPos + 1)
                    Else
                        bType = Trim(mStr)
                        mStr = ""
                    End If
                    If Left(bType, 1) <> "%" Then
                        bDataSend1(mRPos) = CInt("&h" & bType)
                    Else
                        Select Case bType
                            Case "%IH"
                                If ArrayInfo(ArrayType).ArrayInputBit = True Then
                                    bDataSend1(mRPos) = mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd >> 8
                                Else
                                    bDataSend1(mRPos) = (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) >> 8
                                End If
                            Case "%IL"
                                bDataSend1(mRPos) = (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                    bDataSend1(mRPos) = bDataSend1(mRPos) - 1
                                End If
                            Case "%I"
                                If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                                    bDataSend1(mRPos) = SendData(0) And ArrayInfo(ArrayType).ArrayInputAnd
                                    If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                        bDataSend1(mRPos) = bDataSend1(mRPos) - 1
                                    End If
                                Else
                                    If mRedirectValue >= 100 Then
                                        bDataSend1(mRPos) = mRedirectValue \ 100
                                        mRPos = mRPos + 1
                                        bDataSend1(mRPos) = (mRedirectValue - bDataSend1(mRPos - 1) * 100) \ 10
                                        mRPos = mRPos + 1
                                        bDataSend1(mRPos) = mRedirectValue Mod 10
                                    Else
                                        If mRedirectValue >= 10 Then
                                            bDataSend1(mRPos) = mRedirectValue \ 10
                                            mRPos = mRPos + 1
                                            bDataSend1(mRPos) = mRedirectValue Mod 10
                                        Else
                                            bDataSend1(mRPos) = mRedirectValue Mod 10
                                        End If
                                    End If
                                End If
                            ' For %O in the second template, dStart keeps the slot start while
                            ' mILPos is moved by BCD digits.
                            Case "%O"
                                mILPos = mRPos
                                dStart = mRPos
                            Case "%L"
                                I2 = mRPos
                            Case "%D"
                                bDataSend1(mRPos) = ArrayInfo(ArrayType).ArrayID
                            ' %C here records the second frame's checksum slot in mLightPos.
                            Case "%C"
                                mLightPos = mRPos
                                bCSHasInputr = True
                                If ArrayInfo(ArrayType).ArrayCSWord = True Then mRPos = mRPos + 1
                        End Select
                    End If
                    mRPos = mRPos + 1
                Loop Until mStr = ""
                ' I2 is set to the byte count of the second frame and is the length sent for it.
                I2 = mRPos
            End If
            ' When the second template carries %C, the range bounds are recomputed from that
            ' frame's length, replacing the values computed after the first template.
            If bCSHasInputr = True Then
                mCSStart = ArrayInfo(ArrayType).ArrayCSStartBit - 1
                mCSEnd = mRPos - ArrayInfo(ArrayType).ArrayCSEndBit
            End If
            ' The length byte is the frame size minus ArrayLengthStart and ArrayLengthEnd, plus 2.
            ' For example, a 10-byte frame with values 2 and 1 gives 9.
            If mLenghtPos > 0 Then
                bDataSend2(mLenghtPos) = I1 - .ArrayLengthStart - .ArrayLengthEnd + 2
            End If
            If mBackRPos > 0 Then
                bDataSend1(mBackRPos) = I2 - .ArrayLengthStart - .ArrayLengthEnd + 2
            End If

            ' Each remaining request byte is one output. With cLength 4 the outputs are
            ' SendData(2) and SendData(3), so two rounds of frames are sent.
            For dLoop As Integer = 2 To cLength - 1
                If bCSHasOutput = True Then
                    J = 0
                    If mBackOPos >= 0 Then
                        ' For a non-BCD output, the masked output byte goes into the %O slot, less
                        ' 1 when ArrayOutputStart marks one-based numbering, so output 3 becomes
                        ' 2.
                        If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                            bDataSend2(mBackOPos) = SendData(dLoop) And .ArrayOutputAnd
                            If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                                bDataSend2(mBackOPos) = bDataSend2(mBackOPos) - 1
                            End If
                        Else
                            ' For a BCD output, the expanded frame is copied into SendDataBack and
                            ' the digits are written from the %O position. The saved bytes that
                            ' followed the slot are then copied after the digits, and I1 grows by
                            ' the extra digits. Output 123 in the frame AA %O BB yields AA 01 02
                            ' 03 BB, with I1 going from 3 to 5.
                            For I = 0 To mOPos - 1
                                SendDataBack(I) = bDataSend2(I)
                            Next
                            mBackOPos = mIHPos

                            If SendData(dLoop) >= 100 Then
                                bDataSend2(mBackOPos) = SendData(dLoop) \ 100
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = (SendData(dLoop) - bDataSend2(mBackOPos - 1) * 100) \ 10
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = SendData(dLoop) Mod 10
                                I1 = I1 + 2
                            Else
                                If SendData(dLoop) >= 10 Then
                                    bDataSend2(mBackOPos) = SendData(dLoop) \ 10
                                    mBackOPos = mBackOPos + 1
                                    bDataSend2(mBackOPos) = SendData(dLoop) Mod 10
                                    I1 = I1 + 1
                                Else
                                    bDataSend2(mBackOPos) = SendData(dLoop)
                                End If
                            End If

                            For I = mIHPos + 1 To mOPos - 1
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = SendDataBack(I)
                            Next
                        End If

                    End If

                    ' ArrayCSMethod 0 is an additive checksum over the range, masked with
                    ' ArrayCSCalValue. For a one-byte checksum, CByte raises an OverflowException
                    ' if the mask lets more than 255 through.
                    If ArrayInfo(ArrayType).ArrayCSMethod = 0 Then
                        J = 0
                        For I = mCSStart To mCSEnd - 1
                            J = J + bDataSend2(I)
                        Next
                        If ArrayInfo(ArrayType).ArrayCSWord = False Then
                            J = CByte(J And .ArrayCSCalValue)
                        Else
                            J = J And .ArrayCSCalValue
                        End If
                        ' With ArrayFixCSSum the stored value is the complement to 256 or to
                        ' ArrayCSSum. A masked sum of &H34 (52) becomes 256 - 52 = 204 (&HCC), and
                        ' a sum of 0 becomes 256, which is folded back to 0.
                        If ArrayInfo(ArrayType).ArrayFixCSSum = True Then
                            If ArrayInfo(ArrayType).ArrayCSSum = 0 Then
                                J = 256 - J
                            Else
                                J = ArrayInfo(ArrayType).ArrayCSSum - J
                            End If
                            If J = 256 Then
                                J = 0
                            End If
                        End If
                        ' With ArrayCSStart, a checksum equal to the first frame byte is replaced
                        ' by 256 minus that byte, so if both are 5 the stored value is 251.
                        If ArrayInfo(ArrayType).ArrayCSStart = True Then
                            If J = bDataSend2(0) Then
                                J = 256 - bDataSend2(0)
                            End If
                        End If
                        ' A word checksum is split across two bytes, with the low part at mCSPos
                        ' and J >> 8 in the byte after it.
                        If ArrayInfo(ArrayType).ArrayCSWord = False Then
                            bDataSend2(mCSPos) = J
                        Else
                            bDataSend2(mCSPos) = J
                            bDataSend2(mCSPos + 1) = J >> 8
                        End If
                    ElseIf ArrayInfo(ArrayType).ArrayCSMethod = 1 Then
                        ' ArrayCSMethod 1 XORs every byte of the range. Any other method value
                        ' leaves the checksum slot as it was expanded.
                        J = 0
                        For I = mCSStart To mCSEnd - 1
                            J = bDataSend2(I) Xor J
                        Next
                        bDataSend2(mCSPos) = J
                    End If
                Else
                    ' Without a checksum, only the output slot is rewritten, by the same non-BCD
                    ' and BCD rules as above.
                    If mBackOPos >= 0 Then
                        If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                            bDataSend2(mBackOPos) = SendData(dLoop) And .ArrayOutputAnd
                            If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                                bDataSend2(mBackOPos) = bDataSend2(mBackOPos) - 1
                            End If
                        Else
                            For I = 0 To mOPos - 1
                                SendDataBack(I) = bDataSend2(I)
                            Next
                            mBackOPos = mIHPos

                            If SendData(dLoop) >= 100 Then
                                bDataSend2(mBackOPos) = SendData(dLoop) \ 100
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = (SendData(dLoop) - bDataSend2(mBackOPos - 1) * 100) \ 10
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = SendData(dLoop) Mod 10
                                I1 = I1 + 2
                            Else
                                If SendData(dLoop) >= 10 Then
                                    bDataSend2(mBackOPos) = SendData(dLoop) \ 10
                                    mBackOPos = mBackOPos + 1
                                    bDataSend2(mBackOPos) = SendData(dLoop) Mod 10
                                    I1 = I1 + 1
                                Else
                                    bDataSend2(mBackOPos) = SendData(dLoop)
                                End If
                            End If
                            For I = mIHPos + 1 To mOPos - 1
                                mBackOPos = mBackOPos + 1
                                bDataSend2(mBackOPos) = SendDataBack(I)
                            Next
                        End If
                    End If
                End If
                ''''''''''''Ready to send now Check For USRSocket
                If ModuleGlobal.mSerial2.IsOpen = True Or (USRMode = 1 And USRSocket.Connected = True) Then ModuleGlobal.WritePortByte(1, bDataSend2, 0, I1)
                ' mStr is reused from template parsing to hold the debug text. The frame above is
                ' written only when ModuleGlobal.mSerial2 is open, or when USRMode is 1 and
                ' USRSocket is connected.
                mStr = ""

                ' Each byte is shown as two hex digits and a space, so 10 appears as "0A ".
                If FrmDebug.Visible = True Then
                    For I = 0 To I1 - 1
                        If bDataSend2(I) < 16 Then
                            mStr = mStr & "0" & Hex(bDataSend2(I)) & " "
                        Else
                            mStr = mStr & Hex(bDataSend2(I)) & " "
                        End If
                    Next
                End If

                ' The pause of ArraySwithDelay milliseconds blocks the calling thread before the
                ' next frame.
                System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)

                ' BCD mode restores the unexpanded frame and its length, so the next output starts
                ' again from the template layout.
                If ArrayInfo(ArrayType).ArrayInOutBCD = True Then
                    For I = 0 To mOPos - 1
                        bDataSend2(I) = SendDataBack(I)
                    Next
                    I1 = mOPos
                End If
                ' The second frame repeats the same steps on bDataSend1, using mILPos, dStart and
                ' I2. Its additive checksum is always one byte, and any ArrayCSMethod other than 0
                ' selects XOR.
                If ArrayInfo(ArrayType).ArraySwitchCmd2 <> "" Then
                    If bCSHasInputr = True Then
                        J = 0
                        If mILPos >= 0 Then
                            If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                                bDataSend1(mILPos) = SendData(dLoop) And .ArrayOutputAnd
                                If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                                    bDataSend1(mILPos) = bDataSend1(mILPos) - 1
                                End If
                            Else
                                For I = 0 To mRPos - 1
                                    SendDataBack(I) = bDataSend1(I)
                                Next
                                mILPos = dStart
                                If SendData(dLoop) >= 100 Then
                                    bDataSend1(mILPos) = SendData(dLoop) \ 100
                                    mILPos = mILPos + 1
                                    bDataSend1(mILPos) = (SendData(dLoop) - bDataSend1(mILPos - 1) * 100) \ 10
                                    mILPos = mILPos + 1
                                    bDataSend1(mILPos) = SendData(dLoop) Mod 10
                                    I2 = I2 + 2
                                Else
                                    If SendData(dLoop) >= 10 Then
                                        bDataSend1(mILPos) = SendData(dLoop) \ 10
                                        mILPos = mILPos + 1
                                        bDataSend1(mILPos) = SendData(dLoop) Mod 10
                                        I2 = I2 + 1
                                    Else
                                        bDataSend1(mILPos) = SendData(dLoop)
                                    End If
                                End If

                                For I = dStart + 1 To mRPos - 1
                                    mILPos = mILPos + 1
                                    bDataSend1(mILPos) = SendDataBack(I)
                                Next

                            End If
                        End If

                        If ArrayInfo(ArrayType).ArrayCSMethod = 0 Then
                            J = 0
                            For I = mCSStart To mCSEnd - 1
                                J = J + bDataSend1(I)
                            Next
                            J = CByte(J And .ArrayCSCalValue)
                            If ArrayInfo(ArrayType).ArrayFixCSSum = True Then
                                If ArrayInfo(ArrayType).ArrayCSSum = 0 Then
                                    J = 256 - J
                                Else
                                    J = ArrayInfo(ArrayType).ArrayCSSum - J
                                End If
                                If J = 256 Then
                                    J = 0
                                End If
                            End If
                            bDataSend1(mLightPos) = J
                        Else
                            J = 0
                            For I = mCSStart To mCSEnd - 1
                                J = J Xor bDataSend1(I)
                            Next
                            bDataSend1(mLightPos) = J
                        End If


                    ElseIf mILPos >= 0 Then
                        If ArrayInfo(ArrayType).ArrayInOutBCD = False Then
                            bDataSend1(mILPos) = SendData(dLoop) And .ArrayOutputAnd
                            If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                                bDataSend1(mILPos) = bDataSend1(mILPos) - 1
                            End If
                        Else
                            For I = 0 To mRPos - 1
                                SendDataBack(I) = bDataSend1(I)
                            Next
                            mILPos = dStart
                            If SendData(dLoop) >= 100 Then
                                bDataSend1(mILPos) = SendData(dLoop) \ 100
                                mILPos = mILPos + 1
                                bDataSend1(mILPos) = (SendData(dLoop) - bDataSend1(mILPos - 1) * 100) \ 10
                                mILPos = mILPos + 1
                                bDataSend1(mILPos) = SendData(dLoop) Mod 10
                                I2 = I2 + 2
                            Else
                                If SendData(dLoop) >= 10 Then
                                    bDataSend1(mILPos) = SendData(dLoop) \ 10
                                    mILPos = mILPos + 1
                                    bDataSend1(mILPos) = SendData(dLoop) Mod 10
                                    I2 = I2 + 1
                                Else
                                    bDataSend1(mILPos) = SendData(dLoop)
                                End If
                            End If

                            For I = dStart + 1 To mRPos - 1
                                mILPos = mILPos + 1
                                bDataSend1(mILPos) = SendDataBack(I)
                            Next
                        End If
                    End If

                    'Ready to send now Check Usrsocket
                    If ModuleGlobal.mSerial2.IsOpen = True Or (USRMode = 1 And USRSocket.Connected = True) Then ModuleGlobal.WritePortByte(1, bDataSend1, 0, I2)
                    ' A second pause follows the second frame, so each output costs two delays
                    ' when ArraySwitchCmd2 is set.
                    System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)

                    ' The second frame's hex text is appended to the first frame's, so one debug
                    ' line shows both frames.
                    If FrmDebug.Visible = True Then
                        For I = 0 To I2 - 1
                            If bDataSend1(I) < 16 Then
                                mStr = mStr & "0" & Hex(bDataSend1(I)) & " "
                            Else
                                mStr = mStr & Hex(bDataSend1(I)) & " "
                            End If
                        Next
                    End If

                End If

                ' FrmDebug receives the combined text in TxtSend and as a new ListReceive entry.
                If FrmDebug.Visible = True Then
                    FrmDebug.TxtSend.Text = mStr
                    FrmDebug.TxtSend.Refresh()
                    FrmDebug.ListReceive.Items.Add(mStr)
                    FrmDebug.ListReceive.Refresh()
                End If

                ' BCD mode puts back the saved second frame before the next output is processed.
                If ArrayInfo(ArrayType).ArrayInOutBCD = True Then
                    If mILPos >= 0 Then
                        For I = 0 To mRPos - 1
                            bDataSend1(I) = SendDataBack(I)
                        Next
                        I2 = mRPos - 1
                    End If
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Builds one frame in bDataSend2 that carries every output, from ArraySplitCmd. The tokens
    ''' between two %R tokens form a group, which is expanded once per output, one copy after
    ''' another. With outputs 3 and 4, the group "%I %O" becomes input, 3, input, 4 (each output
    ''' less 1 when ArrayOutputStart is set). Tokens outside the group are written once. The frame
    ''' then gets its %L length and additive %C checksum and is sent once.
    ''' </summary>
    Private Sub ExecuteSplitByteCmd(ByVal SendData() As Byte, ByVal cLength As Integer, ByVal ArrayType As enumArrayType)
        Dim I As Integer
        ' bPhrase is True between the opening and closing %R. While it is set, tokens are
        ' collected as text in mDebugMsg instead of being written.
        Dim bPhrase As Boolean = False
        Dim InputValue As Integer
        Dim mRedirectIndex As Integer
        Dim mX1 As Boolean
        Dim mXPos As Integer
        Dim mCPos As Integer
        Dim mCSPos As Integer
        Dim bType, mStr As String
        Dim dTemp1 As Integer
        Dim mCSStart, mCSEnd, mLenghtPos As Integer
        Dim mDebugMsg As String = ""

        Dim mCSHasInput As Boolean = False
        Dim mTempS As String

        ' A value of -1 marks that no %L token was found; position 0 is a valid length slot here.
        mLenghtPos = -1
        ' This is the same little-endian input number as in the switch builder, made zero-based
        ' when ArrayInputStart is set.
        InputValue = SendData(1)
        InputValue = InputValue * 256 + SendData(0)
        bPhrase = False
        If ArrayInfo(ArrayType).ArrayInputStart = True Then
            InputValue = InputValue - 1
        End If


        With ArrayInfo(ArrayType)
            mStr = .ArraySplitCmd

            Do

                I = InStr(mStr, " ", CompareMethod.Text)
                If I > 0 Then
                    bType = Left(mStr, I - 1)
                    mStr = Mid(mStr, I + 1)
                Else
                    bType = Trim(mStr)
                    mStr = ""
                End If

                If Left(bType, 1) <> "%" Then
                    If bPhrase = False Then
                        ' mRedirectIndex is the write cursor and starts at 0, the Integer default.
                        bDataSend2(mRedirectIndex) = CInt("&h" & bType)
                    Else
                        mDebugMsg = mDebugMsg & bType & ""
                    End If
                Else
                    Select Case bType
                        Case "%IH"
                            If bPhrase = False Then
                                If ArrayInfo(ArrayType).ArrayInputBit = True Then
                                    bDataSend2(mRedirectIndex) = InputValue And ArrayInfo(ArrayType).ArrayInputAnd >> 8
                                Else
                                    bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd) >> 8
                                End If
                            Else
                                mDebugMsg = mDebugMsg & "%IH "
                            End If

                        Case "%IL"
                            If bPhrase = False Then
                                ' %IL masks with ArrayInputAnd and then with &HFF, so at most the
                                ' low byte is kept: 261 gives 5 with a mask of &HFFFF.
                                bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd) And &HFF

                            Else
                                mDebugMsg = mDebugMsg & "%IH "
                            End If

                        Case "%I"
                            If bPhrase = False Then
                                bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd)
                            Else
                                mDebugMsg = mDebugMsg & "%I "
                            End If
                        ' The first %R records the group start in mCPos and opens collection. The
                        ' second %R sets mX1, so the group is expanded right after this token.
                        Case "%R"
                            If bPhrase = False Then
                                mCPos = mRedirectIndex
                            Else
                                mXPos = mRedirectIndex
                                mX1 = True
                            End If
                            bPhrase = Not bPhrase
                        ' %O outside a group sets mCSStart, which is replaced when the frame has a
                        ' %C token.
                        Case "%O"
                            If bPhrase = False Then
                                mCSStart = mRedirectIndex
                            Else
                                mDebugMsg = mDebugMsg & "%O "
                            End If
                        Case "%L"
                            mLenghtPos = mRedirectIndex
                        ' %C reserves one byte for the checksum.
                        Case "%C"
                            mCSHasInput = True
                            mCSPos = mRedirectIndex
                    End Select
                End If
                ' Group expansion rewinds the cursor to the group start. For each output dLoop it
                ' re-parses the collected text and writes consecutive bytes. The closing %R itself
                ' does not advance the cursor.
                If mX1 = True Then
                    mRedirectIndex = mCPos
                    mX1 = False
                    mDebugMsg = Trim(mDebugMsg)
                    mTempS = mDebugMsg
                    For dLoop = 2 To cLength - 1
                        Do While mDebugMsg <> ""
                            I = InStr(mDebugMsg, " ", CompareMethod.Text)
                            If I > 0 Then
                                bType = Left(mDebugMsg, I - 1)
                                mDebugMsg = Mid(mDebugMsg, I + 1)
                            Else
                                bType = Trim(mDebugMsg)
                                mDebugMsg = ""
                            End If
                            If Left(bType, 1) <> "%" Then
                                bDataSend2(mRedirectIndex) = CInt("&h" & bType)
                            Else
                                Select Case bType
                                    Case "%IH"
                                        If ArrayInfo(ArrayType).ArrayInputBit = True Then
                                            bDataSend2(mRedirectIndex) = InputValue And ArrayInfo(ArrayType).ArrayInputAnd >> 8
                                        Else
                                            bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd) >> 8
                                        End If
                                    Case "%IL"
                                        bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                        If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                            bDataSend2(mRedirectIndex) = bDataSend2(mRedirectIndex) - 1
                                        End If
                                    Case "%I"
                                        bDataSend2(mRedirectIndex) = (InputValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                    Case "%O"
                                        ' Inside a group, %O is the current output byte, masked
                                        ' with ArrayOutputAnd and reduced by 1 when
                                        ' ArrayOutputStart is set.
                                        bDataSend2(mRedirectIndex) = SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd
                                        If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                                            bDataSend2(mRedirectIndex) = bDataSend2(mRedirectIndex) - 1
                                        End If
                                End Select
                            End If
                            mRedirectIndex = mRedirectIndex + 1
                        Loop
                        ' The collected text is restored from mTempS because the parse above
                        ' consumed it.
                        mDebugMsg = mTempS
                    Next
                Else
                    mRedirectIndex = mRedirectIndex + 1
                End If
            Loop Until mStr = ""
        End With

        I = mRedirectIndex
        ' The length byte follows the same rule as in the switch builder: 12 bytes with
        ' ArrayLengthStart 3 and ArrayLengthEnd 1 gives 10.
        If mLenghtPos > -1 Then
            bDataSend2(mLenghtPos) = I - ArrayInfo(ArrayType).ArrayLengthStart - ArrayInfo(ArrayType).ArrayLengthEnd + 2
        End If
        ' Only the additive checksum is used here; ArrayCSMethod and ArrayCSWord are not
        ' consulted.
        If mCSHasInput = True Then
            mCSStart = ArrayInfo(ArrayType).ArrayCSStartBit - 1
            mCSEnd = mRedirectIndex - ArrayInfo(ArrayType).ArrayCSEndBit
            dTemp1 = 0

            For dLoop As Integer = mCSStart To mCSEnd - 1
                dTemp1 = dTemp1 + bDataSend2(dLoop)
            Next
            dTemp1 = CByte(dTemp1 And ArrayInfo(ArrayType).ArrayCSCalValue)
            If ArrayInfo(ArrayType).ArrayFixCSSum = True Then
                If ArrayInfo(ArrayType).ArrayCSSum = 0 Then
                    dTemp1 = 256 - dTemp1
                Else
                    dTemp1 = ArrayInfo(ArrayType).ArrayCSSum - dTemp1
                End If
                If dTemp1 = 256 Then
                    dTemp1 = 0
                End If
            End If
            bDataSend2(mCSPos) = dTemp1
        End If
        ''''''''''Ready To Send
        If ModuleGlobal.mSerial2.IsOpen = True Or (USRMode = 1 And USRSocket.Connected = True) Then ModuleGlobal.WritePortByte(1, bDataSend2, 0, I)

        ' One pause follows the single frame, whatever the number of outputs.
        System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)

        If FrmDebug.Visible = True Then
            mStr = ""
            For dLoop As Integer = 0 To I - 1
                If bDataSend2(dLoop) > 15 Then
                    mStr = mStr & Hex(bDataSend2(dLoop)) & " "
                Else
                    mStr = mStr & "0" & Hex(bDataSend2(dLoop)) & " "
                End If
            Next dLoop
            FrmDebug.TxtSend.Text = mStr
            FrmDebug.TxtSend.Refresh()
            FrmDebug.ListReceive.Items.Add(mStr)
            FrmDebug.ListReceive.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Text form of the switch builder. ArraySwitchCmd is cut at each "&amp;&amp;": literal pieces
    ''' are copied and placeholders become decimal text. Text before %O becomes the prefix mBuff and
    ''' text after it the suffix in sDataSend2. Each output then sends prefix, output number and
    ''' suffix through WritePortStr. For example, "CI&amp;&amp;%I&amp;&amp;O&amp;&amp;%O&amp;&amp;T"
    ''' with input 3, output 7 and masks covering both sends "CI3O7T".
    ''' </summary>
    Private Sub ExecuteSwitchStrCmd(ByVal SendData() As Byte, ByVal cLength As Integer, ByVal ArrayType As enumArrayType)
        Dim I, J As Integer
        Dim I1 As Integer
        Dim mRedirectValue As Integer
        Dim mCSPos As Integer
        Dim mCSStart, mCSEnd As Integer
        Dim mBackOPos As Integer
        Dim bCSHasOutput As Boolean
        Dim mRedirectIndex As Integer
        Dim bType As Boolean
        Dim mDebugMsg As String = ""
        mRedirectValue = SendData(1)
        mRedirectValue = mRedirectValue * 256 + SendData(0)
        sDataSend2 = ""
        Dim mStr, mBuff, mCmd As String
        Dim mBuffStr As String = ""
        mBuff = ""
        mRedirectIndex = 0
        bType = True

        With ArrayInfo(ArrayType)
            mCmd = .ArraySwitchCmd
            Do
                ' Pieces are cut at "&&" rather than at spaces, so literal text may contain
                ' spaces. Only the last piece is trimmed.
                I1 = InStr(mCmd, "&&", CompareMethod.Text)
                If I1 > 0 Then
                    mStr = Left(mCmd, I1 - 1)
                    mCmd = Mid(mCmd, I1 + 2)
                Else
                    mStr = Trim(mCmd)
                    mCmd = ""
                End If
                If Left(mStr, 1) <> "%" Then
                    sDataSend2 = sDataSend2 & mStr
                Else
                    Select Case mStr
                        ' %IH and %IL append decimal numbers, not characters. Without
                        ' ArrayInputBit, input 261 with mask &HFFFF gives "1" for %IH and "5" for
                        ' %IL.
                        Case "%IH"
                            If ArrayInfo(ArrayType).ArrayInputBit = True Then
                                sDataSend2 = sDataSend2 & (mRedirectValue And (ArrayInfo(ArrayType).ArrayInputAnd >> 8))
                            Else
                                sDataSend2 = sDataSend2 & ((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) >> 8)
                            End If
                        Case "%IL"
                            If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                sDataSend2 = sDataSend2 & (((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) - 1) And &HFF)
                            Else
                                sDataSend2 = sDataSend2 & ((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) And &HFF)
                            End If
                        Case "%I"
                            If ArrayInfo(ArrayType).ArrayInputStart = True Then
                                If ArrayInfo(ArrayType).ArrayFixSize = True Then
                                    If SendData(0) < 10 Then
                                        sDataSend2 = sDataSend2 & "0" & ((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) - 1)
                                    Else
                                        sDataSend2 = sDataSend2 & ((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) - 1)
                                    End If
                                Else
                                    sDataSend2 = sDataSend2 & ((mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd) - 1)
                                End If
                            Else
                                If ArrayInfo(ArrayType).ArrayFixSize = True Then
                                    If SendData(0) < 10 Then
                                        sDataSend2 = sDataSend2 & "0" & (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                    Else
                                        sDataSend2 = sDataSend2 & (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                    End If
                                Else
                                    sDataSend2 = sDataSend2 & (mRedirectValue And ArrayInfo(ArrayType).ArrayInputAnd)
                                End If
                            End If
                        ' %O splits the text: what has been built so far becomes the prefix mBuff,
                        ' and sDataSend2 restarts to collect the suffix.
                        Case "%O"
                            mBuff = sDataSend2
                            sDataSend2 = ""
                            mBackOPos = mRedirectIndex
                            bType = False
                        ' %C switches the per-output step to the byte checksum path on bDataSend2,
                        ' using the recorded piece index.
                        Case "%C"
                            bCSHasOutput = True
                            mCSPos = mRedirectIndex
                        Case "%%"
                            sDataSend2 = sDataSend2 & Chr(Mid(mStr, 3))
                        ' A piece of "%%" followed by a decimal code inserts that character, so
                        ' "%%13" adds Chr(13), a carriage return.
                        Case Else
                            If Left(mStr, 2) = "%%" Then
                                sDataSend2 = sDataSend2 & Chr(Mid(mStr, 3))
                                mDebugMsg = mDebugMsg & "chr" & Mid(mStr, 3)
                            End If
                    End Select
                End If
                mRedirectIndex = mRedirectIndex + 1
            Loop Until mCmd = ""
        End With
        ' The piece count is used as the frame size for the checksum range.
        I1 = mRedirectIndex
        If bCSHasOutput = True Then
            mCSStart = ArrayInfo(ArrayType).ArrayCSStartBit - 1
            mCSEnd = mRedirectIndex - ArrayInfo(ArrayType).ArrayCSEndBit
        End If

        ' One message is built per output. With ArrayFixSize set, the example above sends
        ' "CI03O07T", because both numbers are below 10.
        For dLoop As Integer = 2 To cLength - 1
            If bCSHasOutput = True Then
                J = 0
                ' With %C, the output and the checksum are placed by piece index into bDataSend2,
                ' following the additive rules of the byte builders.
                bDataSend2(mBackOPos) = SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd
                If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                    bDataSend2(mBackOPos) = bDataSend2(mBackOPos) - 1
                End If
                For I = mCSStart To mCSEnd - 1
                    J = J + bDataSend2(I)
                Next
                J = CByte(J And ArrayInfo(ArrayType).ArrayCSCalValue)
                If ArrayInfo(ArrayType).ArrayFixCSSum = True Then
                    If ArrayInfo(ArrayType).ArrayCSSum = 0 Then
                        J = 256 - J
                    Else
                        J = ArrayInfo(ArrayType).ArrayCSSum - J
                    End If
                    If J = 256 Then
                        J = 0
                    End If
                End If
                bDataSend2(mCSPos) = J
            Else
                ' With ArrayOutputStart the number is reduced by 1 after masking, so output 7 is
                ' sent as 6.
                If ArrayInfo(ArrayType).ArrayOutputStart = True Then
                    If ArrayInfo(ArrayType).ArrayFixSize = True Then
                        If SendData(dLoop) < 10 Then
                            mBuffStr = mBuff & "0" & ((SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) - 1) & sDataSend2
                        Else
                            mBuffStr = mBuff & ((SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) - 1) & sDataSend2
                        End If
                    Else
                        mBuffStr = mBuff & ((SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) - 1) & sDataSend2
                    End If
                Else
                    If ArrayInfo(ArrayType).ArrayFixSize = True Then
                        If SendData(dLoop) < 10 Then
                            mBuffStr = mBuff & "0" & (SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) & sDataSend2
                        Else
                            mBuffStr = mBuff & (SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) & sDataSend2
                        End If
                    Else
                        mBuffStr = mBuff & (SendData(dLoop) And ArrayInfo(ArrayType).ArrayOutputAnd) & sDataSend2
                    End If
                End If
            End If

            '''''''''''''''SEND
            If ModuleGlobal.mSerial2.IsOpen = True Or (USRMode = 1 And USRSocket.Connected = True) Then
                ' Sending, the debug echo and the pause all happen only while a connection is
                ' available, so nothing is delayed when there is none.
                WritePortStr(1, mBuffStr)
                If FrmDebug.Visible = True Then
                    FrmDebug.TxtSend.Text = mBuffStr
                    FrmDebug.TxtSend.Refresh()
                    FrmDebug.ListReceive.Items.Add(mBuffStr)
                    FrmDebug.ListReceive.Refresh()
                End If
                System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
            End If

        Next
    End Sub
    Private Sub ExecuteSplitStrCmd(ByVal SendData() As Byte, ByVal cLength As Integer, ByVal ArrayType As enumArrayType)

    End Sub
    ''' <summary>
    ''' Entry point for a routing request. Built-in protocols are tried first; otherwise a template
    ''' builder is chosen by which template is filled and by ArrayCommandType. Returns False when
    ''' the slot's stored ArrayType differs from the requested index or when neither template is
    ''' set.
    ''' </summary>
    Public Function ExecuteArrayCommand(ByVal SendData() As Byte, ByVal cLength As Integer, ByVal ArrayType As enumArrayType) As Boolean
        With ArrayInfo(ArrayType)
            If .ArrayDefinedBySystem = True Then
                Return ExecuteInternalArrayCmd(SendData, cLength, .ArrayName, ArrayType)
            End If
            If .ArrayType = ArrayType Then
                ' A split template wins over a switch template when both are filled. ByteCommand
                ' selects the byte builders, and any other command type selects the string
                ' builders.
                If .ArraySplitCmd <> "" Then
                    If .ArrayCommandType = enumArrayCommandType.ByteCommand Then
                        ExecuteSplitByteCmd(SendData, cLength, ArrayType)
                    Else
                        ExecuteSplitStrCmd(SendData, cLength, ArrayType)
                    End If
                ElseIf .ArraySwitchCmd <> "" Then
                    If .ArrayCommandType = enumArrayCommandType.ByteCommand Then
                        ExecuteSwitchByteCmd(SendData, cLength, ArrayType)
                    Else
                        ExecuteSwitchStrCmd(SendData, cLength, ArrayType)
                    End If
                Else
                    Return False
                End If

            Else
                Return False
            End If

        End With

    End Function
    ''' <summary>
    ''' Built-in protocols chosen by ArrayName, each using fixed bytes instead of templates. The
    ''' first named case sends one frame holding all outputs, plus a second frame for inputs of 128
    ''' or more. The other two cases send one message per output from the loop below. A name
    ''' matching none of the cases sends nothing.
    ''' </summary>
    Private Function ExecuteInternalArrayCmd(ByVal InputOutput() As Byte, ByVal cLength As Integer, _
                                             ByVal ArrayName As String, ByVal ArrayType As enumArrayType) As Boolean
        Dim mOutput, mOutlight As Byte
        Dim I, J, mPos As Integer
        Dim SenderBack(255) As Byte
        Dim InputValue As Integer
        Dim SendBuff As String
        Dim mDebugMsg As String
        ' InputValue is the little-endian input number from the first two bytes, as in the
        ' template builders.
        I = 0
        InputValue = InputOutput(1)
        InputValue = InputValue * 256 + InputOutput(0)
        Select Case ArrayName
            Case "OdinGaoChun"
                ' The first protocol numbers inputs from zero, so input 1 is sent as 0.
                InputValue = InputValue - 1
                SenderBack(0) = 255
                ' The frame size is 7 + cLength - 3 = cLength + 4. With two outputs (cLength 4),
                ' the 8 bytes are 255, 8, 2, 3, the input, two outputs and a checksum.
                mPos = 7 + cLength - 1 - 2
                SenderBack(1) = mPos
                SenderBack(2) = 2
                SenderBack(3) = 3

                ' Inputs of 192 and above are reduced by 64 in this byte, so 200 becomes 136.
                If InputValue < 192 Then
                    SenderBack(4) = InputValue
                Else
                    SenderBack(4) = InputValue - 64
                End If
                ' Each output is stored less 1, from byte 5 onward.
                For I = 2 To cLength - 1
                    SenderBack(5 + I - 2) = InputOutput(I) - 1
                Next
                ' The checksum is the two's complement of the byte sum modulo 256, taken over
                ' every byte but the last. A sum ending in &H34 gives &HCC, and a zero sum stays
                ' 0.
                J = 0
                For I = 0 To mPos - 2
                    J = J + SenderBack(I)
                Next
                J = J And 255
                If J > 0 Then
                    J = 256 - J
                End If
                SenderBack(mPos - 1) = J
                WritePortByte(1, SenderBack, 0, mPos)
                System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
                If FrmDebug.Visible = True Then
                    mDebugMsg = ""
                    For J = 0 To mPos - 1
                        If SenderBack(J) > 15 Then
                            mDebugMsg = mDebugMsg & Hex(SenderBack(J)) & " "
                        Else
                            mDebugMsg = mDebugMsg & "0" & Hex(SenderBack(J)) & " "
                        End If
                    Next J
                    FrmDebug.TxtSend.Text = mDebugMsg
                    FrmDebug.TxtSend.Refresh()
                    FrmDebug.ListReceive.Items.Add(mDebugMsg)
                    FrmDebug.ListReceive.Refresh()
                End If

                ' Inputs of 128 or more get an extra fixed 7-byte frame: 255, 7, 5, 3, input -
                ' 128, then input - 128 (or input - 192 from 192 upward), and the same checksum.
                ' Input 200 gives 72 and 8.
                If InputValue >= 128 Then
                    SenderBack(0) = 255
                    mPos = 7
                    SenderBack(1) = mPos
                    SenderBack(2) = 5
                    SenderBack(3) = 3
                    SenderBack(4) = InputValue - 128
                    If InputValue < 192 Then
                        SenderBack(5) = InputValue - 128
                    Else
                        SenderBack(5) = InputValue - 192
                    End If
                    J = 0
                    For I = 0 To mPos - 2
                        J = J + SenderBack(I)
                    Next
                    J = J And 255
                    If J > 0 Then
                        J = 256 - J
                    End If
                    SenderBack(mPos - 1) = J
                    WritePortByte(1, SenderBack, 0, mPos)
                    System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
                    If FrmDebug.Visible = True Then
                        mDebugMsg = ""
                        For J = 0 To mPos - 1
                            If SenderBack(J) > 15 Then
                                mDebugMsg = mDebugMsg & Hex(SenderBack(J)) & " "
                            Else
                                mDebugMsg = mDebugMsg & "0" & Hex(SenderBack(J)) & " "
                            End If
                        Next J
                        FrmDebug.TxtSend.Text = mDebugMsg
                        FrmDebug.TxtSend.Refresh()
                        FrmDebug.ListReceive.Items.Add(mDebugMsg)
                        FrmDebug.ListReceive.Refresh()
                    End If
                End If
        End Select
        ' The remaining protocols send one message per output byte; the first protocol has no case
        ' here.
        For I = 2 To cLength - 1

            Select Case ArrayName
                ' Sends a seven-byte frame: 252, 1, the zero-based input split into a block of 32
                ' and a remainder, the output less 1, then 6, then the byte sum masked to seven
                ' bits. Input 40 with output 3 gives 252 1 1 7 2 6, and the checksum is 269 And
                ' 127 = 13.
                Case "Vinet"
                    mOutput = InputValue
                    mOutlight = InputOutput(I)
                    SenderBack(0) = 252
                    SenderBack(1) = 1
                    SenderBack(2) = (mOutput - 1) \ 32
                    SenderBack(3) = mOutput - SenderBack(2) * 32 - 1
                    SenderBack(4) = mOutlight - 1
                    SenderBack(5) = 6
                    J = 0
                    For dLoop As Integer = 0 To 5
                        J = J + SenderBack(dLoop)
                    Next
                    SenderBack(6) = J And 127
                    WritePortByte(1, SenderBack, 0, 7)
                    System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
                    If FrmDebug.Visible = True Then
                        mDebugMsg = ""
                        For J = 0 To 6
                            If SenderBack(J) > 15 Then
                                mDebugMsg = mDebugMsg & Hex(SenderBack(J)) & " "
                            Else
                                mDebugMsg = mDebugMsg & "0" & Hex(SenderBack(J)) & " "
                            End If
                        Next J
                        FrmDebug.TxtSend.Text = mDebugMsg
                        FrmDebug.TxtSend.Refresh()
                        FrmDebug.ListReceive.Items.Add(mDebugMsg)
                        FrmDebug.ListReceive.Refresh()
                    End If

                ' Sends a lone carriage-return byte, waits, then sends the text "LCM input output"
                ' ending in a carriage return, for example "LCM 5 2" for input 5 and output 2. The
                ' debug echo also shows the leading byte.
                Case "Boshi"
                    SenderBack(0) = 13
                    WritePortByte(1, SenderBack, 0, 1)
                    System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
                    SendBuff = "LCM " & InputValue & " " & InputOutput(I) & vbCr
                    WritePortStr(1, SendBuff)
                    If FrmDebug.Visible = True Then
                        SendBuff = Chr(SenderBack(0)) & SendBuff
                        FrmDebug.TxtSend.Text = SendBuff
                        FrmDebug.TxtSend.Refresh()
                        FrmDebug.ListReceive.Items.Add(SendBuff)
                        FrmDebug.ListReceive.Refresh()
                    End If
                    System.Threading.Thread.Sleep(ArrayInfo(ArrayType).ArraySwithDelay)
            End Select
        Next
    End Function
    Private Function ExecuteInternalReadWriteScene(ByVal SceneNo As Integer, ByVal ArrayType As enumArrayType) As Boolean

    End Function
    ''' <summary>
    ''' Sends one byte frame built from ArrayLoadScene when Read is True, otherwise from
    ''' ArraySaveScene. %N is replaced by SceneNo, and an optional %C checksum is added. Returns
    ''' False (Nothing as a Boolean) when the chosen template is empty or "Dummy", and True after
    ''' building and sending the frame.
    ''' </summary>
    Private Function ReadWriteByteScene(ByVal SceneNo As Integer, ByVal ArrayType As enumArrayType, ByVal Read As Boolean) As Boolean

        Dim mCSStart As Integer
        Dim mCSEnd As Integer
        Dim I, J As Integer
        Dim mCSPos As Integer
        Dim mPos As Integer
        Dim bCSOK As Boolean
        Dim bType As String
        Dim mStr As String
        With ArrayInfo(ArrayType)
            If Read = True Then
                If .ArrayLoadScene <> "" Then
                    mStr = .ArrayLoadScene
                Else
                    Return Nothing
                End If
            Else
                If .ArraySaveScene <> "" Then
                    mStr = .ArraySaveScene
                Else
                    Return Nothing
                End If
            End If
            If mStr = "Dummy" Then
                Exit Function
            End If
            J = 0
            Do
                mPos = InStr(mStr, " ", CompareMethod.Text)
                If mPos > 0 Then
                    bType = Left(mStr, mPos - 1)
                    mStr = Mid(mStr, mPos + 1)
                Else
                    bType = Trim(mStr)
                    mStr = ""
                End If
                ' %N stores SceneNo as one byte. Every other token except %C must be a hex byte,
                ' and CByte raises an exception on text that is not hex or exceeds FF.
                Select Case bType
                    Case "%N"
                        bDataSend2(J) = SceneNo
                    Case "%C"
                        bCSOK = True
                        mCSPos = J
                    Case Else
                        bDataSend2(J) = CByte("&h" & bType)
                End Select
                J = J + 1
            Loop Until mStr = ""
            ' Uses the same additive checksum as the command builders, over the range from the
            ' one-based ArrayCSStartBit to the frame end less ArrayCSEndBit.
            If bCSOK = True Then
                mCSStart = .ArrayCSStartBit - 1
                mCSEnd = J - .ArrayCSEndBit
                I = 0
                For dLoop As Integer = mCSStart To mCSEnd - 1
                    I = I + bDataSend2(dLoop)
                Next
                I = CByte(I And .ArrayCSCalValue)
                If ArrayInfo(ArrayType).ArrayFixCSSum = True Then
                    If ArrayInfo(ArrayType).ArrayCSSum = 0 Then
                        I = 256 - I
                    Else
                        I = ArrayInfo(ArrayType).ArrayCSSum - I
                    End If
                    If I = 256 Then
                        I = 0
                    End If
                End If
                bDataSend2(mCSPos) = I
            End If

            If ModuleGlobal.mSerial2.IsOpen = True Or (USRMode = 1 And USRSocket.Connected = True) Then ModuleGlobal.WritePortByte(1, bDataSend2, 0, J)

            System.Threading.Thread.Sleep(.ArraySwithDelay)

            ' The echo here is controlled by ModuleGlobal.mSerialDebug rather than by whether
            ' FrmDebug is visible.
            If ModuleGlobal.mSerialDebug = True Then
                mStr = ""
                For dLoop As Integer = 0 To J - 1
                    If bDataSend2(dLoop) > 15 Then
                        mStr = mStr & Hex(bDataSend2(dLoop)) & " "
                    Else
                        mStr = mStr & "0" & Hex(bDataSend2(dLoop)) & " "
                    End If
                Next
                FrmDebug.TxtSend.Text = mStr
                FrmDebug.TxtSend.Refresh()
                FrmDebug.ListReceive.Items.Add(mStr)
                FrmDebug.ListReceive.Refresh()

            End If

            Return True
        End With
    End Function
    ''' <summary>
    ''' Text form: the first "%N" in the chosen scene template is replaced by the decimal SceneNo,
    ''' and the result is sent with WritePortStr, so "SAVE%N;" with scene 4 sends "SAVE4;". The
    ''' template must contain %N; with none, InStr returns 0 and Mid gets a length of -1, which
    ''' raises an ArgumentException.
    ''' </summary>
    Private Function ReadWriteStrScene(ByVal SceneNo As Integer, ByVal ArrayType As enumArrayType, ByVal Read As Boolean) As Boolean

        Dim mPos As Integer
        Dim mStr As String
        Dim mBuffStr As String
        With ArrayInfo(ArrayType)
            If Read = True Then
                If .ArrayLoadScene <> "" Then
                    mStr = .ArrayLoadScene
                Else
                    Return Nothing
                End If
            Else
                If .ArraySaveScene <> "" Then
                    mStr = .ArraySaveScene
                Else
                    Return Nothing
                End If
            End If
            If mStr = "Dummy" Then
                Exit Function
            End If
            mPos = InStr(mStr, "%N", CompareMethod.Text)
            mBuffStr = Mid(mStr, 1, mPos - 1)
            mBuffStr = mBuffStr & SceneNo & Mid(mStr, mPos + 2)

            ModuleGlobal.WritePortStr(1, mBuffStr)
            If FrmDebug.Visible = True Then
                FrmDebug.TxtSend.Text = mBuffStr
                FrmDebug.TxtSend.Refresh()
                FrmDebug.ListReceive.Items.Add(mBuffStr)
                FrmDebug.ListReceive.Refresh()
            End If

            Return False
        End With
    End Function
    ''' <summary>
    ''' Dispatches a scene request: built-in arrays go to ExecuteInternalReadWriteScene, and others
    ''' go to the byte or text builder according to ArrayCommandType. ArrayAll passes the type test
    ''' whatever ArrayType is stored, and the slot indexed by ArrayAll is the one read.
    ''' </summary>
    Public Function ReadWriteScene(ByVal SceneNo As Integer, ByVal ArrayType As enumArrayType, ByVal Read As Boolean) As Boolean
        With ArrayInfo(ArrayType)
            If .ArrayDefinedBySystem = True Then
                Return ExecuteInternalReadWriteScene(SceneNo, ArrayType)
            End If
            If .ArrayType = ArrayType Or ArrayType = enumArrayType.ArrayAll Then
                If .ArrayCommandType = enumArrayCommandType.ByteCommand Then
                    Return ReadWriteByteScene(SceneNo, ArrayType, Read)
                Else
                    Return ReadWriteStrScene(SceneNo, ArrayType, Read)
                End If
            Else
                Return False
            End If
        End With
    End Function
    ''' <summary>
    ''' Gives the ArrayLighting slot values for these fields, so SaveArray writes set values even
    ''' before any LoadArray. The other four slots are not touched here.
    ''' </summary>
    Public Sub New()
        With ArrayInfo(enumArrayType.ArrayLighting)
            .ArrayStrDummy3 = "Dummy"
            .ArrayStrDummy4 = "Dummy"
            .ArrayStrDummy5 = "Dummy"
            .ArrayCSWord = False
            .ArrayInputRedirect = False
            .ArrayCSStart = False
            .ArrayInOutBCD = False
            .ArrayInputOutputWordAnd = False
            .ArrayLengthStart = 0
            .ArrayLengthEnd = 0
            .ArrayCSMethod = 0
            .ArrayIntDummy4 = 0
            .ArrayIntDummy5 = 0
        End With
    End Sub
End Class
