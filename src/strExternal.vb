''' <summary>
''' 此结构用于将窗体组件进行说明
''' </summary>
''' <remarks></remarks>
Public Structure strExternal
    ''' <summary>
    ''' All three input numbers are 0 in a new strExternal until assigned.
    ''' </summary>
    Public mAVInput As Int32
    Public mVGAInput As Int32
    Public mDVIInput As Int32

End Structure
