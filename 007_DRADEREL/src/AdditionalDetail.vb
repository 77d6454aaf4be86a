Imports BELMEVEL
''' <summary>
''' One extra duty line of a voucher item. It writes itself as a single XML element whose name is
''' the tag passed to the constructor.
''' </summary>
<Serializable()> Public Class AdditionalDetail
    Inherits BaseChildEntity
    Implements IAdditionalDetail

    ''' <summary>
    ''' Set only by the tag-name constructor. After the parameterless constructor it stays Nothing.
    ''' </summary>
    Private sTagName As String

#Region "Public Members"

    'Index used for Multiple Duties.
    'Returns the index of the Additional Duty in case of Multiple Duties present in the DRADEREL.
    Private mNameID As Integer
    Public Property NameID() As Integer
        Get
            Return mNameID
        End Get
        Set(ByVal value As Integer)
            mNameID = value
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New()

    End Sub

    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub

#End Region

#Region "Implementation of IAdditionalDetail"

    Private mPercentage As Decimal
    Public Property Percentage() As Decimal Implements IAdditionalDetail.Percentage
        Get
            Return mPercentage
        End Get
        Set(ByVal value As Decimal)
            mPercentage = value
        End Set
    End Property

    Private mTypeOfDuty As Integer
    ''' <summary>
    ''' This property returns Percent (1) if the TypeOfDuty is Percent,
    ''' Fixed (0) if the Type Of Duty is in Fixed Value or Total (2) 
    ''' amount if the Type of Duty is in Total Value.
    ''' </summary>
    Public Property TypeOfDuty() As Integer Implements IAdditionalDetail.TypeOfDuty
        Get
            Return mTypeOfDuty
        End Get
        Set(ByVal value As Integer)
            mTypeOfDuty = value
        End Set
    End Property

    Private mAmount As Decimal
    Public Property Amount() As Decimal Implements IAdditionalDetail.Amount
        Get
            Return mAmount
        End Get
        Set(ByVal value As Decimal)
            mAmount = value
        End Set
    End Property

    Private mName As String
    Public Property Name() As String Implements IAdditionalDetail.Name
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Private mRate As Decimal
    Public Property Rate() As Decimal Implements IAdditionalDetail.Rate
        Get
            Return mRate
        End Get
        Set(ByVal value As Decimal)
            mRate = value
        End Set
    End Property

    ''' <summary>
    ''' GetXML reads this total, not Amount or Rate, so only this value reaches the written
    ''' attribute.
    ''' </summary>
    Private mTotalAmount As Decimal



    'Get XML for this Entity
    Public Overrides Function GetXML() As String
        Dim sXML As String = String.Empty
        ' Nothing is written unless the total is nonzero, so a zero duty gives an empty string
        ' rather than an empty element.
        If GeneralUtilities.IsNotZero(mTotalAmount) Then
            'Open the Tag 
            sXML = String.Concat(sXML, "<", sTagName)

            ' The decimal becomes text through the invariant culture, so the decimal separator
            ' is always a point. With tag "Duty", total 150.50 and name "Freight" the
            ' result is <Duty AdditionalDutyAmount = "150.50">Freight</Duty>.
            sXML = String.Concat(sXML, " AdditionalDutyAmount", " = ", Chr(34), mTotalAmount.ToString(System.Globalization.CultureInfo.InvariantCulture), Chr(34))

            sXML = String.Concat(sXML, ">")

            ' The name goes in as the element text with XML special characters escaped.
            sXML = String.Concat(sXML, System.Security.SecurityElement.Escape(mName))

            sXML = String.Concat(sXML, "</", sTagName, ">")

        End If

        Return sXML
    End Function

    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, _
            ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean

    End Function

    Friend Sub InternalSave(ByVal lBatchId As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function
#End Region

#Region "Implementation"

    ''' <summary>
    ''' Returns Amount as it stands now. No earlier value is kept by this class.
    ''' </summary>
    Public Function GetPreviousAmount() As Decimal
        Return Amount
    End Function

    Private Function SaveToAdditionalDetails(ByVal BatchID As Integer) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function GetPreviousObject() As AdditionalDetail

    End Function

    ''' <summary>
    ''' Calculates the Amount of this Additional Detail from Percentage.
    ''' </summary>
    Public Function CalculateAmountFromPercentage() As Decimal

    End Function

    ''' <summary>
    ''' Gets the Amount on which Additional Detail needs to be calculated.
    ''' In case of Multiple Additional Duties the Amount on which the Duty is
    ''' to be calculated may be an Additional Detail Amount or an Item
    ''' Amount.
    ''' </summary>
    Private Function GetAmountToCalculateOn() As Decimal

    End Function

#End Region


    Friend Function GetSQL() As String

    End Function

#Region "Operators"

    Public Shared Operator =(ByVal v1 As AdditionalDetail, ByVal v2 As AdditionalDetail) As Boolean

    End Operator

    Public Shared Operator <>(ByVal v1 As AdditionalDetail, ByVal v2 As AdditionalDetail) As Boolean

    End Operator


#End Region


End Class
