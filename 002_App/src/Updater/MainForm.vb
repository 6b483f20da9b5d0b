' Main window of an updater that lists installed products with their installed and available
' versions, reinstalls selected products by downloading and launching a setup, uninstalls them
' through an uninstaller in their install folder, and manages error reports stored as files in the
' log folder. On load, AppService.RefreshProducts is passed the form before LoadProducts reads
' connectProducts, and then the report filter, the report list and the account status are built in
' that order. The finalProduct field holds the current report filter, and selectedReports carries
' selected report IDs across a refresh. A timer restarts a background task process whenever it is
' not running, and after five failed starts it offers a reinstall or ends the application.
Imports System.IO
Imports System.Net
Imports System.Security.Principal
Imports System.Management

Imports System.Threading

Imports norroRo.RSS
Imports norroRo.Connect.Library
Imports System.IO.Compression


Imports App.Licensing
Imports App.Resources

Namespace Updater
Partial Class MainForm

    Private uRM As Mutex
    Private Notifications As New h.CommandRelay(AppGlobals.CacheFolder)
    Private ErrorReports As Integer = 0
    ''' <summary>
    ''' Products shown in ListViewProducts; LoadProducts reads this list and nothing here fills it,
    ''' so it must be populated before that call.
    ''' </summary>
    Friend connectProducts As New List(Of k.ProductItem)
    Private ManualUpdate As Boolean = True
    Private hideNotifications As Boolean = True
    ''' <summary>
    ''' Report IDs (the first column text, not file names) gathered from selections so that a
    ''' refresh can select the same reports again; emptied at the end of each refresh.
    ''' </summary>
    Private selectedReports As New List(Of String)
    ''' <summary>
    ''' Product whose reports are listed; the value "Other" turns the filter off so every report is
    ''' shown.
    ''' </summary>
    Private finalProduct As String = "Other"
    ''' <summary>
    ''' Counts failed starts across all timer ticks and is never reset here, so five failures spread
    ''' over any length of time trigger the reinstall prompt.
    ''' </summary>
    Private taskStartFailures As Integer = 0
    Friend _viewModel As FormModel

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order matters: products are refreshed before the product list is built from them, and
    ''' the report filter is filled before the report list is loaded.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        AppService.RefreshProducts(Me)
        LoadProducts()
        LoadErrorReportProducts()
        LoadErrorReports()
        AppService.UpdateAccountStatus(Me)
    End Sub

#Region "Lists"
    Private Sub LoadProducts()
        ListViewProducts.Items.Clear()
        For Each product As k.ProductItem In connectProducts
            ' Each row has three columns, and the Tag keeps the product object so the reinstall
            ' and uninstall handlers can cast it back.
            Dim item As New ListViewItem(New String() {product.WebName, product.InstalledVersion, product.AvailableVersion})
            item.Tag = product
            ListViewProducts.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' The error reports in the log folder, by file name.
    ''' </summary>
    Private Function ReadErrorReports() As Dictionary(Of String, LoggedExceptionInformation)
        ' Every file in the log folder is loaded as a report whatever its extension; a missing
        ' folder gives an empty dictionary, and file names cannot collide within one folder, so
        ' Add never meets a duplicate key.
        Dim reports As New Dictionary(Of String, LoggedExceptionInformation)
        If Directory.Exists(AppGlobals.LogFolder) Then
            For Each reportPath As String In Directory.GetFiles(AppGlobals.LogFolder)
                Dim reportFile As String = Path.GetFileName(reportPath)
                reports.Add(reportFile, AppService.LoadErrorReport(reportFile, AppGlobals.LogFolder))
            Next
        End If
        Return reports
    End Function

    ''' <summary>
    ''' One item per product named among the error reports, after "Other", which shows them all.
    ''' </summary>
    Private Sub LoadErrorReportProducts()
        ' Clearing first lets a refresh call this again without adding the same entries twice.
        ToolStripComboBoxErrorReportsProducts.Items.Clear()
        ToolStripComboBoxErrorReportsProducts.Items.Add(New g.ComboBoxItem With {.Text = "Other"})
        ' Distinct keeps one entry per product, so three reports from two products give "Other"
        ' plus two items.
        For Each webName As String In ReadErrorReports().Values.Select(Function(report) report.WebName).Distinct()
            ToolStripComboBoxErrorReportsProducts.Items.Add(New g.ComboBoxItem With {.Text = webName})
        Next
    End Sub

    ''' <summary>
    ''' Resets the list and both counters so a later load starts from zero.
    ''' </summary>
    Private Sub ClearErrorReports()
        ListViewErrorReports.Items.Clear()
        ToolStripStatusLabelSubmitted.Text = "0"
        ToolStripStatusLabelUnsubmitted.Text = "0"
    End Sub

    ''' <summary>
    ''' Lists the error reports of finalProduct, or all of them while it is "Other", and counts the
    ''' submitted and unsubmitted ones.
    ''' </summary>
    Private Sub LoadErrorReports()
        Dim submitted As Integer = 0
        ClearErrorReports()
        For Each entry As KeyValuePair(Of String, LoggedExceptionInformation) In ReadErrorReports()
            Dim report As LoggedExceptionInformation = entry.Value
            ' With the filter at "Other" each report passes; otherwise only reports whose WebName
            ' equals the chosen product are listed.
            If finalProduct = "Other" OrElse report.WebName = finalProduct Then
                ' Timestamp is read as Unix seconds and shown in local time; the sixth column
                ' holds ErrorCode, which the selection handler reads by index 5.
                Dim item As New ListViewItem(New String() {report.ReportID, report.WebName, report.ModuleName, report.Version, DateTimeOffset.FromUnixTimeSeconds(report.Timestamp).LocalDateTime.ToString(), report.ErrorCode})
                ' The Tag holds the report's file name while the row text is its ID; file
                ' operations use the Tag, and reselection after a refresh uses the text.
                item.Tag = entry.Key
                ListViewErrorReports.Items.Add(item)
                If AppService.GetErrorReportStatus(entry.Key, AppGlobals.LogFolder) = ErrorReportStatus.Submitted Then
                    submitted += 1
                End If
            End If
        Next
        ToolStripStatusLabelSubmitted.Text = submitted.ToString()
        ' Unsubmitted is the listed count minus submitted, so any status other than Submitted
        ' counts here; five listed with two submitted shows 2 and 3.
        ToolStripStatusLabelUnsubmitted.Text = (ListViewErrorReports.Items.Count - submitted).ToString()
    End Sub
