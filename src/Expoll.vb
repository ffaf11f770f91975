''' <summary>
''' Pairs an Integer Interval with an Integer array named Source.
''' </summary>
Public Structure Expoll
    Public Interval As Integer
    ''' <summary>
    ''' Source stays Nothing until an array is created and assigned to it.
    ''' </summary>
    Public Source() As Integer
End Structure
