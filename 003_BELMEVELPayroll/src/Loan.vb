' Loan keeps one loan type of the LoanMaster table, holding only its key and LoanName. Reload
' reads the name of the row whose LoanID equals ID, Save inserts or updates that row, and Delete
' removes it, with PluginManager's pre and post hooks around both writes. ID 0 marks a loan type
' not yet stored: Save then inserts and keeps the generated key in ID, and Reload does nothing.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml
#End Region


Public Class Loan
    Inherits BaseMasterEntity
    Implements ILoan

#Region " Constructor "
    Public Sub New(ByVal view As LoanView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal view As LoanView)
        MyBase.New(Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub
#End Region

#Region " Properties "

    ''' <summary>
    ''' 0 until the first Save stores the generated key or a caller assigns a stored one.
    ''' </summary>
    Private m_ID As Integer
    Public Property ID() As Integer Implements ILoan.ID
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    Public ReadOnly Property HasErrors() As Boolean Implements ILoan.HasErrors
        Get
            ' AndAlso stops at a null ErrorMessages, so this returns False instead of throwing;
            ' True needs at least one message.
            Return ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0
        End Get
    End Property

    Public Shadows ReadOnly Property View() As ILoanView Implements ILoan.View
        Get
        End Get
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    Private ReadOnly Property LedgerID() As Integer
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements ILoan.RemoteID
        Get
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    Private m_LoanName As String
    Public Property LoanName() As String Implements ILoan.LoanName
        Get
            Return m_LoanName
        End Get
        Set(ByVal value As String)
            m_LoanName = value
        End Set
    End Property

    ''' <summary>Reads the loan type ID back from LoanMaster (nothing to read for a new one).</summary>
    Public Overrides Sub Reload()
        ' ID 0 has no row, so the query is skipped and LoanName stays as set.
        If m_ID = 0 Then Return
        m_LoanName = CStr(PayrollQuery.Scalar("SELECT LoanName FROM LoanMaster WHERE LoanID = @P0", m_ID))
    End Sub

    Protected Overrides Function GetView() As IBaseView


    End Function

    Public Overrides Function IsValid() As Boolean


    End Function

    ''' <summary>Adds the loan type to LoanMaster (ID 0) or stores its new name; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Save()
        PluginManager.RunPreSave(Me)
        ' Insert branch: SCOPE_IDENTITY gives the key made by this batch, e.g. 5, which becomes ID
        ' so the next Save runs the UPDATE WHERE LoanID = 5.
        If m_ID = 0 Then
            m_ID = CInt(PayrollQuery.Scalar("INSERT INTO LoanMaster (LoanName) VALUES (@P0); SELECT SCOPE_IDENTITY()", m_LoanName))
        Else
            ' Values bind by position: LoanName to @P0, ID to @P1.
            PayrollQuery.Scalar("UPDATE LoanMaster SET LoanName = @P0 WHERE LoanID = @P1", m_LoanName, m_ID)
        End If
        PluginManager.RunPostSave(Me)
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements ILoan.SaveAs

    End Sub

    Public Overrides Sub Delete()
        ' The post-delete hook runs only after the DELETE returns without error; the object keeps
        ' its fields afterwards.
        PluginManager.RunPreDelete(Me)
        PayrollQuery.Scalar("DELETE FROM LoanMaster WHERE LoanID = @P0", m_ID)
        PluginManager.RunPostDelete(Me)
    End Sub

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function


#End Region

End Class
