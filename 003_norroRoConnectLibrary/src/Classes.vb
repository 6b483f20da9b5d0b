' Plain data holders with auto-implemented properties and no logic. One carries a logged exception
' report: hardware ID, product details, error code, timestamp, language and screenshot. The other
' carries an install's state, path, version, mutex names, file names and autorun entry.
Imports System.Security

<Serializable>
Public Class LoggedExceptionInformation

    'Hardware
    Public Property HardwareID As String

    'Exception Information
    Public Property ReportID As String
    Public Property WebName As String
    Public Property ModuleName As String
    Public Property Version As String
    Public Property ErrorCode As String
    Public Property Timestamp As Long

    'For developers only
    Public Property FullException As String

    'Client In
    Public Property ClientLanguage As String
    Public Property Screenshot As String

End Class

''' <summary>
''' Unlike the class above, this one is not marked Serializable, so serializers that require that
''' attribute, such as BinaryFormatter, will reject it.
''' </summary>
Public Class ConnectPresenceInformation
    Public Property Installed As Boolean
    Public Property Path As String
    Public Property Version As String
    Public Property MainMutex As String
    Public Property TaskMutex As String
    Public Property MainFileName As String
    Public Property TaskFileName As String
    Public Property AutoRunEntry As String
End Class
