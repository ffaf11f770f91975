''' <summary>
''' 此结构用于描述编号
''' </summary>
''' <remarks></remarks>
Public Structure strArray
    ''' <summary>
    ''' As a Structure, assigning a strArray copies every field, so changing a copy leaves the
    ''' original unchanged.
    ''' </summary>
    Public mVersion As Integer
    Public mFileName As String
    ''' <summary>
    ''' ArrayAll and ArrayLighting share the value 3 in enumArrayType, so a stored 3 cannot tell
    ''' them apart.
    ''' </summary>
    Public ArrayType As enumArrayType
    Public ArrayName As String
    Public ArrayInput As Integer
    Public ArrayOutput As Integer
    Public ArrayInputAnd As Integer
    Public ArrayOutputAnd As Integer
    Public ArrayInputStart As Boolean
    Public ArrayOutputStart As Boolean
    Public ArrayInputBit As Boolean
    Public ArrayOutputBit As Boolean
    Public ArrayFixCSSum As Boolean
    Public ArrayID As Integer
    Public ArraySwithDelay As Integer
    ''' <summary>
    ''' A new instance holds 0, which is ASCIICommand; ByteCommand is 1.
    ''' </summary>
    Public ArrayCommandType As enumArrayCommandType
    Public ArrayFixSize As Boolean
    Public ArraySwitchCmd2 As String
    Public ArraySplitCmd2 As String
    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until assigned.
    ''' </summary>
    Public ArraySwitchCmd As String
    Public ArraySplitCmd As String
    Public ArrayCSStartBit As Integer
    Public ArrayCSEndBit As Integer
    Public ArrayCSCalValue As Integer
    Public ArrayCSSum As Integer
    Public ArrayDefinedBySystem As Boolean
    Public ArraySaveScene As String
    Public ArrayLoadScene As String
    Public ArrayStrDummy3 As String
    Public ArrayStrDummy4 As String
    Public ArrayStrDummy5 As String
    Public ArrayCSWord As Boolean
    Public ArrayInputRedirect As Boolean
    Public ArrayCSStart As Boolean
    Public ArrayInOutBCD As Boolean
    Public ArrayInputOutputWordAnd As Boolean
    ''' <summary>
    ''' Start and end are stored as two independent Integers; the structure itself does not order
    ''' them.
    ''' </summary>
    Public ArrayLengthStart As Integer
    Public ArrayLengthEnd As Integer
    Public ArrayCSMethod As Integer
    Public ArrayIntDummy4 As Integer
    Public ArrayIntDummy5 As Integer
    Public ArrayInputWord As Boolean
    Public ArrayOutputWord As Boolean
End Structure
