' Exposes the project's settings as My.Settings, returning the shared MySettings.Default instance
' so every caller reads and writes the same settings object.
Option Strict On
Option Explicit On

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Verification.My.MySettings
            Get
                Return Global.Verification.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
