' Holds the application's system settings (work mode, remote control mode, TCP/IP address and
' port, login, window and real-time flags) in fields with defaults, and moves them to and from the
' current user's registry. LoadSystem first sets the user mode from whether a separate Factory key
' exists, then overwrites the other fields from the System key. SaveSystem writes the fields back
' to the System key, and callers change them through the properties between the two calls.
Imports Microsoft.Win32
Public Class ClassSystem
    ''' <summary>
    ''' Exposed through LoginIn; LoadSystem and SaveSystem keep it in the registry value "Login".
    ''' </summary>
    Private mNeedLogin As Boolean = False 'False no need   True need
    Private mWorkMode As enumWorkMode = enumWorkMode.AsSingle
    Private mControlMode As enumRemoteControlMode = enumRemoteControlMode.AsTCPIP
    ''' <summary>
    ''' The loopback address and port 6000 are used until LoadSystem reads saved values.
    ''' </summary>
    Private mIPAddress As String = "127.0.0.1"
    Private mIPPort As Int32 = 6000
    Private mUserName As String
    ''' <summary>
    ''' Not stored in the System key; LoadSystem derives it on each load from the Factory key alone.
    ''' </summary>
    Private mUserMode As enumUserType = enumUserType.AsNoLogin
    Private mMinimize As Boolean = False
    Private mRealTime As Boolean
    Private mVersion As Integer

    Private mHor_Address_5 As Boolean = False

    Public Property Hor_Address_5() As Boolean
        Get
            Return mHor_Address_5
        End Get
        Set(ByVal value As Boolean)
            mHor_Address_5 = value
        End Set
    End Property

    Public Property Version() As Integer
        Get
            Return mVersion
        End Get
        Set(ByVal value As Integer)
            mVersion = value
        End Set
    End Property

    Public Property Minimize() As Boolean
        Get
            Return mMinimize
        End Get
        Set(ByVal value As Boolean)
            mMinimize = value
        End Set
    End Property

    Public Property RealTime() As Boolean
        Get
            Return mRealTime
        End Get
        Set(ByVal value As Boolean)
            mRealTime = value
        End Set
    End Property

    Public Property LoginIn() As Boolean
        Get
            Return mNeedLogin
        End Get
        Set(ByVal value As Boolean)
            mNeedLogin = value
        End Set
    End Property

    Public Property WorkMode() As enumWorkMode
        Get
            Return mWorkMode
        End Get
        Set(ByVal value As enumWorkMode)
            mWorkMode = value
        End Set
    End Property

    Public Property ControlMode() As enumRemoteControlMode
        Get
            Return mControlMode
        End Get
        Set(ByVal value As enumRemoteControlMode)
            mControlMode = value
        End Set
    End Property

    Public Property IPAddress() As String
        Get
            Return mIPAddress
        End Get
        Set(ByVal value As String)
            mIPAddress = value
        End Set
    End Property

    Public Property IPPort() As Int32
        Get
            Return mIPPort
        End Get
        Set(ByVal value As Int32)
            mIPPort = value
        End Set
    End Property


    Public Property UserMode() As enumUserType
        Get
            Return mUserMode
        End Get
        Set(ByVal value As enumUserType)
            mUserMode = value
        End Set
    End Property

    Public Function LoadSystem() As Boolean
        Try
            Dim mRegistry As RegistryKey
            Dim lRegistry As RegistryKey
            ' Only the existence of the Factory key matters: it is opened read-only and closed at
            ' once, giving factory mode if present and no-login mode otherwise.
            mRegistry = Registry.CurrentUser.OpenSubKey("Software\Ralnebex Technology\Factory", False)
            If mRegistry IsNot Nothing Then
                mRegistry.Close()
                mUserMode = enumUserType.AsFactory
            Else
                mUserMode = enumUserType.AsNoLogin
            End If
            mRegistry = Registry.CurrentUser.OpenSubKey("Software\Ralnebex Technology\System", False)
            ' With no System key the other fields keep their defaults and False is returned, but
            ' the user mode above is already set.
            If mRegistry Is Nothing Then Return False
            lRegistry = mRegistry
            ' GetValue gives Nothing for a missing value, and CType turns that into zero, False or
            ' a Nothing string, so a value absent from an existing key resets the field instead of
            ' keeping its default.
            mWorkMode = CType(lRegistry.GetValue("WorkMode"), enumWorkMode)
            mControlMode = CType(lRegistry.GetValue("ControlMode"), enumRemoteControlMode)
            mNeedLogin = CType(lRegistry.GetValue("Login"), Boolean)
            mIPAddress = CType(lRegistry.GetValue("IP_Address"), String)
            mIPPort = CType(lRegistry.GetValue("IPPort"), Int32)
            mMinimize = CType(lRegistry.GetValue("Minimize"), Boolean)
            mRealTime = CType(lRegistry.GetValue("RealTime"), Boolean)
            mVersion = CType(lRegistry.GetValue("Version"), Integer)
            mHor_Address_5 = CType(lRegistry.GetValue("Hor_Address_5"), Boolean)
            lRegistry.Close()
        Catch ex As Exception
            ' Any failure, such as a stored value CType cannot convert, is shown to the user and
            ' the function still returns True.
            MsgBox(ex.Message)
        End Try
        Return True
    End Function

    Public Function SaveSystem() As Boolean
        Dim mResister As RegistryKey
        Dim lResister As RegistryKey

        ' The key is opened for writing, and made on the first save.
        mResister = Registry.CurrentUser.CreateSubKey("Software\Ralnebex Technology\System")
        If mResister Is Nothing Then Return False
        lResister = mResister
        ' Enums and Booleans are stored as DWord numbers, with True as 1, and come back through
        ' the CType calls in LoadSystem; the address is the only string value.
        lResister.SetValue("WorkMode", mWorkMode, RegistryValueKind.DWord)
        lResister.SetValue("ControlMode", mControlMode, RegistryValueKind.DWord)
        lResister.SetValue("Login", mNeedLogin, RegistryValueKind.DWord)
        lResister.SetValue("IP_Address", mIPAddress, RegistryValueKind.String)
        lResister.SetValue("IPPort", mIPPort, RegistryValueKind.DWord)
        lResister.SetValue("Minimize", mMinimize, RegistryValueKind.DWord)
        lResister.SetValue("RealTime", mRealTime, RegistryValueKind.DWord)

        lResister.SetValue("Hor_Address_5", mHor_Address_5, RegistryValueKind.DWord)
        lResister.Close()
        lResister = Nothing
        Return True
    End Function

End Class
