Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Bianco() As Global.System.Drawing.Color
            Get
                Return CType(Me("Bianco"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Bianco") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Nero() As Global.System.Drawing.Color
            Get
                Return CType(Me("Nero"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Nero") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")>  _
        Public Property Medio() As Global.System.Drawing.Font
            Get
                Return CType(Me("Medio"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Medio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 15.75pt")>  _
        Public Property Grande() As Global.System.Drawing.Font
            Get
                Return CType(Me("Grande"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Grande") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property Rosso() As Global.System.Drawing.Color
            Get
                Return CType(Me("Rosso"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Rosso") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Yellow")>  _
        Public Property Giallo() As Global.System.Drawing.Color
            Get
                Return CType(Me("Giallo"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Giallo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property SelBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SelBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SelBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")>  _
        Public Property SelFontSize() As Global.System.Drawing.Font
            Get
                Return CType(Me("SelFontSize"),Global.System.Drawing.Font)
            End Get
            Set
                Me("SelFontSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property SelForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SelForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SelForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Username() As String
            Get
                Return CType(Me("Username"),String)
            End Get
            Set
                Me("Username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Password() As String
            Get
                Return CType(Me("Password"),String)
            End Get
            Set
                Me("Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.updates.example/files/dorvotec.exe")>  _
        Public Property NewVersionUrl() As String
            Get
                Return CType(Me("NewVersionUrl"),String)
            End Get
            Set
                Me("NewVersionUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RalvevanPlayer.ini")>  _
        Public Property RalvevanPlayerINI() As String
            Get
                Return CType(Me("RalvevanPlayerINI"),String)
            End Get
            Set
                Me("RalvevanPlayerINI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Colori1")>  _
        Public Property Colori() As String
            Get
                Return CType(Me("Colori"),String)
            End Get
            Set
                Me("Colori") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DownloadFileDir() As String
            Get
                Return CType(Me("DownloadFileDir"),String)
            End Get
            Set
                Me("DownloadFileDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutomaticLogon() As Boolean
            Get
                Return CType(Me("AutomaticLogon"),Boolean)
            End Get
            Set
                Me("AutomaticLogon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("cilpfind.exe")>  _
        Public Property RalvevanPlayerEXE() As String
            Get
                Return CType(Me("RalvevanPlayerEXE"),String)
            End Get
            Set
                Me("RalvevanPlayerEXE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServer() As String
            Get
                Return CType(Me("ProxyServer"),String)
            End Get
            Set
                Me("ProxyServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyUserName() As String
            Get
                Return CType(Me("ProxyUserName"),String)
            End Get
            Set
                Me("ProxyUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyPassword() As String
            Get
                Return CType(Me("ProxyPassword"),String)
            End Get
            Set
                Me("ProxyPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyPort() As String
            Get
                Return CType(Me("ProxyPort"),String)
            End Get
            Set
                Me("ProxyPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ProxyEnabled() As Boolean
            Get
                Return CType(Me("ProxyEnabled"),Boolean)
            End Get
            Set
                Me("ProxyEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyDomain() As String
            Get
                Return CType(Me("ProxyDomain"),String)
            End Get
            Set
                Me("ProxyDomain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DorvoTec 4.1")>  _
        Public Property AppTitle() As String
            Get
                Return CType(Me("AppTitle"),String)
            End Get
            Set
                Me("AppTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4.1")>  _
        Public Property Version() As String
            Get
                Return CType(Me("Version"),String)
            End Get
            Set
                Me("Version") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.audiobooks.example/ralvevan-download/logon.php")>  _
        Public Property LogonUrl() As String
            Get
                Return CType(Me("LogonUrl"),String)
            End Get
            Set
                Me("LogonUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.audiobooks.example/ralvevan-download/commit.php")>  _
        Public Property CommitUrl() As String
            Get
                Return CType(Me("CommitUrl"),String)
            End Get
            Set
                Me("CommitUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.audiobooks.example/ricerca-audiolibri")>  _
        Public Property ShopUrl() As String
            Get
                Return CType(Me("ShopUrl"),String)
            End Get
            Set
                Me("ShopUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://audiobooks.example/ralvevan-download")>  _
        Public Property BaseUrl() As String
            Get
                Return CType(Me("BaseUrl"),String)
            End Get
            Set
                Me("BaseUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.audiobooks.example/ralvevan-download/clearV2.php")>  _
        Public Property Clear() As String
            Get
                Return CType(Me("Clear"),String)
            End Get
            Set
                Me("Clear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 18pt")>  _
        Public Property Grandissimo() As Global.System.Drawing.Font
            Get
                Return CType(Me("Grandissimo"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Grandissimo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("310, 20")>  _
        Public Property FrmLogin_txt_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmLogin_txt_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmLogin_txt_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("237, 20")>  _
        Public Property FrmLogin_txt_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmLogin_txt_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmLogin_txt_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("310, 20")>  _
        Public Property FrmLogin_txt_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmLogin_txt_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmLogin_txt_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("111, 41")>  _
        Public Property FrmLogin_txtEmail_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtEmail_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtEmail_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("111, 41")>  _
        Public Property FrmLogin_txtEmail_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtEmail_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtEmail_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("184, 41")>  _
        Public Property FrmLogin_txtEmail_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtEmail_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtEmail_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("111, 76")>  _
        Public Property FrmLogin_txtPassword_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtPassword_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtPassword_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("111, 76")>  _
        Public Property FrmLogin_txtPassword_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtPassword_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtPassword_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("184, 76")>  _
        Public Property FrmLogin_txtPassword_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmLogin_txtPassword_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmLogin_txtPassword_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("569, 20")>  _
        Public Property FrmSettings_txtUsername_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtUsername_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtUsername_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("156, 29")>  _
        Public Property FrmSettings_txtUsername_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtUsername_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtUsername_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("569, 20")>  _
        Public Property FrmSettings_txtPassword_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtPassword_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtPassword_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("156, 73")>  _
        Public Property FrmSettings_txtPassword_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtPassword_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtPassword_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("392, 20")>  _
        Public Property FrmSettings_txtProxyServer_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyServer_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("236, 77")>  _
        Public Property FrmSettings_txtProxyServer_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyServer_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 20")>  _
        Public Property FrmSettings_txtProxyPort_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPort_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("634, 77")>  _
        Public Property FrmSettings_txtProxyPort_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPort_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("498, 20")>  _
        Public Property FrmSettings_txtProxyDomain_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("236, 125")>  _
        Public Property FrmSettings_txtProxyDomain_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("246, 20")>  _
        Public Property FrmSettings_txtProxyUsername_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("236, 173")>  _
        Public Property FrmSettings_txtProxyUsername_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("246, 20")>  _
        Public Property FrmSettings_txtProxyPassword_GrandeSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_GrandeSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_GrandeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("488, 173")>  _
        Public Property FrmSettings_txtProxyPassword_GrandeLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_GrandeLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_GrandeLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("657, 20")>  _
        Public Property FrmSettings_txtUsername_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtUsername_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtUsername_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("657, 20")>  _
        Public Property FrmSettings_txtUsername_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtUsername_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtUsername_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("83, 29")>  _
        Public Property FrmSettings_txtUsername_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtUsername_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtUsername_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("83, 29")>  _
        Public Property FrmSettings_txtUsername_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtUsername_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtUsername_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("657, 20")>  _
        Public Property FrmSettings_txtPassword_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtPassword_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtPassword_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("657, 20")>  _
        Public Property FrmSettings_txtPassword_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtPassword_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtPassword_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("83, 73")>  _
        Public Property FrmSettings_txtPassword_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtPassword_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtPassword_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("83, 73")>  _
        Public Property FrmSettings_txtPassword_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtPassword_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtPassword_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("503, 20")>  _
        Public Property FrmSettings_txtProxyServer_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyServer_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("503, 20")>  _
        Public Property FrmSettings_txtProxyServer_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyServer_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 76")>  _
        Public Property FrmSettings_txtProxyServer_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyServer_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 76")>  _
        Public Property FrmSettings_txtProxyServer_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyServer_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyServer_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 20")>  _
        Public Property FrmSettings_txtProxyPort_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPort_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 20")>  _
        Public Property FrmSettings_txtProxyPort_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPort_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("634, 77")>  _
        Public Property FrmSettings_txtProxyPort_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPort_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("634, 77")>  _
        Public Property FrmSettings_txtProxyPort_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPort_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPort_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("609, 20")>  _
        Public Property FrmSettings_txtProxyDomain_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("609, 20")>  _
        Public Property FrmSettings_txtProxyDomain_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 125")>  _
        Public Property FrmSettings_txtProxyDomain_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 125")>  _
        Public Property FrmSettings_txtProxyDomain_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyDomain_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyDomain_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("301, 20")>  _
        Public Property FrmSettings_txtProxyUsername_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("301, 20")>  _
        Public Property FrmSettings_txtProxyUsername_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 173")>  _
        Public Property FrmSettings_txtProxyUsername_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("125, 173")>  _
        Public Property FrmSettings_txtProxyUsername_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyUsername_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyUsername_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("301, 20")>  _
        Public Property FrmSettings_txtProxyPassword_MedioSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_MedioSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_MedioSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("301, 20")>  _
        Public Property FrmSettings_txtProxyPassword_SelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_SelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_SelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("435, 173")>  _
        Public Property FrmSettings_txtProxyPassword_MedioLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_MedioLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_MedioLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("435, 173")>  _
        Public Property FrmSettings_txtProxyPassword_SelLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmSettings_txtProxyPassword_SelLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmSettings_txtProxyPassword_SelLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property FrmMain_SelTreeRowSize() As Integer
            Get
                Return CType(Me("FrmMain_SelTreeRowSize"),Integer)
            End Get
            Set
                Me("FrmMain_SelTreeRowSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property FrmMain_MedioRowSize() As Integer
            Get
                Return CType(Me("FrmMain_MedioRowSize"),Integer)
            End Get
            Set
                Me("FrmMain_MedioRowSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property FrmMain_GrandeTreeRowSize() As Integer
            Get
                Return CType(Me("FrmMain_GrandeTreeRowSize"),Integer)
            End Get
            Set
                Me("FrmMain_GrandeTreeRowSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxLogLines() As Integer
            Get
                Return CType(Me("MaxLogLines"),Integer)
            End Get
            Set(value As Integer)
                Me("MaxLogLines") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User() As User
            Get
                Return CType(Me("User"),User)
            End Get
            Set(value As User)
                Me("User") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DownloadDir() As String
            Get
                Return CType(Me("DownloadDir"),String)
            End Get
            Set(value As String)
                Me("DownloadDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("false")>  _
        Public Property DaisyDownload() As Boolean
            Get
                Return CType(Me("DaisyDownload"),Boolean)
            End Get
            Set(value As Boolean)
                Me("DaisyDownload") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonSelBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NonSelBackColor"),Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("NonSelBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NonSelForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NonSelForeColor"),Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("NonSelForeColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("start")>  _
        Public Property Command() As String
            Get
                Return CType(Me("Command"),String)
            End Get
            Set(value As String)
                Me("Command") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MacAddressRestService() As String
            Get
                Return CType(Me("MacAddressRestService"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DorvoTec.My.MySettings
            Get
                Return Global.DorvoTec.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
