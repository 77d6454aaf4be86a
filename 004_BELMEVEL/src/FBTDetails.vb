''' <summary>
''' The company's FBT assessee details, kept as a single row in AdditionalInfoFBT. Each name and
''' its ID are stored separately, so setting one never updates the other.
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


    ''' <summary>
    ''' Callers using IFBTDetails see this as IsSurchargeApplicable, and Load and Save map it to the
    ''' IsSurchargeApplicable column and parameter.
    ''' </summary>
    Public Property IsPurchaseApplicable() As Boolean Implements IFBTDetails.IsSurchargeApplicable
        Get
            Return Me.mIsPurchaseApplicable

        End Get
        Set(ByVal Value As Boolean)
            Me.mIsPurchaseApplicable = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the others, this is auto-implemented with no m-prefixed field, so Load and Reset set
    ''' it through the property.
    ''' </summary>
    Public Property PanIncomeTaxNumber() As String Implements IFBTDetails.PanIncomeTaxNumber

    ''' <summary>
    ''' Reads the first row of AdditionalInfoFBT; with no row the fields keep their values.
    ''' </summary>
    Public Sub Load() Implements IFBTDetails.Load
        ' The query can return several rows, but only the first is read.
        Dim dr As System.Data.SqlClient.SqlDataReader = New DataAccess().GetDataReader("SELECT * FROM AdditionalInfoFBT")
        If dr.Read() Then
            mAssesseeType = CheckNullString(dr("AssesseeType"))
            ' Each ID goes through CheckNullDecimal before CInt, so a missing or null value is
            ' handled before the integer conversion.
            mAssesseeTypeID = CInt(CheckNullDecimal(dr("AssesseeTypeID")))
            mAssesseeCategory = CheckNullString(dr("AssesseeCategory"))
            mAssesseeCategoryID = CInt(CheckNullDecimal(dr("AssesseeCategoryID")))
            ' Any nonzero stored value counts as applicable, so 1 or 2 give True and 0 gives
            ' False.
            mIsPurchaseApplicable = CheckNullDecimal(dr("IsSurchargeApplicable")) <> 0
            PanIncomeTaxNumber = CheckNullString(dr("PAN"))
        End If
        ' Closing here frees the reader's connection once the single row has been copied into the
        ' fields.
        dr.Close()
    End Sub

    Public Sub Reset() Implements IFBTDetails.Reset
        ' Reset gives empty strings rather than the Nothing a new instance starts with, so code
        ' testing for Nothing sees a difference.
        mAssesseeType = String.Empty
        mAssesseeTypeID = 0
        mAssesseeCategory = String.Empty
        mAssesseeCategoryID = 0
        mIsPurchaseApplicable = False
        PanIncomeTaxNumber = String.Empty
    End Sub

    ''' <summary>
    ''' All six current values are sent on every call, so fields never loaded or set go out as their
    ''' defaults, such as 0 for an ID.
    ''' </summary>
    Public Sub Save() Implements IFBTDetails.Save
        Dim da As New DataAccess
        da.AddParam("@AssesseeType", mAssesseeType)
        da.AddParam("@AssesseeTypeID", mAssesseeTypeID)
        da.AddParam("@AssesseeCategory", mAssesseeCategory)
        da.AddParam("@AssesseeCategoryID", mAssesseeCategoryID)
        da.AddParam("@IsSurchargeApplicable", mIsPurchaseApplicable)
        da.AddParam("@PAN", PanIncomeTaxNumber)
        da.RunProc("usp_ModifyAdditionalInfoFBT")
    End Sub
End Class
