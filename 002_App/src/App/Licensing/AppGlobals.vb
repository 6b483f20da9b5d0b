' Holds process-wide state for the licensing code: folders under the roaming application-data
' folder, session settings, listener and notification lists, offline and trial flags, and the
' machine identifier. The module constructor runs once, before any member is first used. It first
' checks the running assembly's file signature and name, and if that check fails it throws, so
' none of these fields is ever set. The nested types supply a fixed-layout record for native
' calls, a region holder, build constants and a result code.
Imports System.Runtime.InteropServices

Namespace App.Licensing
Friend Module AppGlobals
    Friend SettingsPaths As String()

    Friend SettingsFolder As String

    Friend LogPaths As String()

    Friend LogFolder As String

    Friend CachePaths As String()

    Friend CacheFolder As String

    Friend IsInitialized As Boolean

    Friend PendingItems As List(Of k.NotificationItem)

    Friend DefaultMode As Updater.AppMode

    Friend Subscribers As List(Of Global.k.ChangeListener)

    Friend Session As Global.k.AppSettings

    Friend Client As Net.WebClient

    Friend IsOffline As Boolean

    Friend IsTrial As Boolean

    Friend MachineId As String

    ''' <summary>
    ''' Each folder is built by joining its two-part array with Path.Combine, so changing an array
    ''' changes the matching folder.
    ''' </summary>
    Sub New()
        Dim signatureValid As Boolean = False
        Dim currentAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim codeBase As String = currentAssembly.CodeBase
        Dim location As New Uri(codeBase.Replace("", "").Replace("", ""))

        ' AndAlso stops at the first False, so signatureValid is read only after
        ' VerifyFileSignature has returned True.
        If Not (SystemInfo.VerifyFileSignature(location.LocalPath, True, signatureValid) AndAlso signatureValid AndAlso currentAssembly.FullName.Contains("")) Then
            Throw New System.Security.SecurityException("")
        End If

        SettingsPaths = {Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), BuildInfo.CompanyName & "" & BuildInfo.ProductName}
        SettingsFolder = IO.Path.Combine(SettingsPaths)
        LogPaths = {Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), BuildInfo.CompanyName & "" & BuildInfo.ProductName & ""}
        LogFolder = IO.Path.Combine(LogPaths)
        CachePaths = {Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), BuildInfo.CompanyName & "" & BuildInfo.ProductName & ""}
        CacheFolder = IO.Path.Combine(CachePaths)
        IsInitialized = False
        PendingItems = New List(Of k.NotificationItem)
        DefaultMode = Updater.AppMode.None
        Subscribers = New List(Of Global.k.ChangeListener)
        Session = New Global.k.AppSettings
        IsOffline = False
        IsTrial = False
        MachineId = SystemInfo.GetMachineId()
    End Sub

    ''' <summary>
    ''' The ByValTStr fields marshal as inline character buffers of their SizeConst length, so the
    ''' record has a fixed native layout.
    ''' </summary>
    Public Structure FixedStringRecord

        Public Size As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)>
        Public Name As String

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)>
        Public Path As String

        Public Flags As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)>
        Public Description As String

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)>
        Public Comment As String

        ''' <summary>
        ''' Each string is padded with spaces to its declared SizeConst. Size is set last, from the
        ''' marshaled size of the filled-in record.
        ''' </summary>
        Public Sub New(ByVal flagValue As Integer)
            Flags = flagValue

            Name = New String(" "c, 32)
            Path = New String(" "c, 128)
            Description = New String(" "c, 128)
            Comment = New String(" "c, 128)

            Size = Marshal.SizeOf(Of FixedStringRecord)(Me)
        End Sub

    End Structure

    Friend Class RegionSnapshot

        Public Region As System.Globalization.RegionInfo

        ''' <summary>
        ''' A Nothing source leaves Region as Nothing instead of throwing; otherwise both snapshots
        ''' refer to the same RegionInfo object.
        ''' </summary>
        Public Sub New(ByVal source As RegionSnapshot)
            If source Is Nothing Then Exit Sub

            Region = source.Region
        End Sub

    End Class

    Friend NotInheritable Class BuildInfo
        Public Shared ReadOnly CompanyName As String

        Public Shared ReadOnly ProductName As String

        Public Shared ReadOnly Edition As String

        Public Shared ReadOnly BuildDate As Date

        Public Shared ReadOnly Version As String

        Public Shared ReadOnly Copyright As String
    End Class

    ''' <summary>
    ''' With Failure as -1, Unknown as 0 and Success as 1, the sign of a value gives the outcome.
    ''' </summary>
    Friend Enum ResultCode
        Failure = -1
        Unknown = 0
        Success = 1
    End Enum

End Module
End Namespace
