''' <summary>
''' Eager singleton plus a shared Form slot, MDIForm, that stays Nothing until a caller sets it.
''' </summary>
Public Class TPPUI
    Private Shared ReadOnly instance As TPPUI = New TPPUI()
    Private Shared mMDIForm As System.Windows.Forms.Form

    Public Shared Function GetInstance() As TPPUI
        Return instance
    End Function

    ''' <summary>
    ''' Private, so GetInstance is the only source.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Property MDIForm() As System.Windows.Forms.Form
        Get
            Return mMDIForm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            mMDIForm = value
        End Set
    End Property

End Class