#End Region

#Region "Tool Strip Button Click"
    Private Sub ToolStripButtonReinstall_Click(sender As Object, e As EventArgs) Handles ToolStripButtonReinstall.Click
        Try
            ' The server is checked once before any download; when it is unreachable nothing is
            ' downloaded and only a message is shown.
            If AppService.IsServerAvailable() Then
                Dim result As DialogResult
                result = MessageBox.Show(ResourceStrings.AskToReinstallProducts, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    For Each item As ListViewItem In ListViewProducts.SelectedItems
                        Dim product As k.ProductItem
                        Dim setup As Process
                        Dim setupPath As String
                        product = CType(item.Tag, k.ProductItem)
                        ' The setup is saved in the user's temp folder under a name taken from the
                        ' product's WebName; an older file at that path is deleted so the download
                        ' replaces it.
                        setupPath = Path.GetTempPath() & product.WebName & ""
                        If File.Exists(setupPath) Then
                            File.Delete(setupPath)
                        End If
                        Using client As New WebClient()
                            ' Setting Proxy to Nothing makes WebClient connect directly instead of
                            ' through the system proxy.
                            client.Proxy = Nothing
                            client.DownloadFile(product.Manifest.WebDownload, setupPath)
                        End Using
                        setup = New Process()
                        setup.StartInfo.FileName = "" & setupPath & ""
                        setup.StartInfo.Arguments = ""
                        setup.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                        ' The setup is started without waiting, and Close only releases the
                        ' Process object, so the next product's download can begin while the
                        ' previous setup is still running.
                        setup.Start()
                        setup.Close()
                    Next
                End If
            Else
                MessageBox.Show("" & ResourceStrings.MsgNoConnectServer, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
            ' Button states are recomputed from the current selection: Execute needs exactly one
            ' selected product, while Reinstall and Uninstall need at least one.
            ToolStripButtonExecute.Enabled = ListViewProducts.SelectedItems.Count = 1
            ToolStripButtonCheckForUpdates.Enabled = (ListViewProducts.Items.Count > 0)
            ToolStripButtonReinstall.Enabled = (ListViewProducts.SelectedItems.Count > 0)
            ToolStripButtonUninstall.Enabled = (ListViewProducts.SelectedItems.Count > 0)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonUninstall_Click(sender As Object, e As EventArgs) Handles ToolStripButtonUninstall.Click
        Dim result As DialogResult
        Dim product As k.ProductItem
        Dim item As ListViewItem
        Dim uninstallerPath As String
        Dim uninstaller As Process
        Try
            result = MessageBox.Show(ResourceStrings.AskToUninstallProducts, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                For Each item In ListViewProducts.SelectedItems
                    product = CType(item.Tag, k.ProductItem)
                    uninstallerPath = Path.Combine(New String() {product.InstallDirectory, ""})
                    ' A product without an uninstaller at the expected path is skipped silently.
                    If File.Exists(uninstallerPath) Then
                        uninstaller = New Process()
                        uninstaller.StartInfo.FileName = "" & uninstallerPath & ""
                        uninstaller.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                        uninstaller.Start()
                        ' Waiting for each uninstaller makes them run one at a time and lets the
                        ' refresh below see the finished result.
                        uninstaller.WaitForExit()
                        uninstaller.Close()
                    End If
                Next
            End If
            ' The product list is refreshed even when the user answers No.
            AppService.RefreshProducts(Me)
            LoadProducts()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonCheckForUpdates_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCheckForUpdates.Click
        ' Only warns when the update server cannot be reached.
        If Not AppService.IsServerAvailable() Then
            MessageBox.Show("" & ResourceStrings.MsgNoConnectServer, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub
#End Region

#Region "Error Reports"
    Private Sub ListViewErrorReports_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewErrorReports.SelectedIndexChanged
        Try
            ToolStripButtonUploadReports.Enabled = ListViewErrorReports.SelectedItems.Count > 0
            ToolStripButtonDeleteReport.Enabled = (ListViewErrorReports.SelectedItems.Count > 0)
            ' Diagnose needs exactly one selected report whose ErrorCode column is not "Other";
            ' upload and delete accept any non-empty selection.
            ToolStripButtonDiagnoseReport.Enabled = ListViewErrorReports.SelectedItems.Count = 1 AndAlso ListViewErrorReports.SelectedItems(0).SubItems(5).Text <> "Other"
            ' Entries are only added here, so a report that is later deselected stays in the list
            ' until the next refresh clears it.
            For Each item As ListViewItem In ListViewErrorReports.SelectedItems
                If Not selectedReports.Contains(item.Text) Then
                    selectedReports.Add(item.Text)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripComboBoxErrorReportsProducts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBoxErrorReportsProducts.SelectedIndexChanged
        Try
            Dim selectedItem As g.ComboBoxItem = CType(ToolStripComboBoxErrorReportsProducts.SelectedItem, g.ComboBoxItem)
            ' The chosen item's text becomes the filter and the list is reloaded at once.
            finalProduct = selectedItem.Text
            LoadErrorReports()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonRefreshErrorReports_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefreshErrorReports.Click
        Try
            ' The list is about to be rebuilt and its selection lost, so the buttons that act on a
            ' selection are disabled until reports are selected again.
            ToolStripButtonUploadReports.Enabled = False
            ToolStripButtonDeleteReport.Enabled = False
            ToolStripButtonDiagnoseReport.Enabled = False
            ' The filter combo box is refilled, which drops its selected item while finalProduct
            ' keeps its value.
            LoadErrorReportProducts()
            ClearErrorReports()
            LoadErrorReports()
            ' Setting SelectedItem raises the combo box's SelectedIndexChanged handler, which
            ' reloads the list again; if the filtered product no longer has reports, no item
            ' matches, the box stays empty and the list shows nothing.
            If finalProduct <> "Other" Then
                For Each productItem As g.ComboBoxItem In ToolStripComboBoxErrorReportsProducts.Items
                    If productItem.Text = finalProduct Then
                        ToolStripComboBoxErrorReportsProducts.SelectedItem = productItem
                        Exit For
                    End If
                Next
            End If
            ' Selecting these rows raises the list's selection handler, which re-enables the
            ' buttons and adds IDs that are already present, so clearing afterwards leaves the
            ' list empty.
            For Each item As ListViewItem In ListViewErrorReports.Items
                If selectedReports.Contains(item.Text) Then
                    item.Selected = True
                End If
            Next
            selectedReports.Clear()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonUploadReports_Click(sender As Object, e As EventArgs) Handles ToolStripButtonUploadReports.Click
        Dim count As Integer
        Dim item As ListViewItem
        Dim reportFile As String
        Dim report As LoggedExceptionInformation
        Try
            If AppService.IsReportServerAvailable() Then
                count = 0
                For Each item In ListViewErrorReports.SelectedItems
                    reportFile = CStr(item.Tag)
                    ' Only reports still marked NotSubmitted are sent and counted; selected
                    ' reports that were already submitted are skipped.
                    If AppService.GetErrorReportStatus(reportFile, AppGlobals.LogFolder) = ErrorReportStatus.NotSubmitted Then
                        report = AppService.LoadErrorReport(CStr(item.Tag), AppGlobals.LogFolder)
                        AppService.SubmitErrorReport(AppGlobals.MachineId, report)
                        count += 1
                    End If
                Next
                ' Reloading lets the counters reflect the new statuses before the summary message
                ' appears.
                LoadErrorReports()
                ' Exactly one upload uses the singular message; any other count, zero included,
                ' uses the plural message with the count inserted.
                If count = 1 Then
                    MessageBox.Show(ResourceStrings.MsgSubmittedErrorReport, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    MessageBox.Show(ResourceStrings.MsgSubmittedErrorReports.Replace("", count.ToString()), AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Else
                MessageBox.Show("" & ResourceStrings.MsgNoConnectServer, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonDeleteReport_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDeleteReport.Click
        Try
            Dim result As DialogResult
            result = MessageBox.Show(ResourceStrings.AskToDeleteErrorReport, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                For Each item As ListViewItem In ListViewErrorReports.SelectedItems
                    Dim reportFile As String = CStr(item.Tag)
                    ' Each selected report file is deleted by its Tag file name; the filter box is
                    ' not rebuilt, so a product whose last report is removed stays listed until a
                    ' refresh.
                    AppService.DeleteErrorReport(AppGlobals.LogFolder, reportFile)
                Next
                LoadErrorReports()
            End If
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripButtonAutoReport_Click(sender As Object, e As EventArgs) Handles ToolStripButtonAutoReport.Click
        Try
            ' Copies the button's checked state into the session setting.
            AppGlobals.Session.AutoReportErrors = ToolStripButtonAutoReport.Checked
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "Account"
    Private Sub ToolStripButtonSignIn_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSignIn.Click
        Try
            ' A user name of "Other" marks the signed-out state, the value written by the sign-out
            ' handler.
            If AppGlobals.Session.Account.UserName = "Other" Then
                My.Forms.Login.ShowDialog()
                ' Status is updated only when the modal login dialog actually changed the user
                ' name.
                If AppGlobals.Session.Account.UserName <> "Other" Then
                    AppService.UpdateAccountStatus(Me)
                End If
            Else
                AppService.UpdateAccountStatus(Me)
            End If
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim websiteUrl As String
        Try
            ' In Visual Basic comparing a String with Nothing is also true for an empty string, so
            ' an empty website URL falls back to the resource link as well.
            If AppGlobals.Session.ClientInformation.Info.WebsiteUrl = Nothing Then
                websiteUrl = ResourceStrings.WebsiteLink
            Else
                websiteUrl = AppGlobals.Session.ClientInformation.Info.WebsiteUrl
            End If
            Process.Start(websiteUrl)
        Catch ex As Exception
            ' Unlike the other handlers, this one writes the exception to the log before showing
            ' it.
            AppService.LogException(ex, "")
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripDropDownButtonSignedIn_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripDropDownButtonSignedIn.ButtonClick
        Try
            ' The account address is built by appending the signed-in button's text to the base
            ' account URL.
            Process.Start(ResourceStrings.WebsiteAccountUrl & ToolStripDropDownButtonSignedIn.Text)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ToolStripSplitButtonSignIn_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripSplitButtonSignIn.ButtonClick
        My.Forms.Login.ShowDialog()
    End Sub

    Private Sub CreateAnAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateAnAccountToolStripMenuItem.Click
        Try
            Process.Start(ResourceStrings.WebsiteAccountUrl)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub OpenMyAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMyAccountToolStripMenuItem.Click
        Try
            Process.Start(ResourceStrings.WebsiteAccountUrl & ToolStripDropDownButtonSignedIn.Text)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub SignOutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SignOutToolStripMenuItem1.Click
        Try
            Dim result As DialogResult
            result = MessageBox.Show(ResourceStrings.AskToSignOut, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                ' The new account uses "Other" in every field, the signed-out marker tested by the
                ' sign-in handler.
                Dim account As New h.AccountInfo()
                account.UserName = "Other"
                account.Email = "Other"
                account.Token = "Other"
                AppGlobals.Session.Account = account
                AppGlobals.IsInitialized = False
                ' RunWorkerAsync throws when the worker is already busy, and that exception
                ' reaches the catch below; the status is updated only once the worker has
                ' finished.
                BackgroundWorkerSignIn.RunWorkerAsync()
            End If
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub BackgroundWorkerSignIn_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerSignIn.RunWorkerCompleted
        AppService.UpdateAccountStatus(Me)
    End Sub
#End Region

#Region "Connect Tasks"
    Private Sub TimerConnectTask_Tick(sender As Object, e As EventArgs) Handles TimerConnectTask.Tick
        Try
            ' The timer is stopped for the whole tick so the modal dialogs shown here cannot let
            ' later ticks run while this one is still in progress.
            TimerConnectTask.Stop()
            If Not AppService.IsProcessRunning("") Then
                Try
                    ' Disposing the Process object right after Start releases only the handle, and
                    ' the started task keeps running.
                    Using taskProcess As New Process()
                        taskProcess.StartInfo.FileName = Application.StartupPath & ""
                        taskProcess.StartInfo.WorkingDirectory = Application.StartupPath
                        taskProcess.Start()
                    End Using
                Catch ex As Exception
                    taskStartFailures += 1
                End Try
            End If
            ' After the fifth failed start, answering Yes opens the download dialog and returns
            ' without restarting the timer, and any other answer reaches End, which terminates the
            ' application at once.
            If taskStartFailures >= 5 Then
                Dim result As DialogResult
                result = MessageBox.Show(ResourceStrings.AskToReinstallConnect, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    My.Forms.DownloadUpdate.StartPosition = FormStartPosition.CenterScreen
                    My.Forms.DownloadUpdate.ShowDialog()
                    Return
                End If
                End
            End If
            TimerConnectTask.Start()
        Catch ex As Exception
            ' After an unexpected error, the timer is stopped while the message is shown and then
            ' started again, so checks continue.
            TimerConnectTask.Stop()
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            TimerConnectTask.Start()
        End Try
    End Sub
#End Region

End Class
End Namespace
