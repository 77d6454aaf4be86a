Imports System.Data.SqlClient

''' <summary>
''' The session values and small helpers the smart-list windows share: the company database,
''' the user's window security, message boxes and message texts.
''' </summary>
Public Module SmartListGlobals

    ''' <summary>
    ''' Access a user has to a window.
    ''' </summary>
    Public Enum SecurityType
        NoAccess
        [ReadOnly]
        FullAccess
    End Enum

    ''' <summary>
    ''' The connection string of the current company's database.
    ''' </summary>
    Public ReadOnly Property gTDSConnection As String
        Get
            Return Utility.GetConnectionString()
        End Get
    End Property

    ''' <summary>
    ''' The open company, whose user rights decide window security.
    ''' </summary>
    Public ReadOnly Property gSecurity As ICompanyAccount
        Get
            Return CompanyAccount.CurrentCompany
        End Get
    End Property

    ''' <summary>
    ''' The symbol of the company's base currency.
    ''' </summary>
    Public ReadOnly Property BaseCurrency As String
        Get
            Return gCompany.CurrencySymbol
        End Get
    End Property

    ''' <summary>
    ''' The first column of the first row the query returns (Nothing without rows).
    ''' </summary>
    Public Function ExecuteScalarSQL(ByVal sql As String, ByVal connectionString As String) As Object
        Using cn As New SqlConnection(connectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Full access when the user may create, alter and delete in the window, read-only when they
    ''' may only display it; without a company everything is allowed.
    ''' </summary>
    Public Function CheckWindowSecurity(ByVal account As ICompanyAccount, ByVal windowID As String, ByVal showMessage As Boolean) As SecurityType
        If account Is Nothing Then Return SecurityType.FullAccess
        Dim info = account.GetSecurity(windowID)
        If info Is Nothing Then Return SecurityType.FullAccess
        If info.AllowCreate AndAlso info.AllowAlter AndAlso info.AllowDelete Then Return SecurityType.FullAccess
        If info.AllowDisplay Then Return SecurityType.ReadOnly
        Return SecurityType.NoAccess
    End Function

    Public Sub ErrorBox(ByVal message As String)
        MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Sub WarningBox(ByVal message As String)
        MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Asks a yes/no question; True for Yes.
    ''' </summary>
    Public Function Response(ByVal question As String) As Boolean
        Return MessageBox.Show(question, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    Private ReadOnly messageTexts As New Dictionary(Of String, String) From {
        {"InfoMessages.DeleteSelectedRecords", "Delete the selected {0}?"},
        {"Messages.Records", "records"}}

    ''' <summary>
    ''' The text of a message by its group and key; the key itself when it has no text.
    ''' </summary>
    Public Function GetGlobalResourceObject(ByVal classKey As String, ByVal resourceKey As String) As String
        Dim text As String = Nothing
        If messageTexts.TryGetValue(classKey & "." & resourceKey, text) Then Return text
        Return resourceKey
    End Function
End Module
