' Serializable holders for processor, disk drive and video controller details, with properties
' named like fields of the WMI Win32 classes; none contains any logic.
Imports System.Security

<Serializable> Public Class Win32_Processor_Object
    'Hardware
    Public Property Name As String
    Public Property NumberOfCores As Integer
    Public Property NumberOfLogicalProcessors As Integer
End Class

<Serializable> Public Class Win32_DiskDrive_Object
    'Hardware
    Public Property Model As String
    ''' <summary>
    ''' Long, because disk sizes can exceed Integer's 2,147,483,647 limit.
    ''' </summary>
    Public Property Size As Long
End Class
<Serializable> Public Class Win32_VideoController_Object
    'Hardware
    Public Property Description As String
    Public Property DriverDate As String
    Public Property DriverVersion As String
    Public Property Name As String
    Public Property VideoProcessor As String
End Class
