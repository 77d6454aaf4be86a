' Lists, restores and clears deleted master records, one group per window, for the restore window
' through IRestoreData. Restore, Clear and ClearAll map each WindowID to a form through
' GetMasterType and act on that form's in-memory deleted rows. The two clear methods also reset
' Export in TRestoreMaster. A WindowID with no matching form is skipped.
Imports TPlusPlus.General

Public Class RestoreMasters
    Implements IRestoreData

    Public Function Title() As String Implements IRestoreData.Title
        Title = "Restore Masters"
    End Function

    ''' <summary>
    ''' The restore window's type list shows the title.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Title()
    End Function

    Public Function GetData() As System.Data.DataSet Implements IRestoreData.GetData
        Dim obj As IBaseEntity
        Dim WindowID As String
        Dim ds As Data.DataSet
        Dim dt As Data.DataTable
        Dim dr As Data.DataRow
        Dim sql As String

        dt = Common.GetAMemberMasters().Copy

        ' Export starts unticked on every row; the form sends only edited rows to Restore.
        sql = "SELECT *, CAST(0 AS BIT) AS Export " & _
              "FROM TRestoreMaster " & _
              "ORDER BY Description"
        ds = UT.GetDataSetOneConnection(sql)
        Common.KeptRows(ds.Tables(0))


        dt.Columns.Add("Description", GetType(System.String))

        For Each dr In dt.Rows
            WindowID = CStr(dr("WindowID"))

            obj = GetMasterType(WindowID)

            If obj IsNot Nothing Then
                dr("Description") = obj.Title & " (" & WindowID & ")"
            End If
        Next

        Return ds
    End Function

    ''' <summary>
    ''' Each row of dtUpdate names one window, and that window's deleted rows with Export = 1 become
    ''' commands run by BaseBrokers.Imports. The result counts windows, not rows: two windows where
    ''' one import fails return 1.
    ''' </summary>
    Public Function Restore(ByVal dtUpdate As System.Data.DataTable) As Integer Implements IRestoreData.Restore
        Dim commands() As General.Command
        Dim dr As Data.DataRow
        Dim obj As IBaseEntity
        Dim Counter As Integer
        Dim WindowID As String
        Dim drs As Data.DataRow()
        Dim dt As Data.DataTable

        dt = dtUpdate.Copy()
        Counter = 0
        For Each dr In dt.Rows
            WindowID = CStr(dr("WindowID"))

            obj = GetMasterType(WindowID)
            If obj IsNot Nothing Then
                drs = obj.GetDeletedData.Select("Export = 1")

                commands = obj.RestoreCommands(drs)

                If General.BaseBrokers.Imports(commands) Then
                    Counter += 1
                End If
            End If
        Next


        Return Counter
    End Function

    ''' <summary>
    ''' Each name gets a Count group summary in the form, so it must be a column of the GetData
    ''' table.
    ''' </summary>
    Public Function GetGroupedColumns() As System.Collections.Generic.List(Of String) Implements IRestoreData.GetGroupedColumns
        Dim lst As List(Of String)

        lst = New List(Of String)

        lst.Add("WindowID")
        lst.Add("Description")

        Return lst
    End Function

    ''' <summary>
    ''' IDs is a comma-separated WindowID list from the grid and goes into the IN clause as given.
    ''' Each ID is trimmed before the form lookup, and the form's deleted rows are emptied before
    ''' Export is reset in the table.
    ''' </summary>
    Public Sub Clear(ByVal IDs As String) Implements IRestoreData.Clear
        Dim sql As String
        Dim ArrIDs() As String = Nothing
        Dim strId As String

        sql = "UPDATE TRestoreMaster " &
            "SET Export = 0 " &
            "WHERE WindowID IN (" & IDs & ")"

        ArrIDs = IDs.Split(",")
        For Each strId In ArrIDs
            Dim objMaster As IBaseEntity = GetMasterType(strId.Trim())
            If objMaster IsNot Nothing Then objMaster.GetDeletedData().Clear()
        Next

        UT.ExecuteBK(sql)
    End Sub

    Public Sub ClearAll() Implements IRestoreData.ClearAll
        Dim sql As String
        Dim dr As DataRow

        ' Every window listed in TRestoreMaster, ticked or not, has its deleted rows emptied
        ' before all Export flags are reset.
        For Each dr In UT.GetDataTable("SELECT WindowID FROM TRestoreMaster").Rows
            Dim objMaster As IBaseEntity = GetMasterType(CStr(dr("WindowID")))
            If objMaster IsNot Nothing Then objMaster.GetDeletedData.Rows.Clear()
        Next

        sql = "UPDATE TRestoreMaster " & _
            "SET Export = 0 "

        UT.ExecuteBK(sql)
    End Sub

    Private Function GetMasterType(ByVal WindowID As String) As IBaseEntity
        Dim assembly As Reflection.Assembly
        Dim BaseAssembly As System.Reflection.Assembly

        ' GetType gives Nothing when no class frm<WindowID> exists, so reading .Assembly throws
        ' and the catch loads the same assembly instead. CreateInstance then returns Nothing.
        ' TryCast also gives Nothing for a form that does not implement IBaseEntity, and callers
        ' skip Nothing.
        BaseAssembly = System.Reflection.Assembly.Load("BELMEVEL.SmartList")
        Try
            assembly = BaseAssembly.GetType("BELMEVEL.SmartList.frm" & WindowID).Assembly
        Catch
            assembly = System.Reflection.Assembly.Load("BELMEVEL.SmartList")
        End Try

        Return TryCast(assembly.CreateInstance("BELMEVEL.SmartList.frm" & WindowID), IBaseEntity)
    End Function
End Class
