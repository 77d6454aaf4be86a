''' <summary>
''' Raised when a mandatory column was left empty; InputControl is the control to focus.
''' </summary>
Public Class WasValidationErrorInMandatoryColumnException
    Inherits Exception

    Private mInputControl As System.Windows.Forms.Control

    Public Sub New(ByVal message As String, ByVal inputControl As System.Windows.Forms.Control)
        MyBase.New(message)
        mInputControl = inputControl
    End Sub

    Public ReadOnly Property InputControl() As System.Windows.Forms.Control
        Get
            Return mInputControl
        End Get
    End Property
End Class
