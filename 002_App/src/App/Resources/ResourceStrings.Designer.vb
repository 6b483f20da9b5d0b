Namespace App.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Partial Module ResourceStrings
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ResourceStrings", GetType(ResourceStrings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property AskToDeleteErrorReport() As String
            Get
                Return ResourceManager.GetString("AskToDeleteErrorReport", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AskToReinstallConnect() As String
            Get
                Return ResourceManager.GetString("AskToReinstallConnect", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AskToReinstallProducts() As String
            Get
                Return ResourceManager.GetString("AskToReinstallProducts", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AskToSignOut() As String
            Get
                Return ResourceManager.GetString("AskToSignOut", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AskToUninstallProducts() As String
            Get
                Return ResourceManager.GetString("AskToUninstallProducts", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MsgNoConnectServer() As String
            Get
                Return ResourceManager.GetString("MsgNoConnectServer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MsgSubmittedErrorReport() As String
            Get
                Return ResourceManager.GetString("MsgSubmittedErrorReport", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MsgSubmittedErrorReports() As String
            Get
                Return ResourceManager.GetString("MsgSubmittedErrorReports", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatusCriticalError_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Critical_Error-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusInformation_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Information-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusInformation_grey_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Information-grey-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusInformation_grey_48x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Information-grey-48x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusSecurityCritical_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Security_Critical-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusSecurityOK_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Security_OK-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusSecurityWarning_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Security_Warning-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StatusWarning_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status-Warning-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StringFreeUser() As String
            Get
                Return ResourceManager.GetString("StringFreeUser", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringLicensedUser() As String
            Get
                Return ResourceManager.GetString("StringLicensedUser", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringNotifications() As String
            Get
                Return ResourceManager.GetString("StringNotifications", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringProducts() As String
            Get
                Return ResourceManager.GetString("StringProducts", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringRegion() As String
            Get
                Return ResourceManager.GetString("StringRegion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringReports() As String
            Get
                Return ResourceManager.GetString("StringReports", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringSubject() As String
            Get
                Return ResourceManager.GetString("StringSubject", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringSubmitted() As String
            Get
                Return ResourceManager.GetString("StringSubmitted", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringUnread() As String
            Get
                Return ResourceManager.GetString("StringUnread", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringUnreadNotifications() As String
            Get
                Return ResourceManager.GetString("StringUnreadNotifications", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringUnsubmitted() As String
            Get
                Return ResourceManager.GetString("StringUnsubmitted", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StringVersion() As String
            Get
                Return ResourceManager.GetString("StringVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Synchronize_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Synchronize-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Uninstall_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Uninstall-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Upload_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upload-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("User-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UserInformation_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("User_Information-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Web_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Web-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property WebsiteAccountUrl() As String
            Get
                Return ResourceManager.GetString("WebsiteAccountUrl", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebsiteLink() As String
            Get
                Return ResourceManager.GetString("WebsiteLink", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WelcomeUserGuide_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Welcome_User_Guide-16x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property WelcomeUserGuide_48x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Welcome_User_Guide-48x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property norroRo_120x28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("norroRo-120x28", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
