' Module-wide helpers for the master screens. Settings, logging, the company code and SQL queries
' go through shared objects such as gCompanyStringSettings, DBMisc and the two ReadOnly session
' objects. The combo, grid, multi-user, date, balloon and table helpers return at once, and their
' functions return their type's default. Booleans come back False, Integers 0, Dates 1/1/0001, and
' strings, tables and Err_N_Date carry Nothing or a default value.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports BalloonCS
Imports BELMEVELMasterIAPI

Public Module GeneralMaster
    Private LastOpenedID As Integer

    ''' <summary>A company setting by name (its default when the company has none).</summary>
    Public Function GetConfigValue(ByVal name As String) As String
        Return gCompanyStringSettings.GetSetting(name)
    End Function

#Region "Voucher Form Master Function"

#Region "DestroyWindow"
    ''' <summary>
    ''' Declares the user32 DestroyWindow call, taking the window handle as a 32-bit Integer; the
    ''' Win32 function returns nonzero on success.
    ''' </summary>
    Public Declare Function DestroyWindow Lib "user32" (ByVal handle As Integer) As Integer
#End Region

#Region "FillComboWithDataTable"
    ''' <summary>
    ''' Returns at once, so the combo passed ByRef is left as it was; the optional ID and UID
    ''' default to -1 and ChildID to an empty string.
    ''' </summary>
    Friend Sub FillComboWithDataTable(ByRef mComboName As Object, ByVal mType As String, ByVal bAddPrimary As Boolean, Optional ByVal ID As Integer = -1, Optional ByVal UID As Integer = -1, Optional ByVal ChildID As String = "")
       Return
    End Sub

#End Region
#Region "Add Child"
    ''' <summary>
    ''' Returns at once, so no child record is added to mTable.
    ''' </summary>
    Friend Sub FillChild(ByVal ParentID As Integer, ByVal NewRecordID As String, ByVal mTable As String)
       Return 
    End Sub
#End Region

#Region "RemoveIDFromChild"
    ''' <summary>
    ''' Returns at once, so mTable is left unchanged.
    ''' </summary>
    Friend Sub RemoveIDFromChild(ByVal IDToRemove As Integer, ByVal mTable As String)
     Return
    End Sub
#End Region

#End Region

#Region "General Master Function"
    ''' <summary>Logs an exception of a master screen (thread, message, stack, source, screen).</summary>
    Public Sub UpdateExceptionDB(ByVal threadId As Integer, ByVal message As String, ByVal stackTrace As String, ByVal source As String, ByVal screen As String)
        ' Fetches the logger for the GeneralMaster type on each call and writes one Error entry.
        ' For example, screen "Ledger", message "Bad", thread 7 and source "App" give "[Ledger]
        ' Bad (thread 7, App)", then a new line, then the stack trace.
        log4net.LogManager.GetLogger(GetType(GeneralMaster)).Error(String.Format("[{0}] {1} (thread {2}, {3}){4}{5}", screen, message, threadId, source, Environment.NewLine, stackTrace))
    End Sub

    ''' <summary>The code of the company in use, the prefix of the IDs of its masters.</summary>
    Public ReadOnly Property Client() As String
        Get
            ' The getter runs on every read, so the code follows whatever GetDatabase returns at
            ' that moment rather than a cached value.
            Return CompanyDatabaseName(GetDatabase())
        End Get
    End Property

    ''' <summary>Company lookups and questions of the older screens.</summary>
    Public ReadOnly objCOM As New clsCOM

    ''' <summary>The signed-in user's session (office, exchange rates).</summary>
    Public ReadOnly objclsUser As New clsUser

    ''' <summary>Rows of a query on the company database.</summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        ' A new DBMisc is made for each query; no connection object is kept in this module.
        Return New DBMisc().GetDataTableSQL(sql)
    End Function


