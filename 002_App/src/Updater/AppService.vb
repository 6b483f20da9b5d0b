Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports norroRo.Connect.Library
Imports App.Licensing

Namespace Updater
Friend Enum ErrorReportStatus
    NotSubmitted
    Submitted
End Enum

Friend Module AppService

    ''' <summary>
    ''' The server's address, from the ServerUrl setting in the program's configuration file.
    ''' </summary>
    Friend ReadOnly Property ServerUrl As String
        Get
            Return ConfigurationManager.AppSettings("ServerUrl")
        End Get
    End Property

    Private ReadOnly Property ReportsUrl As String
        Get
            Return ServerUrl & "reports/"
        End Get
    End Property

    Friend Function IsServerAvailable() As Boolean
        Return Answers(ServerUrl)
    End Function

    Friend Function IsReportServerAvailable() As Boolean
        Return Answers(ReportsUrl)
    End Function

    ''' <summary>
    ''' True when the address answers with success; False for an error status or no answer.
    ''' </summary>
    Private Function Answers(ByVal url As String) As Boolean
        Dim request As WebRequest = WebRequest.Create(url)
        request.Proxy = Nothing
        request.Timeout = 10000
        Try
            Using request.GetResponse()
            End Using
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

#Region "Error Reports"
    ''' <summary>
    ''' Writes the exception as an error report to the log folder, named by its ReportID, and
    ''' submits it as well when automatic reporting is on.
    ''' </summary>
    Friend Sub LogException(ByVal ex As Exception, ByVal moduleName As String)
        Dim report As New LoggedExceptionInformation With {
            .ReportID = Guid.NewGuid().ToString("N"),
            .WebName = Application.ProductName,
            .ModuleName = moduleName,
            .Version = Application.ProductVersion,
            .ErrorCode = ex.HResult.ToString("X8"),
            .Timestamp = DateTimeOffset.UtcNow.ToUnixTimeSeconds(),
            .FullException = ex.ToString(),
            .ClientLanguage = Globalization.CultureInfo.CurrentUICulture.Name}
        Directory.CreateDirectory(AppGlobals.LogFolder)
        File.WriteAllBytes(Path.Combine(AppGlobals.LogFolder, report.ReportID), Serialize(report))
        If AppGlobals.Session.AutoReportErrors AndAlso IsReportServerAvailable() Then
            SubmitErrorReport(AppGlobals.MachineId, report)
        End If
    End Sub

    Friend Function LoadErrorReport(ByVal reportFile As String, ByVal folder As String) As LoggedExceptionInformation
        Using stream As New FileStream(Path.Combine(folder, reportFile), FileMode.Open, FileAccess.Read)
            Return CType(New BinaryFormatter().Deserialize(stream), LoggedExceptionInformation)
        End Using
    End Function

    Friend Sub SubmitErrorReport(ByVal machineId As String, ByVal report As LoggedExceptionInformation)
        report.HardwareID = machineId
        Using client As New WebClient()
            client.Proxy = Nothing
            client.UploadData(ReportsUrl & Uri.EscapeDataString(report.ReportID), "POST", Serialize(report))
        End Using
    End Sub

    Friend Function GetErrorReportStatus(ByVal reportFile As String, ByVal folder As String) As ErrorReportStatus
        If Answers(ReportsUrl & Uri.EscapeDataString(LoadErrorReport(reportFile, folder).ReportID)) Then
            Return ErrorReportStatus.Submitted
        End If
        Return ErrorReportStatus.NotSubmitted
    End Function

    Friend Sub DeleteErrorReport(ByVal folder As String, ByVal reportFile As String)
        File.Delete(Path.Combine(folder, reportFile))
    End Sub

    Private Function Serialize(ByVal report As LoggedExceptionInformation) As Byte()
        Using stream As New MemoryStream()
            Call New BinaryFormatter().Serialize(stream, report)
            Return stream.ToArray()
        End Using
    End Function
#End Region

    ''' <summary>
    ''' Reads the installed products, one ProductItem saved as XML per file in the Products folder.
    ''' </summary>
    Friend Sub RefreshProducts(ByVal form As MainForm)
        Dim folder As String = Path.Combine(AppGlobals.SettingsFolder, "Products")
        Dim serializer As New XmlSerializer(GetType(k.ProductItem))
        form.connectProducts.Clear()
        If Not Directory.Exists(folder) Then Return
        For Each productFile As String In Directory.GetFiles(folder)
            Using stream As New FileStream(productFile, FileMode.Open, FileAccess.Read)
                form.connectProducts.Add(CType(serializer.Deserialize(stream), k.ProductItem))
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Shows the signed-in account, or the sign-in button while no one is signed in.
    ''' </summary>
    Friend Sub UpdateAccountStatus(ByVal form As MainForm)
        Dim userName As String = AppGlobals.Session.Account.UserName
        Dim signedIn As Boolean = userName <> "Other"
        form.ToolStripDropDownButtonSignedIn.Text = userName
        form.ToolStripDropDownButtonSignedIn.Visible = signedIn
        form.LabelUserName.Text = userName
        form.LabelUserName.Visible = signedIn
        form.ToolStripSplitButtonSignIn.Visible = Not signedIn
    End Sub

    Friend Function IsProcessRunning(ByVal name As String) As Boolean
        Return Process.GetProcessesByName(name).Length > 0
    End Function

End Module
End Namespace
