''' <summary>
''' Plain in-memory holder. Each name and its ID are stored separately, so setting one never updates
''' the other.
''' </summary>
Public Class FBTDetails
    Implements IFBTDetails

    Private mAssesseeCategory As String
    Private mAssesseeCategoryID As Integer
    Private mAssesseeType As String
    Private mAssesseeTypeID As Integer
    Private mIsPurchaseApplicable As Boolean

    ''' <summary>
    ''' Fields start as Nothing for strings, 0 for IDs and False for IsPurchaseApplicable.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property AssesseeCategory() As String Implements IFBTDetails.AssesseeCategory
        Get
            Return Me.mAssesseeCategory
        End Get
        Set(ByVal Value As String)
            Me.mAssesseeCategory = Value
        End Set
    End Property
    Public Property AssesseeCategoryID() As Integer Implements IFBTDetails.AssesseeCategoryID
        Get
            Return Me.mAssesseeCategoryID
        End Get
        Set(ByVal Value As Integer)

            Me.mAssesseeCategoryID = Value
        End Set
    End Property
    Public Property AssesseeType() As String Implements IFBTDetails.AssesseeType
        Get
            Return Me.mAssesseeType
        End Get
        Set(ByVal Value As String)
            Me.mAssesseeType = Value
        End Set
    End Property
    Public Property AssesseeTypeID() As Integer Implements IFBTDetails.AssesseeTypeID
        Get
            Return Me.mAssesseeTypeID
        End Get
        Set(ByVal Value As Integer)
            Me.mAssesseeTypeID = Value
        End Set
    End Property


    Public Property IsPurchaseApplicable() As Boolean Implements IFBTDetails.IsSurchargeApplicable
        Get
            Return Me.mIsPurchaseApplicable

        End Get
        Set(ByVal Value As Boolean)
            Me.mIsPurchaseApplicable = Value
        End Set
    End Property

    Public Property PanIncomeTaxNumber() As String Implements IFBTDetails.PanIncomeTaxNumber

    ''' <summary>
    ''' Load, Reset and Save have empty bodies, so calling them leaves every property as it is.
    ''' </summary>
    Public Sub Load() Implements IFBTDetails.Load

    End Sub

    Public Sub Reset() Implements IFBTDetails.Reset

    End Sub

    Public Sub Save() Implements IFBTDetails.Save

    End Sub
End Class
