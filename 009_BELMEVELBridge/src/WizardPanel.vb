''' <summary>A page of the wizard: a panel that carries a caption (Text).</summary>
Public Class WizardPanel
    Inherits System.Windows.Forms.Panel

    <System.ComponentModel.Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property

End Class
