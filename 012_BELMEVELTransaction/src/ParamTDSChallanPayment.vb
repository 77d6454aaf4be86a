''' <summary>
''' Holds two Boolean switches, PrintAsTDSChallan and IsRegularAssessment, each a plain property
''' over its own private field that starts False until set; TDSChallanPayment keeps one as its
''' displayOptions.
''' </summary>
Public Class ParamTDSChallanPayment

    Private mPrintAsTDSChallan As Boolean
    Public Property PrintAsTDSChallan() As Boolean
        Get
            Return mPrintAsTDSChallan
        End Get
        Set(ByVal value As Boolean)
            mPrintAsTDSChallan = value
        End Set
    End Property
    Private mIsRegularAssessment As Boolean
    Public Property IsRegularAssessment() As Boolean
        Get
            Return mIsRegularAssessment
        End Get
        Set(ByVal value As Boolean)
            mIsRegularAssessment = value
        End Set
    End Property

    Private Sub Reset()

    End Sub

End Class
