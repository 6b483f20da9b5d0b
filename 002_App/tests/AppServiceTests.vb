Imports System.Configuration
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports norroRo.Connect.Library
Imports Updater
Imports Xunit

''' <summary>
''' AppGlobals' Sub New stops every start of the program (see README), so these tests begin behind
''' it: they call AppService's members whose callers hand in their folder and address.
''' </summary>
Public Class AppServiceTests

    ''' <summary>
    ''' The stand-in server on ServerUrl's port with a folder of its own, stopped on Dispose.
    ''' </summary>
    Private Class StandInServer
        Implements IDisposable

        Friend ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Private ReadOnly server As Process

        Public Sub New()
            Dim port As Integer = New Uri(ConfigurationManager.AppSettings("ServerUrl")).Port
            Dim serverPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Server.exe")
            server = Process.Start(New ProcessStartInfo("mono", $"""{serverPath}"" {port} ""{Folder}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            server.StandardOutput.ReadLine()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            server.Kill()
            server.WaitForExit()
            server.Dispose()
            Directory.Delete(Folder, True)
        End Sub
    End Class

    <Fact>
    Public Sub ErrorReportIsReadSubmittedAndDeleted()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim report As New LoggedExceptionInformation With {.ReportID = Guid.NewGuid().ToString("N"), .WebName = "Product"}
        Using stream As FileStream = File.Create(Path.Combine(folder, report.ReportID))
            Call New BinaryFormatter().Serialize(stream, report)
        End Using

        Using server As New StandInServer()
            Dim loaded As LoggedExceptionInformation = AppService.LoadErrorReport(report.ReportID, folder)
            Assert.Equal(report.ReportID, loaded.ReportID)
            Assert.Equal(ErrorReportStatus.NotSubmitted, AppService.GetErrorReportStatus(report.ReportID, folder))
            AppService.SubmitErrorReport("machine-1", loaded)
            Assert.Equal(ErrorReportStatus.Submitted, AppService.GetErrorReportStatus(report.ReportID, folder))
            Using stored As FileStream = File.OpenRead(Path.Combine(server.Folder, report.ReportID))
                Assert.Equal("machine-1", CType(New BinaryFormatter().Deserialize(stored), LoggedExceptionInformation).HardwareID)
            End Using
        End Using
        ' With the server gone the report counts as not submitted.
        Assert.Equal(ErrorReportStatus.NotSubmitted, AppService.GetErrorReportStatus(report.ReportID, folder))

        AppService.DeleteErrorReport(folder, report.ReportID)
        Assert.False(File.Exists(Path.Combine(folder, report.ReportID)))
        Directory.Delete(folder)
    End Sub

    <Fact>
    Public Sub ServerAddressesAnswerOnlyWhileTheServerRuns()
        Using New StandInServer()
            Assert.True(AppService.IsServerAvailable())
            Assert.True(AppService.IsReportServerAvailable())
        End Using
        Assert.False(AppService.IsServerAvailable())
        Assert.False(AppService.IsReportServerAvailable())
    End Sub

    <Fact>
    Public Sub IsProcessRunningFindsOnlyRunningProcesses()
        Assert.True(AppService.IsProcessRunning(Process.GetCurrentProcess().ProcessName))
        Assert.False(AppService.IsProcessRunning(Guid.NewGuid().ToString("N")))
    End Sub

End Class
