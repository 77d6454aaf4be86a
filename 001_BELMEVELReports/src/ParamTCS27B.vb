' Holds the options for a TCS 27B report request, inheriting ReportOptionsBase and satisfying
' IParamTCS27B. Every property is a plain pass-through to its own backing field. Setters store the
' value as given, with no trimming, validation or change notification, so any checks on address,
' contact or form details must happen in callers. Serializable lets the whole option set,
' including the window identifier, travel as one object.
#Region "Import Namespace"
Imports System
#End Region

<Serializable()> _
Public Class ParamTCS27B
    Inherits ReportOptionsBase
    Implements IParamTCS27B


#Region "Member Variables"
    ''' <summary>
    ''' Address parts are separate free-text strings, and empty or Nothing values are kept as they
    ''' are.
    ''' </summary>
    Private mFlatNo As String
    Private mNameOfPremises As String
    Private mRoadOrStreetOrLane As String
    Private mAreaOrLocation As String
    Private mTownOrCityOrDistrict As String
    Private mState As String
    ''' <summary>
    ''' PinCode and Telephone are strings, so leading zeros and separators survive unchanged.
    ''' </summary>
    Private mPinCode As String
    Private mTelephone As String
    Private mEMail As String
    ''' <summary>
    ''' Unset Date fields hold Date.MinValue, which callers cannot tell apart from a value that was
    ''' set on purpose.
    ''' </summary>
    Private mChallanDateTill As Date
    ''' <summary>
    ''' An unset FormType holds the underlying enum value 0 until assigned.
    ''' </summary>
    Private mFormType As Enums.eFormName
    Private mPreviousReceiptNo As String
    ''' <summary>
    ''' Stored as text, so a count such as "3" and non-numeric input are accepted alike.
    ''' </summary>
    Private mNoOfAnnexuresEnclosed As String
    Private mOtherInformation As String
    Private mPlace As String
    Private mDateOfReport As Date
    ''' <summary>
    ''' Backing field for WindowID; like the other fields, it is Nothing until set.
    ''' </summary>
    Private sWindowID As String

#End Region

#Region "Public Properties"

    Public Property WindowID() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.WindowID
        Get
            Return sWindowID
        End Get
        Set(ByVal Value As String)
            sWindowID = Value
        End Set
    End Property

    Public Property AreaOrLocation() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.AreaOrLocation
        Get
            Return mAreaOrLocation
        End Get
        Set(ByVal Value As String)
            mAreaOrLocation = Value
        End Set
    End Property

    ''' <summary>
    ''' Returned exactly as stored; no time portion is stripped, so a value with a time of day keeps
    ''' it.
    ''' </summary>
    Public Property ChallanDateTill() As Date Implements Global.BELMEVEL.Reports.IParamTCS27B.ChallanDateTill
        Get
            Return mChallanDateTill
        End Get
        Set(ByVal Value As Date)
            mChallanDateTill = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as ChallanDateTill: the stored Date comes back as is, time part included.
    ''' </summary>
    Public Property DateOfReport() As Date Implements Global.BELMEVEL.Reports.IParamTCS27B.DateOfReport
        Get
            Return mDateOfReport
        End Get
        Set(ByVal Value As Date)
            mDateOfReport = Value
        End Set
    End Property

    ''' <summary>
    ''' No format check is made here, and any text is accepted.
    ''' </summary>
    Public Property EMail() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.EMail
        Get
            Return mEMail
        End Get
        Set(ByVal Value As String)
            mEMail = Value
        End Set
    End Property

    Public Property FlatNo() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.FlatNo
        Get
            Return mFlatNo
        End Get
        Set(ByVal Value As String)
            mFlatNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Values cast to eFormName that match no member are stored too.
    ''' </summary>
    Public Property FormType() As Enums.eFormName Implements Global.BELMEVEL.Reports.IParamTCS27B.FormType
        Get
            Return mFormType
        End Get
        Set(ByVal Value As Enums.eFormName)
            mFormType = Value
        End Set
    End Property

    Public Property NameOfPremises() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.NameOfPremises
        Get
            Return mNameOfPremises
        End Get
        Set(ByVal Value As String)
            mNameOfPremises = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept as a string to match IParamTCS27B, so any arithmetic on it needs a conversion that can
    ''' fail on non-numeric text.
    ''' </summary>
    Public Property NoOfAnnexuresEnclosed() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.NoOfAnnexuresEnclosed
        Get
            Return mNoOfAnnexuresEnclosed
        End Get
        Set(ByVal Value As String)
            mNoOfAnnexuresEnclosed = Value
        End Set
    End Property
    Public Property OtherInformation() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.OtherInformation
        Get
            Return mOtherInformation
        End Get
        Set(ByVal Value As String)
            mOtherInformation = Value
        End Set
    End Property
    Public Property PinCode() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.PinCode
        Get
            Return mPinCode
        End Get
        Set(ByVal Value As String)
            mPinCode = Value
        End Set
    End Property

    Public Property Place() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.Place
        Get
            Return mPlace
        End Get
        Set(ByVal Value As String)
            mPlace = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored verbatim; nothing here decides whether a receipt number is required.
    ''' </summary>
    Public Property PreviousReceiptNo() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.PreviousReceiptNo
        Get
            Return mPreviousReceiptNo
        End Get
        Set(ByVal Value As String)
            mPreviousReceiptNo = Value
        End Set
    End Property
    Public Property RoadOrStreetOrLane() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.RoadOrStreetOrLane
        Get
            Return mRoadOrStreetOrLane
        End Get
        Set(ByVal Value As String)
            mRoadOrStreetOrLane = Value
        End Set
    End Property
    ''' <summary>
    ''' State is free text here, unlike the Integer state codes used in the record structures.
    ''' </summary>
    Public Property State() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.State
        Get
            Return mState
        End Get
        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property
    Public Property Telephone() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.Telephone
        Get
            Return mTelephone
        End Get
        Set(ByVal Value As String)
            mTelephone = Value
        End Set
    End Property
    Public Property TownOrCityOrDistrict() As String Implements Global.BELMEVEL.Reports.IParamTCS27B.TownOrCityOrDistrict
        Get
            Return mTownOrCityOrDistrict
        End Get
        Set(ByVal Value As String)
            mTownOrCityOrDistrict = Value
        End Set
    End Property
#End Region

#Region "Public Methods"

    Public Overrides Sub Reset()

    End Sub
#End Region

End Class
