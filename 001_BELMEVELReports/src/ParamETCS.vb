' Carries the deductor address and filing choices for an ETCS return as a serializable options
' object. It is built on ReportOptionsBase and exposed through IParamETCS. Each property passes
' straight through to its private backing field with no validation or conversion, so a caller
' reads back exactly what it set. Reset has an empty body, so calling it leaves every value in
' place. UpLoadType is declared outside the interface region but still implements IParamETCS.
Imports Nini.Config
Imports BELMEVEL.Constant.Enumerations

#Region "ETCS Components"

''' <summary>
''' Marked Serializable, so any field added to this class must also be of a serializable type or
''' serializing the options will fail.
''' </summary>
<Serializable()> Public Class ParamETCS : Inherits ReportOptionsBase : Implements IParamETCS


#Region "Implement : IParamETCS"

    Public Property AreaOrLocation() As String Implements IParamETCS.AreaOrLocation
        Get
            Return mAreaOrLocation
        End Get
        Set(ByVal Value As String)
            mAreaOrLocation = Value
        End Set
    End Property

    ''' <summary>
    ''' A Date defaults to Date.MinValue until it is set, so an unset cutoff can only be told apart
    ''' from a real one by comparing against that value.
    ''' </summary>
    Public Property ChallanDateTill() As Date Implements IParamETCS.ChallanDateTill
        Get
            Return mChallanDateTill
        End Get
        Set(ByVal Value As Date)
            mChallanDateTill = Value
        End Set
    End Property

    Public Property DateOfReport() As Date Implements IParamETCS.DateOfReport
        Get
            Return mDateOfReport
        End Get
        Set(ByVal Value As Date)
            mDateOfReport = Value
        End Set
    End Property

    Public Property EMail() As String Implements IParamETCS.EMail
        Get
            Return mEMail
        End Get
        Set(ByVal Value As String)
            mEMail = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer, so a flat number containing letters or leading zeros cannot be kept as
    ''' written; before any set it reads 0.
    ''' </summary>
    Public Property FlatNo() As Integer Implements IParamETCS.FlatNo
        Get
            Return mFlatNo
        End Get
        Set(ByVal Value As Integer)
            mFlatNo = Value
        End Set
    End Property

    ''' <summary>
    ''' This text is not tied to the eFormName enum; any string, including Nothing, is stored as
    ''' given.
    ''' </summary>
    Public Property FormName() As String Implements IParamETCS.FormName
        Get
            Return mFormName
        End Get
        Set(ByVal Value As String)
            mFormName = Value
        End Set
    End Property

    Public Property IsChangeInAddress() As Boolean Implements IParamETCS.IsChangeInAddress
        Get
            Return mIsChangeInAddress
        End Get
        Set(ByVal Value As Boolean)
            mIsChangeInAddress = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept separately from IsChangeInAddress; neither setter changes the other flag.
    ''' </summary>
    Public Property IsChangeInAddressOfTAN() As Boolean Implements IParamETCS.IsChangeInAddressOfTAN
        Get
            Return mIsChangeInAddressOfTAN
        End Get
        Set(ByVal Value As Boolean)
            mIsChangeInAddressOfTAN = Value
        End Set
    End Property

    Public Property NameOfPremises() As String Implements IParamETCS.NameOfPremises
        Get
            Return mNameOfPremises
        End Get
        Set(ByVal Value As String)
            mNameOfPremises = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer storage drops any leading zeros, and the setter accepts any Int32 value without
    ''' checking its length.
    ''' </summary>
    Public Property PinCode() As Integer Implements IParamETCS.PinCode
        Get
            Return mPinCode
        End Get
        Set(ByVal Value As Integer)
            mPinCode = Value
        End Set
    End Property

    Public Property Place() As String Implements IParamETCS.Place
        Get
            Return mPlace
        End Get
        Set(ByVal Value As String)
            mPlace = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored whatever UpLoadType is; nothing here requires it for Corrected_Returns or clears it
    ''' for Regular.
    ''' </summary>
    Public Property PreviousReturnNo() As String Implements IParamETCS.PreviousReturnNo
        Get
            Return mPreviousReturnNo
        End Get
        Set(ByVal Value As String)
            mPreviousReturnNo = Value
        End Set
    End Property

    Public Property RoadOrStreetOrLane() As String Implements IParamETCS.RoadOrStreetOrLane
        Get
            Return mRoadOrStreetOrLane
        End Get
        Set(ByVal Value As String)
            mRoadOrStreetOrLane = Value
        End Set
    End Property

    Public Property State() As String Implements IParamETCS.State
        Get
            Return mState
        End Get
        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds an Int32, so values are capped at 2,147,483,647; a ten-digit number such as 9876543210
    ''' overflows before it reaches this setter.
    ''' </summary>
    Public Property Telephone() As Integer Implements IParamETCS.Telephone
        Get
            Return mTelephone
        End Get
        Set(ByVal Value As Integer)
            mTelephone = Value
        End Set
    End Property

    Public Property TownOrCityOrDistrict() As String Implements IParamETCS.TownOrCityOrDistrict
        Get
            Return mTownOrCityOrDistrict
        End Get
        Set(ByVal Value As String)
            mTownOrCityOrDistrict = Value
        End Set
    End Property

#End Region

#Region "Variables"
    'Details variables for ETCS Return [FORM 27EQ]
    Private mFlatNo As Integer
    Private mNameOfPremises As String
    Private mRoadOrStreetOrLane As String
    Private mAreaOrLocation As String
    Private mTownOrCityOrDistrict As String
    Private mState As String
    Private mPinCode As Integer
    Private mTelephone As Integer
    Private mEMail As String
    Private mIsChangeInAddress As Boolean
    Private mChallanDateTill As Date
    Private mFormName As String
    Private mPlace As String
    Private mDateOfReport As Date
    ''' <summary>
    ''' Defaults to 0 until UpLoadType is set, which is neither Corrected_Returns (1) nor Regular
    ''' (2).
    ''' </summary>
    Private mUpLoadType As eUploadTypes
    Private mPreviousReturnNo As String
    Private mIsChangeInAddressOfTAN As Boolean

#End Region

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Empty override: calling Reset leaves every field above at its current value.
    ''' </summary>
    Public Overrides Sub Reset()

    End Sub

    ''' <summary>
    ''' Part of IParamETCS even though it sits outside that region; it reads and writes mUpLoadType
    ''' directly.
    ''' </summary>
    Public Property UpLoadType() As eUploadTypes Implements IParamETCS.UpLoadType
        Get
            Return mUpLoadType
        End Get
        Set(ByVal Value As eUploadTypes)
            mUpLoadType = Value
        End Set
    End Property
End Class

#End Region
