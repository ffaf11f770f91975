''' <summary>
''' Holds one IP resource record: an address and port, user credentials, an IPResourceType node
''' kind, an IPResourceSupplier protocol and an enumInputType display mode.
''' </summary>
Public Structure strIPResource
    Public ID As Integer
    Public DeviceName As String
    Public IPAddress As String
    Public IPPort As Integer
    Public UserName As String
    Public UserPassword As String
    Public DeviceType As IPResourceType
    Public DeviceSupplier As IPResourceSupplier
    Public ParentKey As String
    Public CurrentKey As String
    Public DevicePort As Integer
    Public DevicePortChannel As Integer
    Public DisplayMode As enumInputType
End Structure
