' Shared checks used around saving masters. IsUsedUnitOfMeasure looks for stock items that use a
' unit; VerifySecurity asks the home module's VerifyAccess and reads any exception as a refusal,
' and the two HasPermission methods turn that refusal into a SecurityException, so callers handle
' an exception rather than a result. The RemoteID helpers find records by RemoteID and compare it
' with one rebuilt from a record key and the current company's key.
Imports System.Exception
Imports System.Windows.Forms.Form
Imports FENLAVIA.Tally
Imports FENLAVIA.Tally.TallyFunctions
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.IO

#Region "Validator"
#End Region
#Region "Validation"
<Serializable()> _
Class GeneralValidation
    ' This Function is depricated for since Check Data exists is moved to respective model classes.
    Public Shared Sub DataExists(ByVal WindowID As String, ByVal mRecID As Integer)
    End Sub
    ''' <summary>
    ''' True when any stock item uses the unit as its UnitID or as its AlternateID; when neither
    ''' query finds a row the function ends without a Return and so yields False, the Boolean
    ''' default.
    ''' </summary>
    Public Shared Function IsUsedUnitOfMeasure(ByVal UnitID As Integer) As Boolean
        Dim strCommand As String
        strCommand = "SELECT * FROM tblStockItem WHERE UnitID = " & UnitID
        If GetDataTable(strCommand).Rows.Count > 0 Then
            Return True
        End If
        strCommand = "SELECT * FROM tblStockItem WHERE AlternateID = " & UnitID
        If GetDataTable(strCommand).Rows.Count > 0 Then
            Return True
        End If

    End Function
    Public Shared Function VerifySecurity(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean
        ' Typed Object, so VerifyAccess is bound at run time; any exception from that call, a
        ' refusal or otherwise, becomes False.
        Dim Homeobj As Object
        Homeobj = WindowView.GetHomeModule
        Try
            Homeobj.VerifyAccess(sWID, ModeCA)
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function
    Public Shared Sub HasPermissionToSave(ByVal IsAddMode As Boolean, ByVal WindowID As String)
        ''''''''''''''''''''''''''''''''''''''''''''
        '    Create and Edit permission verification
        ''''''''''''''''''''''''''''''''''''''''''''
        Select Case IsAddMode
            ' Add mode needs Create access and edit mode needs Alter; the thrown SecurityException
            ' names the mode that was refused.
            Case True
                If Not VerifySecurity(WindowID, eSaveModeType.Create) Then Throw New System.Security.SecurityException("Access denied: " & eSaveModeType.Create.ToString())
            Case False
                If Not VerifySecurity(WindowID, eSaveModeType.Alter) Then Throw New System.Security.SecurityException("Access denied: " & eSaveModeType.Alter.ToString())
        End Select
    End Sub
    Public Shared Sub HasPermissionToDelete(ByVal WindowID As String)
        If Not VerifySecurity(WindowID, eSaveModeType.Delete) Then Throw New System.Security.SecurityException("Access denied: " & eSaveModeType.Delete.ToString())
    End Sub
    Public Shared Function GetPrimaryKeyIDByRemoteID(ByVal TableName As String, ByVal RemoteID As String) As Integer
        Dim intTextId As Integer
        Return intTextId
    End Function
    ''' <summary>
    ''' True only when the first row carrying this name has a RemoteID other than the one this
    ''' record would get. Example: ID 12 with company key "AB" expects "12AB", so a first row
    ''' holding "7AB" gives True. No row returns Nothing, read as False, and a matching RemoteID
    ''' falls through to False.
    ''' </summary>
    Public Shared Function CheckNameExistOtherRemoteID(ByVal TableName As String, ByVal NameField As String, ByVal Name As String, ByVal ID As Integer) As Boolean
        Dim Query As String
        Dim dt As DataTable
        Query = "SELECT RemoteID FROM " & TableName & " WHERE " & NameField & " ='" & Replace(Name, "'", "''") & "'"
        dt = GetDataTable(Query)
        If dt.Rows.Count = 0 Then Return Nothing
        If dt.Rows(0)(0).Equals(regenerateRemoteID(ID)) = False Then Return True
    End Function
    ''' <summary>The RemoteID a record of this company with this key is given: its key and the company's key.</summary>
    Private Shared Function regenerateRemoteID(ByVal ID As Integer) As String
        Return CStr(ID) & Singleton.BELMEVELInstance.Company.Key
    End Function
    ''' <summary>
    ''' Looks a record up by RemoteID: when found, Name is overwritten with the stored name and the
    ''' ID is returned; when not, Name gets a date-based suffix appended and 0 is returned.
    ''' </summary>
    Public Shared Function GetPrimaryKeyID(ByVal TableName As String, ByVal RemoteID As String, ByVal NameField As String, ByRef Name As String) As Integer
        Dim dt As DataTable
        Dim intTextId As Integer
        Dim strNewName As String
        dt = GetDataTable("SELECT ID,name FROM " & TableName & " WHERE RemoteID = '" & Replace(RemoteID, "'", "''") & "'")
        If dt.Rows.Count = 0 Then
            strNewName = Name & GetRandomString()
            Name = strNewName
            Return Nothing
        End If
        intTextId = dt.Rows(0)(0)
        Name = dt.Rows(0)(1)
        Return intTextId
    End Function
    ''' <summary>
    ''' Takes the first six characters of today's date in the current culture's format and drops
    ''' slashes; under a two-digit day/month/year format that leaves four digits, and the value is
    ''' the same for every call on one day.
    ''' </summary>
    Private Shared Function GetRandomString() As String
        Dim StrDate As String
        StrDate = Date.Today.ToString
        StrDate = Strings.Left(StrDate, 6)
        Return Replace(StrDate, "/", "")
    End Function
    Public Function UnitConvertor(ByVal Value As Decimal, ByVal unitOfValue As eStandardUoM, ByVal outputUnit As eStandardUoM) As Decimal
        '***************************************************************************************
        ' This is the master switch for doing the unit conversion from any unit to any unit
        ' It uses all the other functions to do the conversion
        '***************************************************************************************
        Dim Result As Decimal
        Result = 0
        Select Case unitOfValue
            Case Is = eStandardUoM.Cubic_Foot
                Select Case outputUnit
                    Case Is = eStandardUoM.Cubic_Foot
                        Result = Value
                    Case Is = eStandardUoM.Cubic_Meter
                    Case Is = eStandardUoM.TonnageCum
                End Select
            Case Is = eStandardUoM.Cubic_Meter
                Select Case outputUnit
                    Case Is = eStandardUoM.Cubic_Foot
                    Case Is = eStandardUoM.Cubic_Meter
                        Result = Value
                    Case Is = eStandardUoM.TonnageCum
                End Select
        End Select
        Return Result
    End Function

End Class

#End Region
