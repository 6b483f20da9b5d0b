Namespace Updater
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
