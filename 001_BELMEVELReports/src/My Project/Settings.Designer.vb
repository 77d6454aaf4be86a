Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The reports' user settings (Settings.settings).</summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>How a report's drill-down shows its detail: 0 opens the transaction detail beside the row.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ReportViewer() As Integer
            Get
                Return CType(Me("ReportViewer"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ReportViewer") = value
            End Set
        End Property

        ''' <summary>The value the bank reconciliation's designer binds its buttons' and grids' ACol to.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ACol() As String
            Get
                Return CType(Me("ACol"), String)
            End Get
            Set(ByVal value As String)
                Me("ACol") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BELMEVEL.Reports.My.MySettings
            Get
                Return Global.BELMEVEL.Reports.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
