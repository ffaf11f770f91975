''' <summary>
''' 设置面板的相关参数信息
''' </summary>
''' <remarks></remarks>
Public Structure strPanelParameter
    Public mCurSource As MagicTunning.enumSourceInput
    Public mAVInput As Int32
    Public mVGAInput As Int32
    Public mHDMIInput As Int32
    Public mYPbPrInput As Int32
    ''' <summary>
    ''' mLeftTop and mRightBottom are single Int32 values each, not coordinate pairs.
    ''' </summary>
    Public mLeftTop As Int32
    Public mRightBottom As Int32
End Structure
