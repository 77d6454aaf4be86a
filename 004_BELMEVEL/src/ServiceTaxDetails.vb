' Holds one set of service-tax registration values in fifteen private fields, each exposed through
' a plain read-write property. Load sends the current values as parameters to usp_AdditionalInfo
' and copies the first returned row back into the fields. Reset fills the fields from
' StringSettings defaults without touching the database, and Save pushes the current values to
' usp_ModifyAdditionalInfo. Load and Save each build their own DataAccess and clear its parameters
' first, so no parameter state carries over between calls. Whatever the fields hold before Load is
' what the lookup procedure receives: the language defaults on a fresh instance, or the defaults
' after Reset.
Imports System.Data.SqlClient

''' <summary>
''' Service-tax registration details for the company. Reset fills defaults, and Save writes every
''' field through usp_ModifyAdditionalInfo.
''' </summary>
Public Class ServiceTaxDetails : Implements IServiceTaxDetails
    Private mRegistrationNo As String
    ''' <summary>
    ''' Until Load reads a non-null date or a caller sets it, this keeps the Date default of 1
    ''' January 0001, and Load and Save both pass that value on as a parameter.
    ''' </summary>
    Private mRegistrationDate As Date
    Private mAssessableCode As String
    Private mTypeofOrganisation As String
    Private mServiceCategoryName As String
    ''' <summary>
    ''' On a fresh instance this is 0. When a row is read, Load always assigns it from
    ''' CheckNullDecimal, so a null column replaces the held value with whatever that helper
    ''' returns.
    ''' </summary>
    Private mCreditAdjustment As Decimal
    Private mDivisionCode As String
    Private mDivisionName As String
    Private mRangeCode As String
    Private mRangeName As String
    Private mCommissionarateCode As String
    Private mCommissionarateName As String
    Private mBankCode As String
    Private mBankName As String
    Private mBankAddress As String

    ''' <summary>
    ''' Every current field value is passed to usp_AdditionalInfo under the same parameter names
    ''' Save uses; the first row it returns gives the fields. With no row they keep their values.
    ''' </summary>
    Public Sub Load() Implements IServiceTaxDetails.Load
        ' A new DataAccess is created for each call and released in Finally, so Load never reuses
        ' the parameter list built by Save.
        Dim da As New DataAccess
        Try
            ' Clearing first ensures that only the fifteen parameters below reach the procedure.
            da.ClearParams()
            da.AddParam("@RegistrationNo", Me.RegistrationNo)
            da.AddParam("@RegistrationDate", Me.RegistrationDate)
            da.AddParam("@AssessableCode", Me.AssessableCode)
            da.AddParam("@TypeofOrganisation", Me.TypeofOrganisation)
            da.AddParam("@ServiceCategoryName", Me.ServiceCategoryName)
            da.AddParam("@CreditAdjustment", Me.CreditAdjustment)
            da.AddParam("@DivisionCode", Me.DivisionCode)
            da.AddParam("@DivisionName", Me.DivisionName)
            da.AddParam("@RangeCode", Me.RangeCode)
            da.AddParam("@RangeName", Me.RangeName)
            da.AddParam("@CommissionarateCode", Me.CommissionarateCode)
            da.AddParam("@CommissionarateName", Me.CommissionarateName)
            da.AddParam("@BankCode", Me.BankCode)
            da.AddParam("@BankName", Me.BankName)
            da.AddParam("@BankAddress", Me.BankAddress)
            ' Read is called only once below, so any rows after the first are ignored.
            Dim dr As SqlDataReader = da.GetProcReader("usp_AdditionalInfo")
            If dr.Read() Then
                mRegistrationNo = CheckNullString(dr("RegistrationNo"))
                ' The date is the only field tested for DBNull here. A null column leaves the
                ' earlier date in place, for example Date.MinValue after Reset.
                If Not IsDBNull(dr("RegistrationDate")) Then mRegistrationDate = CDate(dr("RegistrationDate"))
                mAssessableCode = CheckNullString(dr("AssessableCode"))
                mTypeofOrganisation = CheckNullString(dr("TypeofOrganisation"))
                mServiceCategoryName = CheckNullString(dr("ServiceCategoryName"))
                mCreditAdjustment = CheckNullDecimal(dr("CreditAdjustment"))
                mDivisionCode = CheckNullString(dr("DivisionCode"))
                mDivisionName = CheckNullString(dr("DivisionName"))
                mRangeCode = CheckNullString(dr("RangeCode"))
                mRangeName = CheckNullString(dr("RangeName"))
                mCommissionarateCode = CheckNullString(dr("CommissionarateCode"))
                mCommissionarateName = CheckNullString(dr("CommissionarateName"))
                mBankCode = CheckNullString(dr("BankCode"))
                mBankName = CheckNullString(dr("BankName"))
                mBankAddress = CheckNullString(dr("BankAddress"))
            End If
            ' The reader is closed only on this path, after every column has been read without
            ' error.
            dr.Close()
        Catch ex As SqlException
            ' SQL Server error 208 is an invalid object name; a missing table or procedure is
            ' treated as no data, and any other SQL error is rethrown.
            If ex.Number = 208 Then
                'there are no records
            Else
                Throw ex
            End If
        Catch ex2 As Exception
            ' Non-SQL failures are passed to the caller. These include a column name missing from
            ' the row, which the SqlDataReader name indexer reports as IndexOutOfRangeException,
            ' and a value CDate cannot convert.
            Throw ex2
        Finally
            ' Finally runs on the success path, on the swallowed 208 path and on rethrow, so the
            ' DataAccess reference is always dropped.
            da = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Defaults come from StringSettings. RegistrationDate has no string default and becomes
    ''' Date.MinValue.
    ''' </summary>
    Public Sub Reset() Implements IServiceTaxDetails.Reset

        ' Reset only assigns fields. Call Save afterwards to persist the defaults, or call Load to
        ' replace them from the database.
        mRegistrationNo = StringSettings.GetDefaultStringSetting(StringSettings.RegistrationNo)
        mRegistrationDate = Nothing
        mAssessableCode = StringSettings.GetDefaultStringSetting(StringSettings.AssessableCode)
        ' The settings key is spelt TypeofOrganization, while the field, property and parameter
        ' names use TypeofOrganisation.
        mTypeofOrganisation = StringSettings.GetDefaultStringSetting(StringSettings.TypeofOrganization)
        mServiceCategoryName = StringSettings.GetDefaultStringSetting(StringSettings.ServiceCategoryName)
        ' The default text for CreditAdjustment must be numeric, or CDec throws and the fields
        ' after it keep their old values.
        mCreditAdjustment = CDec(StringSettings.GetDefaultStringSetting(StringSettings.CreditAdjustment))
        mDivisionCode = StringSettings.GetDefaultStringSetting(StringSettings.DivisionCode)
        mDivisionName = StringSettings.GetDefaultStringSetting(StringSettings.DivisionName)
        mRangeCode = StringSettings.GetDefaultStringSetting(StringSettings.RangeCode)
        mRangeName = StringSettings.GetDefaultStringSetting(StringSettings.RangeName)
        mCommissionarateCode = StringSettings.GetDefaultStringSetting(StringSettings.CommissionarateCode)
        mCommissionarateName = StringSettings.GetDefaultStringSetting(StringSettings.CommissionarateName)
        mBankCode = StringSettings.GetDefaultStringSetting(StringSettings.BankCode)
        mBankName = StringSettings.GetDefaultStringSetting(StringSettings.BankName)
        mBankAddress = StringSettings.GetDefaultStringSetting(StringSettings.BankAddress)

    End Sub

    ''' <summary>
    ''' All fifteen fields are sent on every save, so an unset field overwrites the stored value
    ''' with its current value.
    ''' </summary>
    Public Sub Save() Implements IServiceTaxDetails.Save

        ' This DataAccess is separate from the one in Load, and ClearParams below empties its
        ' parameter list before the fifteen values are added.
        Dim da As New DataAccess
        Try
            da.ClearParams()
            da.AddParam("@RegistrationNo", Me.RegistrationNo)
            ' The date goes out exactly as held, so a date that was never loaded or set is sent as
            ' 1 January 0001.
            da.AddParam("@RegistrationDate", Me.RegistrationDate)
            da.AddParam("@AssessableCode", Me.AssessableCode)
            da.AddParam("@TypeofOrganisation", Me.TypeofOrganisation)
            da.AddParam("@ServiceCategoryName", Me.ServiceCategoryName)
            ' CreditAdjustment is the only Decimal parameter. Every other parameter except the
            ' date is a String.
            da.AddParam("@CreditAdjustment", Me.CreditAdjustment)
            da.AddParam("@DivisionCode", Me.DivisionCode)
            da.AddParam("@DivisionName", Me.DivisionName)
            da.AddParam("@RangeCode", Me.RangeCode)
            da.AddParam("@RangeName", Me.RangeName)
            da.AddParam("@CommissionarateCode", Me.CommissionarateCode)
            da.AddParam("@CommissionarateName", Me.CommissionarateName)
            da.AddParam("@BankCode", Me.BankCode)
            da.AddParam("@BankName", Me.BankName)
            da.AddParam("@BankAddress", Me.BankAddress)
            ' Parameter names must match the procedure's declared parameters.
            da.RunProc("usp_ModifyAdditionalInfo")
        Catch ex As Exception
            ' Any failure from building parameters or running the procedure goes to the caller,
            ' and the fields are left as they were.
            Throw ex
        Finally
            da = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Each property below reads and writes its backing field directly, without checks. A value set
    ''' here goes unchanged to Save, and Load overwrites it when a row comes back.
    ''' </summary>
    Public Property AssessableCode() As String Implements IServiceTaxDetails.AssessableCode
        Get
            Return mAssessableCode
        End Get
        Set(ByVal value As String)
            mAssessableCode = value
        End Set
    End Property

    Public Property BankName() As String Implements IServiceTaxDetails.BankName
        Get
            Return mBankName
        End Get
        Set(ByVal value As String)
            mBankName = value
        End Set
    End Property

    Public Property BankAddress() As String Implements IServiceTaxDetails.BankAddress
        Get
            Return mBankAddress
        End Get
        Set(ByVal value As String)
            mBankAddress = value
        End Set
    End Property

    Public Property BankCode() As String Implements IServiceTaxDetails.BankCode
        Get
            Return mBankCode
        End Get
        Set(ByVal value As String)
            mBankCode = value
        End Set
    End Property

    Public Property CommissionarateCode() As String Implements IServiceTaxDetails.CommissionarateCode
        Get
            Return mCommissionarateCode
        End Get
        Set(ByVal value As String)
            mCommissionarateCode = value
        End Set
    End Property

    Public Property CommissionarateName() As String Implements IServiceTaxDetails.CommissionarateName
        Get
            Return mCommissionarateName
        End Get
        Set(ByVal value As String)
            mCommissionarateName = value
        End Set
    End Property

    ''' <summary>
    ''' A caller can set any Decimal here. When Reset runs, it replaces this value with the CDec
    ''' conversion of the configured default text.
    ''' </summary>
    Public Property CreditAdjustment() As Decimal Implements IServiceTaxDetails.CreditAdjustment
        Get
            Return mCreditAdjustment
        End Get
        Set(ByVal value As Decimal)
            mCreditAdjustment = value
        End Set
    End Property

    Public Property DivisionCode() As String Implements IServiceTaxDetails.DivisionCode
        Get
            Return mDivisionCode
        End Get
        Set(ByVal value As String)
            mDivisionCode = value
        End Set
    End Property

    Public Property DivisionName() As String Implements IServiceTaxDetails.DivisionName
        Get
            Return mDivisionName
        End Get
        Set(ByVal value As String)
            mDivisionName = value
        End Set
    End Property

    Public Property RangeCode() As String Implements IServiceTaxDetails.RangeCode
        Get
            Return mRangeCode
        End Get
        Set(ByVal value As String)
            mRangeCode = value
        End Set
    End Property

    Public Property RangeName() As String Implements IServiceTaxDetails.RangeName
        Get
            Return mRangeName
        End Get
        Set(ByVal value As String)
            mRangeName = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this is the only way, besides a non-null date column in Load, to replace the 1
    ''' January 0001 default before Save.
    ''' </summary>
    Public Property RegistrationDate() As Date Implements IServiceTaxDetails.RegistrationDate
        Get
            Return mRegistrationDate
        End Get
        Set(ByVal value As Date)
            mRegistrationDate = value
        End Set
    End Property

    ''' <summary>
    ''' RegistrationNo is passed first in both parameter lists, but the lists match by name, so the
    ''' order of AddParam calls does not tie parameters to positions.
    ''' </summary>
    Public Property RegistrationNo() As String Implements IServiceTaxDetails.RegistrationNo
        Get
            Return mRegistrationNo
        End Get
        Set(ByVal value As String)
            mRegistrationNo = value
        End Set
    End Property

    Public Property ServiceCategoryName() As String Implements IServiceTaxDetails.ServiceCategoryName
        Get
            Return mServiceCategoryName
        End Get
        Set(ByVal value As String)
            mServiceCategoryName = value
        End Set
    End Property

    ''' <summary>
    ''' The property name matches the parameter and column name TypeofOrganisation, not the
    ''' StringSettings key spelling used in Reset.
    ''' </summary>
    Public Property TypeofOrganisation() As String Implements IServiceTaxDetails.TypeofOrganisation
        Get
            Return mTypeofOrganisation
        End Get
        Set(ByVal value As String)
            mTypeofOrganisation = value
        End Set
    End Property

End Class
