' Holds five TCS values and moves them between memory and the database: Load fills the properties
' from the first row of AdditionalInfoTCS, Save sends all five through the
' usp_ModifyAdditionalInfoTCS stored procedure, and Reset blanks them. Each call creates its own
' DataAccess, so only the private fields carry state between calls.
Imports System.Data.SqlClient
Public Class TCSDetails
    Implements ITCSDetails

    Private mTaxAssessmentNumber As String
    Private mIncomeTaxCircle As String
    Private mCollectorType As String
    Private mNameOfPerson As String
    Private mDesignation As String

    ''' <summary>
    ''' Expected CollectorType values; the setter accepts any string, so nothing here enforces these
    ''' two.
    ''' </summary>
    Public Const CollectorTypeGovernment As String = "Government"
    Public Const CollectorTypeOthers As String = "Others"

#Region "Interface Implementations"

    Public Property TaxAssessmentNumber() As String Implements ITCSDetails.TaxAssessmentNumber
        Get
            Return mTaxAssessmentNumber
        End Get
        Set(ByVal value As String)
            mTaxAssessmentNumber = value
        End Set
    End Property

    Public Property IncomeTaxCircle() As String Implements ITCSDetails.IncomeTaxCircle
        Get
            Return mIncomeTaxCircle
        End Get
        Set(ByVal value As String)
            mIncomeTaxCircle = value
        End Set
    End Property

    Public Property CollectorType() As String Implements ITCSDetails.CollectorType
        Get
            Return mCollectorType
        End Get
        Set(ByVal value As String)
            mCollectorType = value
        End Set
    End Property

    Public Property NameOfPerson() As String Implements ITCSDetails.NameOfPerson
        Get
            Return mNameOfPerson
        End Get
        Set(ByVal value As String)
            mNameOfPerson = value
        End Set
    End Property

    Public Property Designation() As String Implements ITCSDetails.Designation
        Get
            Return mDesignation
        End Get
        Set(ByVal value As String)
            mDesignation = value
        End Set
    End Property

#End Region

    Public Sub Load() Implements ITCSDetails.Load

        Const Sql = "SELECT * FROM AdditionalInfoTCS"
        Dim da As New DataAccess
        Dim dr As SqlDataReader

        Try

            da.ClearParams()
            dr = da.GetDataReader(Sql)

            ' Only the first row is read; further rows are ignored, and an empty table leaves
            ' every property at its previous value.
            If (dr.Read()) Then
                ' TAN goes through CheckNullString while the others use ToString; both give an
                ' empty string for DBNull, since DBNull.ToString returns an empty string.
                Me.TaxAssessmentNumber = BELMEVEL.CheckNullString(dr("TAN"))
                Me.IncomeTaxCircle = dr("IncomeTaxCircle").ToString()
                Me.CollectorType = dr("CollectorType").ToString()
                Me.NameOfPerson = dr("NameofPerson").ToString()
                Me.Designation = dr("Designation").ToString()
            End If

            dr.Close()

        Catch ex As SqlException
            ' Only SqlException number 208 is swallowed, so Load returns with properties
            ' unchanged; every other database error is rethrown.
            If ex.Number = 208 Then
                'there are no records
            Else
                Throw ex
            End If
        Catch ex2 As Exception
            Throw ex2
        Finally
            da = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Clears to empty strings, so properties read as empty rather than Nothing afterwards.
    ''' </summary>
    Public Sub Reset() Implements ITCSDetails.Reset

        mTaxAssessmentNumber = String.Empty
        mIncomeTaxCircle = String.Empty
        mCollectorType = String.Empty
        mNameOfPerson = String.Empty
        mDesignation = String.Empty

    End Sub

    ''' <summary>
    ''' Sends the current values of all five properties on every call; the procedure and parameter
    ''' names must match those defined in the database.
    ''' </summary>
    Public Sub Save() Implements ITCSDetails.Save
        Dim da As New DataAccess
        Try
            da.ClearParams()
            da.AddParam("@tan", Me.TaxAssessmentNumber)
            da.AddParam("@IncomeTaxCircle", Me.IncomeTaxCircle)
            da.AddParam("@CollectorType", Me.CollectorType)
            da.AddParam("@NameofPerson", Me.NameOfPerson)
            da.AddParam("@Designation", Me.Designation)
            da.RunProc("usp_ModifyAdditionalInfoTCS")
        Catch ex As Exception
            Throw ex
        Finally
            da = Nothing
        End Try
    End Sub

End Class
