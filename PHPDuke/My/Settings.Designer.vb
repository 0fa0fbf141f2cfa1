Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerato"& _ 
        "r", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PROJECT_LOC() As String
            Get
                Return CType(Me("PROJECT_LOC"),String)
            End Get
            Set
                Me("PROJECT_LOC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OPENFILE_LOC() As String
            Get
                Return CType(Me("OPENFILE_LOC"),String)
            End Get
            Set
                Me("OPENFILE_LOC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("*.php")>  _
        Public Property DEFAULT_FILTER() As String
            Get
                Return CType(Me("DEFAULT_FILTER"),String)
            End Get
            Set
                Me("DEFAULT_FILTER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PHPEXE_PATH() As String
            Get
                Return CType(Me("PHPEXE_PATH"),String)
            End Get
            Set
                Me("PHPEXE_PATH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PHPHELP_PATH() As String
            Get
                Return CType(Me("PHPHELP_PATH"),String)
            End Get
            Set
                Me("PHPHELP_PATH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HTMLHELP_PATH() As String
            Get
                Return CType(Me("HTMLHELP_PATH"),String)
            End Get
            Set
                Me("HTMLHELP_PATH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LOCAL_HOST() As String
            Get
                Return CType(Me("LOCAL_HOST"),String)
            End Get
            Set
                Me("LOCAL_HOST") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property HORPANEL() As Boolean
            Get
                Return CType(Me("HORPANEL"),Boolean)
            End Get
            Set
                Me("HORPANEL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property LOCAL_PATH() As String
            Get
                Return CType(Me("LOCAL_PATH"),String)
            End Get
            Set
                Me("LOCAL_PATH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_SERVER() As String
            Get
                Return CType(Me("REMOTE_SERVER"),String)
            End Get
            Set
                Me("REMOTE_SERVER") = value
            End Set
        End Property        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Backcolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Backcolor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Backcolor") = value
            End Set
        End Property        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Courier New, 9.75pt")>  _
        Public Property Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Font") = value
            End Set
        End Property        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Linenumbers() As Boolean
            Get
                Return CType(Me("Linenumbers"),Boolean)
            End Get
            Set
                Me("Linenumbers") = value
            End Set
        End Property        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowProject() As Boolean
            Get
                Return CType(Me("ShowProject"),Boolean)
            End Get
            Set
                Me("ShowProject") = value
            End Set
        End Property        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFTP() As Boolean
            Get
                Return CType(Me("ShowFTP"),Boolean)
            End Get
            Set
                Me("ShowFTP") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.PHPDuke.My.MySettings
            Get
                Return Global.PHPDuke.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
