' Holds the settings for an electronic deduction return: the deductor's address and contact
' details, the form and upload type, the challan cut-off and report dates, the place, a previous
' return number and two address-change flags. Each public property is a plain get/set pair over
' one private field. Each one is also the IParamETDS member of the same name, so code that holds
' only the interface reads and writes the same storage. No field depends on another, so callers
' may fill them in any order. Reset, inherited from ReportOptionsBase, is overridden here with an
' empty body, so calling it keeps every value already set.
#Region "Imports Namespace"


#End Region

''' <summary>
''' Options for the electronic deduction return. Serializable, so added fields must be serializable
''' too.
''' </summary>
<Serializable()> _
Public Class ParamETDS
    Inherits ReportOptionsBase
    Implements IParamETDS


#Region "Member Variables"

    ''' <summary>
    ''' FlatNo, PinCode and Telephone are Integer here, unlike the text fields in ParamTCS27B.
    ''' Leading zeros are dropped, so 012345 is stored as 12345, and letters cannot be held. Values
    ''' above 2,147,483,647 do not fit either, so a ten-digit number such as 9876543210 cannot be
    ''' stored.
    ''' </summary>
    Dim mFlatNo As Integer
    ''' <summary>
    ''' The String fields hold Nothing, not an empty string, until their setter runs, so readers of
    ''' NameOfPremises and the other text properties must allow for Nothing.
    ''' </summary>
    Dim mNameOfPremises As String
    Dim mRoadOrStreetOrLane As String
    Dim mAreaOrLocation As String
    Dim mTownOrCityOrDistrict As String
    Dim mState As String
    ''' <summary>
    ''' An unset PinCode or Telephone reads back as 0, which looks the same as a stored 0.
    ''' </summary>
    Dim mPinCode As Integer
    Dim mTelephone As Integer
    Dim mEMail As String
    ''' <summary>
    ''' These are two separate flags, and setting one never changes the other.
    ''' </summary>
    Dim mIsChangeInAddress As Boolean
    ''' <summary>
    ''' Unset dates hold Date.MinValue (1 January 0001).
    ''' </summary>
    Dim mChallanDateTill As Date
    ''' <summary>
    ''' Unset, FormName and UpLoadType hold the enum value 0.
    ''' </summary>
    Dim mFormName As Enums.eFormName
    Dim mPlace As String
    Dim mDateOfReport As Date
    Dim mUpLoadType As Enums.eUploadTypes
    ''' <summary>
    ''' PreviousReturnNo is text, so any leading zeros it carries are kept, unlike in the Integer
    ''' fields above.
    ''' </summary>
    Dim mPreviousReturnNo As String
    Dim mIsChangeInAddressOfTAN As Boolean

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Setters store values as given, with no trimming, range or format check.
    ''' </summary>
    Public Property AreaOrLocation() As String Implements Global.BELMEVEL.Reports.IParamETDS.AreaOrLocation
        Get
            Return mAreaOrLocation
        End Get
        Set(ByVal Value As String)
            mAreaOrLocation = Value
        End Set
    End Property
    ''' <summary>
    ''' ChallanDateTill and DateOfReport keep any time-of-day part of the assigned Date. For
    ''' example, a value of 5 March at 14:30 comes back with 14:30, because nothing here truncates
    ''' it to midnight.
    ''' </summary>
    Public Property ChallanDateTill() As Date Implements Global.BELMEVEL.Reports.IParamETDS.ChallanDateTill
        Get
            Return mChallanDateTill
        End Get
        Set(ByVal Value As Date)
            mChallanDateTill = Value
        End Set
    End Property
    Public Property DateOfReport() As Date Implements Global.BELMEVEL.Reports.IParamETDS.DateOfReport
        Get
            Return mDateOfReport
        End Get
        Set(ByVal Value As Date)
            mDateOfReport = Value
        End Set
    End Property
    Public Property EMail() As String Implements Global.BELMEVEL.Reports.IParamETDS.EMail
        Get
            Return mEMail
        End Get
        Set(ByVal Value As String)
            mEMail = Value
        End Set
    End Property
    Public Property FlatNo() As Integer Implements Global.BELMEVEL.Reports.IParamETDS.FlatNo
        Get
            Return mFlatNo
        End Get
        Set(ByVal Value As Integer)
            mFlatNo = Value
        End Set
    End Property
    ''' <summary>
    ''' Visual Basic allows any Integer cast to eFormName, so a value that matches no named member
    ''' is stored and returned unchanged.
    ''' </summary>
    Public Property FormName() As Enums.eFormName Implements Global.BELMEVEL.Reports.IParamETDS.FormName
        Get
            Return mFormName
        End Get
        Set(ByVal Value As Enums.eFormName)
            mFormName = Value
        End Set
    End Property
    Public Property IsChangeInAddress() As Boolean Implements Global.BELMEVEL.Reports.IParamETDS.IsChangeInAddress
        Get
            Return mIsChangeInAddress
        End Get
        Set(ByVal Value As Boolean)
            mIsChangeInAddress = Value
        End Set
    End Property
    Public Property IsChangeInAddressOfTAN() As Boolean Implements Global.BELMEVEL.Reports.IParamETDS.IsChangeInAddressOfTAN
        Get
            Return mIsChangeInAddressOfTAN
        End Get
        Set(ByVal Value As Boolean)
            mIsChangeInAddressOfTAN = Value
        End Set
    End Property
    Public Property NameOfPremises() As String Implements Global.BELMEVEL.Reports.IParamETDS.NameOfPremises
        Get
            Return mNameOfPremises
        End Get
        Set(ByVal Value As String)
            mNameOfPremises = Value
        End Set
    End Property
    Public Property PinCode() As Integer Implements Global.BELMEVEL.Reports.IParamETDS.PinCode
        Get
            Return mPinCode
        End Get
        Set(ByVal Value As Integer)
            mPinCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Place has no length cap here, so a string of any length is stored and returned whole.
    ''' </summary>
    Public Property Place() As String Implements Global.BELMEVEL.Reports.IParamETDS.Place
        Get
            Return mPlace
        End Get
        Set(ByVal Value As String)
            mPlace = Value
        End Set
    End Property

    Public Property PreviousReturnNo() As String Implements Global.BELMEVEL.Reports.IParamETDS.PreviousReturnNo
        Get
            Return mPreviousReturnNo
        End Get
        Set(ByVal Value As String)
            mPreviousReturnNo = Value
        End Set
    End Property
    Public Property RoadOrStreetOrLane() As String Implements Global.BELMEVEL.Reports.IParamETDS.RoadOrStreetOrLane
        Get
            Return mRoadOrStreetOrLane
        End Get
        Set(ByVal Value As String)
            mRoadOrStreetOrLane = Value
        End Set
    End Property
    Public Property State() As String Implements Global.BELMEVEL.Reports.IParamETDS.State
        Get
            Return mState
        End Get
        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property
    Public Property Telephone() As Integer Implements Global.BELMEVEL.Reports.IParamETDS.Telephone
        Get
            Return mTelephone
        End Get
        Set(ByVal Value As Integer)
            mTelephone = Value
        End Set
    End Property
    Public Property TownOrCityOrDistrict() As String Implements Global.BELMEVEL.Reports.IParamETDS.TownOrCityOrDistrict
        Get
            Return mTownOrCityOrDistrict
        End Get
        Set(ByVal Value As String)
            mTownOrCityOrDistrict = Value
        End Set
    End Property
    Public Property UpLoadType() As Enums.eUploadTypes Implements Global.BELMEVEL.Reports.IParamETDS.UpLoadType
        Get
            Return mUpLoadType
        End Get
        Set(ByVal Value As Enums.eUploadTypes)
            mUpLoadType = Value
        End Set
    End Property
#End Region

#Region "Public Methods"


    ''' <summary>
    ''' Calling Reset through ReportOptionsBase leaves every field of this object as it was,
    ''' including the serialized ones. To clear the values, use a new ParamETDS or assign each
    ''' property.
    ''' </summary>
    Public Overrides Sub Reset()

    End Sub
#End Region
End Class