#Region "QueryStringForQualifiedName"
    ''' <summary>
    ''' Returns Nothing for any name, alias table, main table and field.
    ''' </summary>
    Public Function GetFullName(ByVal m_Name As String, ByVal AliasTable As String, ByVal MainTable As String, ByVal m_Field As String) As String
        Return Nothing
    End Function

#End Region

#Region "Check for Duplicate entry in ComboList"
    ''' <summary>
    ''' Return Nothing in a Boolean gives False, so no string is reported as a duplicate, in add
    ''' mode or edit mode alike.
    ''' </summary>
    Friend Function IsDulicateInComboList(ByVal sString As String, ByVal sTable As String, ByVal IsAddMode As Boolean, ByVal iExtraData As Integer) As Boolean
        Return Nothing
    End Function
#End Region

#Region "Check for Duplicate entry in Combo for datatable MCurrencyAliases "
    ''' <summary>
    ''' Both grid checks return False for every row and string, so the grid passed ByRef is never
    ''' read.
    ''' </summary>
    Friend Function IsStringExist(ByVal sString As String, ByVal CurrentRow As Integer, ByRef GrdName As GridExtensions.DataEntryGrid) As Boolean
        Return Nothing
    End Function

    Friend Function IsStringExistCol3(ByVal sString As String, ByVal CurrentRow As Integer, ByRef GrdName As GridExtensions.DataEntryGrid) As Boolean
        Return Nothing
    End Function
#End Region

#Region "Multiuser Check . .. ..."
    ''' <summary>
    ''' Returns False every time.
    ''' </summary>
    Public Function CheckGUIDForTheCurrentUser() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Returns False for any Name and PrimaryKey.
    ''' </summary>
    Public Function CanCurrentUserModifyMasters(ByVal Name As Integer, ByVal PrimaryKey As Integer) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Both this routine and SaveSelectedRecordsID return at once, leaving any stored rights or IDs
    ''' as they were.
    ''' </summary>
    Public Sub RemoveAllUsersHoldingRightsToModifyMasters(ByVal Name As MultiUserSecurity, ByVal PrimaryKey As Integer)
        Return
    End Sub
    Public Sub SaveSelectedRecordsID(ByVal SecurityID As Integer, ByVal ID As Integer)
        Return
    End Sub
#End Region

#Region "Activate Grid"
    ''' <summary>
    ''' Returns at once, so the grid's state does not change.
    ''' </summary>
    Public Sub ActivateGrid(ByVal grd As GridExtensions.DataEntryGrid)
       Return
    End Sub
    Private Function SelectedFilterUnits(ByVal sSql As String) As String
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Pairs a date with an error text; its default value holds Date 1/1/0001 and an ErrorMsg of
    ''' Nothing.
    ''' </summary>
    Public Structure Err_N_Date
        Dim [Date] As Date
        Dim ErrorMsg As String
    End Structure
    ''' <summary>
    ''' Return Nothing yields the default Err_N_Date, with Date 1/1/0001 and ErrorMsg Nothing,
    ''' whatever the credit period or bill date.
    ''' </summary>
    Public Function GetDueDate(ByVal sCreditPeriod As String, ByVal BillDate As Date, Optional ByVal CheckWithBilldate As Boolean = True, Optional ByVal MsgTitle As String = "Bill DueDate/CreditDays", Optional ByVal MsgCheck As String = "Bill Date") As Err_N_Date
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the same default Err_N_Date for any manufacturing date text.
    ''' </summary>
    Public Function GetMfgDate(ByVal sMfgDate As String, ByVal BillDate As Date, Optional ByVal CheckWithBilldate As Boolean = True, Optional ByVal MsgTitle As String = "Manufacturing Date") As Err_N_Date
        Return Nothing
    End Function

    ''' <summary>
    ''' StrReformat and both GetMonth overloads return Nothing; ReformatDate returns 1/1/0001 and
    ''' GetMonthNumber returns 0.
    ''' </summary>
    Private Function StrReformat(ByVal str As String) As String
        Return Nothing
    End Function
    Private Function GetMonth(ByVal imonth As Integer) As String
        Return Nothing
    End Function
    Private Function GetMonth(ByVal sMonth As String) As String
        Return Nothing
    End Function
    Private Function ReformatDate(ByVal sDate As String) As Date
        Return Nothing
    End Function
    Private Function GetMonthNumber(ByVal sMonth As String) As Integer
        Return Nothing
    End Function


#Region "Ballon Tips"
    ''' <summary>
    ''' All three Notify overloads return at once, so no balloon appears; the icon defaults to Info
    ''' and the timeout to 3000.
    ''' </summary>
    Public Sub Notify(ByVal title As String, ByVal message As String, ByVal pt As Point, ByRef grd As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000)
       Return
    End Sub

    Public Sub Notify(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef grd As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000)
       Return
    End Sub

    Public Sub Notify(ByVal title As String, ByVal message As String, ByVal ctl As Control, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000)
       Return
    End Sub

    ''' <summary>
    ''' Each NotifyX overload returns 0, since Nothing for an Integer is 0, so no nonzero handle
    ''' comes back to pass to HideBalloon.
    ''' </summary>
    Public Function NotifyX(ByVal title As String, ByVal message As String, ByVal ctl As Control, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000) As Integer
        Return Nothing
    End Function

    Public Function NotifyX(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef grd As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000) As Integer
        Return Nothing
    End Function
    Public Function NotifyX(ByVal title As String, ByVal message As String, ByVal pt As Point, ByRef grd As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000) As Integer
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns at once for any handle.
    ''' </summary>
    Public Sub HideBalloon(ByVal handle As Integer)
        Return
    End Sub
#End Region

#Region "GetDataTable"

    ''' <summary>
    ''' All three table builders return Nothing; by default Primary is True and the key field is
    ''' named "ID".
    ''' </summary>
    Public Function GetDataTable(ByVal Records() As DataRow, Optional ByVal Primary As Boolean = True, Optional ByVal PrimaryFieldName As String = "ID") As DataTable
        Return Nothing
    End Function
    Public Function GetDataTable(ByVal Records() As DataRow, ByVal Columns() As String, Optional ByVal Primary As Boolean = True, Optional ByVal PrimaryFieldName As String = "ID") As DataTable
        Return Nothing
    End Function
    Public Function GetDataTableSchema(ByVal Records() As DataRow, ByVal Columns() As String, Optional ByVal Primary As Boolean = True, Optional ByVal PrimaryFieldName As String = "ID") As DataTable
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Returns Nothing for any text.
    ''' </summary>
    Public Function CustomCase(ByVal Text As String) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns False and adds no entry to ErrorMessages.
    ''' </summary>
    Public Function ValidateName(ByVal Name As String, ByRef ErrorMessages As ArrayList) As Boolean
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns at once, so nothing is stored for the remote ID or window ID.
    ''' </summary>
    Public Sub StoreRemoteIDofDeletedMasterForDataSync(ByVal RemoteID As String, ByVal WindowID As String)
       Return
    End Sub

    ''' <summary>
    ''' Returns Nothing for any byte array.
    ''' </summary>
    Public Function Byte2Str(ByVal b() As Byte) As String
        Return Nothing
    End Function

#End Region
End Module
