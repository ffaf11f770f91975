''' <summary>
''' Panel面板所含有的相关信息
''' </summary>
''' <remarks></remarks>
Public Structure strPanel
    ''' <summary>
    ''' Each input, output and split value is a plain Int32 with no range check in the structure.
    ''' </summary>
    Public ID As Int32
    Public AVInput As Int32
    Public VGAInput As Int32
    Public DVIInput As Int32
    Public AVOutput As Int32
    Public VGAOutput As Int32
    Public DVIOutput As Int32
    Public AVSplit As Int32
    Public VGASplit As Int32
    Public DVISplit As Int32
    Public HorSplit As Int32
    Public VerSplit As Int32
    Public DPSplit As Int32
    Public Description As String

End Structure
