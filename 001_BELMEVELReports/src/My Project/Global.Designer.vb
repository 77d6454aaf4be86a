Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>Captions the reports share.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module [Global]

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BELMEVEL.Reports.Global", GetType([Global]).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property CAP_NO_PRIVILEGE() As String
            Get
                Return ResourceManager.GetString("CAP_NO_PRIVILEGE")
            End Get
        End Property
    End Module
End Namespace
