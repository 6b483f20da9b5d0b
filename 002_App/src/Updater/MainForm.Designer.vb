Namespace Updater
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStripStatusAccount = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonSignIn = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageProducts = New System.Windows.Forms.TabPage()
        Me.ListViewProducts = New System.Windows.Forms.ListView()
        Me.ColumnHeaderProduct = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderInstalledVersion = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderAvailableVersion = New System.Windows.Forms.ColumnHeader()
        Me.ToolStripProducts = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonCheckForUpdates = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonReinstall = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonUninstall = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExecute = New System.Windows.Forms.ToolStripButton()
        Me.TabPageErrorReports = New System.Windows.Forms.TabPage()
        Me.ListViewErrorReports = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.StatusStripErrorReports = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelSubmitted = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelUnsubmitted = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripErrorReports = New System.Windows.Forms.ToolStrip()
        Me.ToolStripComboBoxErrorReportsProducts = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButtonRefreshErrorReports = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonUploadReports = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDeleteReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDiagnoseReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonAutoReport = New System.Windows.Forms.ToolStripButton()
        Me.TabPageAbout = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelUserName = New System.Windows.Forms.Label()
        Me.StatusStripAbout = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSplitButtonSignIn = New System.Windows.Forms.ToolStripSplitButton()
        Me.CreateAnAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButtonSignedIn = New System.Windows.Forms.ToolStripSplitButton()
        Me.OpenMyAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SignOutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorkerSignIn = New System.ComponentModel.BackgroundWorker()
        Me.TimerConnectTask = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusAccount.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageProducts.SuspendLayout()
        Me.ToolStripProducts.SuspendLayout()
        Me.TabPageErrorReports.SuspendLayout()
        Me.StatusStripErrorReports.SuspendLayout()
        Me.ToolStripErrorReports.SuspendLayout()
        Me.TabPageAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripStatusAccount
        '
        Me.ToolStripStatusAccount.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSignIn})
        Me.ToolStripStatusAccount.Name = "ToolStripStatusAccount"
        '
        'ToolStripButtonSignIn
        '
        Me.ToolStripButtonSignIn.Name = "ToolStripButtonSignIn"
        Me.ToolStripButtonSignIn.Text = "Sign in"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageProducts)
        Me.TabControl1.Controls.Add(Me.TabPageErrorReports)
        Me.TabControl1.Controls.Add(Me.TabPageAbout)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPageProducts
        '
        Me.TabPageProducts.Controls.Add(Me.ListViewProducts)
        Me.TabPageProducts.Controls.Add(Me.ToolStripProducts)
        Me.TabPageProducts.Name = "TabPageProducts"
        Me.TabPageProducts.Text = "Products"
        '
        'ListViewProducts
        '
        Me.ListViewProducts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderProduct, Me.ColumnHeaderInstalledVersion, Me.ColumnHeaderAvailableVersion})
        Me.ListViewProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewProducts.FullRowSelect = True
        Me.ListViewProducts.Name = "ListViewProducts"
        Me.ListViewProducts.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderProduct
        '
        Me.ColumnHeaderProduct.Text = "Product"
        Me.ColumnHeaderProduct.Width = 200
        '
        'ColumnHeaderInstalledVersion
        '
        Me.ColumnHeaderInstalledVersion.Text = "Installed"
        Me.ColumnHeaderInstalledVersion.Width = 120
        '
        'ColumnHeaderAvailableVersion
        '
        Me.ColumnHeaderAvailableVersion.Text = "Available"
        Me.ColumnHeaderAvailableVersion.Width = 120
        '
        'ToolStripProducts
        '
        Me.ToolStripProducts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonCheckForUpdates, Me.ToolStripButtonReinstall, Me.ToolStripButtonUninstall, Me.ToolStripButtonExecute})
        Me.ToolStripProducts.Name = "ToolStripProducts"
        '
        'ToolStripButtonCheckForUpdates
        '
        Me.ToolStripButtonCheckForUpdates.Name = "ToolStripButtonCheckForUpdates"
        Me.ToolStripButtonCheckForUpdates.Text = "Check for updates"
        '
        'ToolStripButtonReinstall
        '
        Me.ToolStripButtonReinstall.Name = "ToolStripButtonReinstall"
        Me.ToolStripButtonReinstall.Text = "Reinstall"
        '
        'ToolStripButtonUninstall
        '
        Me.ToolStripButtonUninstall.Name = "ToolStripButtonUninstall"
        Me.ToolStripButtonUninstall.Text = "Uninstall"
        '
        'ToolStripButtonExecute
        '
        Me.ToolStripButtonExecute.Name = "ToolStripButtonExecute"
        Me.ToolStripButtonExecute.Text = "Run"
        '
        'TabPageErrorReports
        '
        Me.TabPageErrorReports.Controls.Add(Me.ListViewErrorReports)
        Me.TabPageErrorReports.Controls.Add(Me.StatusStripErrorReports)
        Me.TabPageErrorReports.Controls.Add(Me.ToolStripErrorReports)
        Me.TabPageErrorReports.Name = "TabPageErrorReports"
        Me.TabPageErrorReports.Text = "Error reports"
        '
        'ListViewErrorReports
        '
        Me.ListViewErrorReports.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListViewErrorReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewErrorReports.FullRowSelect = True
        Me.ListViewErrorReports.Name = "ListViewErrorReports"
        Me.ListViewErrorReports.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Report"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Product"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Module"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Version"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Date"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Error code"
        Me.ColumnHeader10.Width = 80
        '
        'StatusStripErrorReports
        '
        Me.StatusStripErrorReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.ToolStripStatusLabelSubmitted, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabelUnsubmitted})
        Me.StatusStripErrorReports.Name = "StatusStripErrorReports"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Text = "Sent:"
        '
        'ToolStripStatusLabelSubmitted
        '
        Me.ToolStripStatusLabelSubmitted.Name = "ToolStripStatusLabelSubmitted"
        Me.ToolStripStatusLabelSubmitted.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Text = "Not sent:"
        '
        'ToolStripStatusLabelUnsubmitted
        '
        Me.ToolStripStatusLabelUnsubmitted.Name = "ToolStripStatusLabelUnsubmitted"
        Me.ToolStripStatusLabelUnsubmitted.Text = "0"
        '
        'ToolStripErrorReports
        '
        Me.ToolStripErrorReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxErrorReportsProducts, Me.ToolStripButtonRefreshErrorReports, Me.ToolStripButtonUploadReports, Me.ToolStripButtonDeleteReport, Me.ToolStripButtonDiagnoseReport, Me.ToolStripButtonAutoReport})
        Me.ToolStripErrorReports.Name = "ToolStripErrorReports"
        '
        'ToolStripComboBoxErrorReportsProducts
        '
        Me.ToolStripComboBoxErrorReportsProducts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxErrorReportsProducts.Name = "ToolStripComboBoxErrorReportsProducts"
        '
        'ToolStripButtonRefreshErrorReports
        '
        Me.ToolStripButtonRefreshErrorReports.Name = "ToolStripButtonRefreshErrorReports"
        Me.ToolStripButtonRefreshErrorReports.Text = "Refresh"
        '
        'ToolStripButtonUploadReports
        '
        Me.ToolStripButtonUploadReports.Enabled = False
        Me.ToolStripButtonUploadReports.Name = "ToolStripButtonUploadReports"
        Me.ToolStripButtonUploadReports.Text = "Send"
        '
        'ToolStripButtonDeleteReport
        '
        Me.ToolStripButtonDeleteReport.Enabled = False
        Me.ToolStripButtonDeleteReport.Name = "ToolStripButtonDeleteReport"
        Me.ToolStripButtonDeleteReport.Text = "Delete"
        '
        'ToolStripButtonDiagnoseReport
        '
        Me.ToolStripButtonDiagnoseReport.Enabled = False
        Me.ToolStripButtonDiagnoseReport.Name = "ToolStripButtonDiagnoseReport"
        Me.ToolStripButtonDiagnoseReport.Text = "Diagnose"
        '
        'ToolStripButtonAutoReport
        '
        Me.ToolStripButtonAutoReport.CheckOnClick = True
        Me.ToolStripButtonAutoReport.Name = "ToolStripButtonAutoReport"
        Me.ToolStripButtonAutoReport.Text = "Send automatically"
        '
        'TabPageAbout
        '
        Me.TabPageAbout.Controls.Add(Me.PictureBox1)
        Me.TabPageAbout.Controls.Add(Me.LabelUserName)
        Me.TabPageAbout.Controls.Add(Me.StatusStripAbout)
        Me.TabPageAbout.Name = "TabPageAbout"
        Me.TabPageAbout.Text = "About"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 28)
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Location = New System.Drawing.Point(12, 52)
        Me.LabelUserName.Name = "LabelUserName"
        '
        'StatusStripAbout
        '
        Me.StatusStripAbout.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButtonSignIn, Me.ToolStripDropDownButtonSignedIn})
        Me.StatusStripAbout.Name = "StatusStripAbout"
        '
        'ToolStripSplitButtonSignIn
        '
        Me.ToolStripSplitButtonSignIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateAnAccountToolStripMenuItem})
        Me.ToolStripSplitButtonSignIn.Name = "ToolStripSplitButtonSignIn"
        Me.ToolStripSplitButtonSignIn.Text = "Sign in"
        '
        'CreateAnAccountToolStripMenuItem
        '
        Me.CreateAnAccountToolStripMenuItem.Name = "CreateAnAccountToolStripMenuItem"
        Me.CreateAnAccountToolStripMenuItem.Text = "Create an account"
        '
        'ToolStripDropDownButtonSignedIn
        '
        Me.ToolStripDropDownButtonSignedIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMyAccountToolStripMenuItem, Me.SignOutToolStripMenuItem1})
        Me.ToolStripDropDownButtonSignedIn.Name = "ToolStripDropDownButtonSignedIn"
        Me.ToolStripDropDownButtonSignedIn.Visible = False
        '
        'OpenMyAccountToolStripMenuItem
        '
        Me.OpenMyAccountToolStripMenuItem.Name = "OpenMyAccountToolStripMenuItem"
        Me.OpenMyAccountToolStripMenuItem.Text = "Open my account"
        '
        'SignOutToolStripMenuItem1
        '
        Me.SignOutToolStripMenuItem1.Name = "SignOutToolStripMenuItem1"
        Me.SignOutToolStripMenuItem1.Text = "Sign out"
        '
        'TimerConnectTask
        '
        Me.TimerConnectTask.Enabled = True
        Me.TimerConnectTask.Interval = 5000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStripStatusAccount)
        Me.Name = "MainForm"
        Me.Text = "Updater"
        Me.ToolStripStatusAccount.ResumeLayout(False)
        Me.ToolStripStatusAccount.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageProducts.ResumeLayout(False)
        Me.TabPageProducts.PerformLayout()
        Me.ToolStripProducts.ResumeLayout(False)
        Me.ToolStripProducts.PerformLayout()
        Me.TabPageErrorReports.ResumeLayout(False)
        Me.TabPageErrorReports.PerformLayout()
        Me.StatusStripErrorReports.ResumeLayout(False)
        Me.StatusStripErrorReports.PerformLayout()
        Me.ToolStripErrorReports.ResumeLayout(False)
        Me.ToolStripErrorReports.PerformLayout()
        Me.TabPageAbout.ResumeLayout(False)
        Me.TabPageAbout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripAbout.ResumeLayout(False)
        Me.StatusStripAbout.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageProducts As System.Windows.Forms.TabPage
    Friend WithEvents TabPageNotifications As System.Windows.Forms.TabPage
    Friend WithEvents TabPageErrorReports As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainerFeeds As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeViewCategories As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainerFeed As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewMessages As System.Windows.Forms.DataGridView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents BackgroundWorkerSignIn As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerRegisterMachine As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripMessage As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonOpenInBrowser As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPageSupport As System.Windows.Forms.TabPage
    Friend WithEvents ListViewProducts As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderProduct As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderInstalledVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderUpdateSupport As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewErrorReports As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStripProducts As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelProducts As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripNotifications As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonGetNotifications As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNotificationSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStripNotifications As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelNotifications As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStripErrorReports As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelReports As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripErrorReports As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripComboBoxErrorReportsProducts As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButtonUploadReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripProducts As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelUnread As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelSubmitted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelUnsubmitted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerNotifications As System.Windows.Forms.Timer
    Friend WithEvents FileSystemWatcherProducts As System.IO.FileSystemWatcher
    Friend WithEvents ToolStripButtonCheckForUpdates As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonReinstall As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonUninstall As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExecute As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDeleteReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRefreshErrorReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDiagnoseReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPageAbout As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeaderAvailableVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButtonAutoReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusAccount As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonCloseSignIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusVersion As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonCloseUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusUss As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonCloseResolveUssExpiry As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusUpdates As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonCloseResolveProductUpdates As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusReports As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonCloseSubmitAllErrorReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSignIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonResolveUssExpiry As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSubmitAllErrorReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonResolveProductUpdates As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusConnectUpdate As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonToolStripButtonCloseConnectUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonConnectUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BackgroundWorkerUpdateCheck As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelBuildDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelLicenseType As System.Windows.Forms.Label
    Friend WithEvents LabelUserName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelApplicationBuild As System.Windows.Forms.Label
    Friend WithEvents LabelApplicationName As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelRegion As System.Windows.Forms.Label
    Friend WithEvents StatusStripAbout As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSplitButtonSignIn As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripDropDownButtonSignedIn As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents OpenMyAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SignOutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateAnAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerConnectTask As System.Windows.Forms.Timer
    Friend WithEvents FileSystemWatcherJumpList As System.IO.FileSystemWatcher
    Friend WithEvents NotifyIconNotifications As System.Windows.Forms.NotifyIcon
    Friend WithEvents ImageListProducts As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButtonInstallUpdates As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabelBecomeLicensedUser As System.Windows.Forms.LinkLabel

End Class
End Namespace
