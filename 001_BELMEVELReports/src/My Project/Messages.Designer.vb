Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The messages the reports show.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module [Messages]

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BELMEVEL.Reports.Messages", GetType([Messages]).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Msg74() As String
            Get
                Return ResourceManager.GetString("Msg74")
            End Get
        End Property
    End Module
End Namespace
