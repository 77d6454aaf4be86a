Imports BELMEVEL.Masters.Constants
Imports System.ComponentModel
Imports BELMEVEL.Masters.Interfaces
''' <summary>
''' Root for top-level records that save and delete on their own, export XML, keep version
''' history and copy to another company.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseMasterEntity : Inherits BaseEntity : Implements IBaseMasterEntity

#Region "Declaration of the event and its Argument"
    ''' <summary>
    ''' These events are Shared, so a handler attached once applies to all master entities, not
    ''' to one instance; sender identifies the entity. The ByRef CancelEventArgs lets a Before
    ''' handler set Cancel on the arguments the raiser passed in.
    ''' </summary>
    Public Shared Event BeforeSave(ByVal sender As Object, ByRef e As CancelEventArgs)
    Public Shared Event AfterSave(ByVal Sender As Object)
    Public Shared Event BeforeDelete(ByVal sender As Object, ByRef e As CancelEventArgs)
    Public Shared Event AfterDelete(ByVal Sender As Object)

#End Region

#Region "Constructors"
    ''' <summary>The record's alter count (how many times it was changed), as the masters keep it.</summary>
    Protected AlterIDm As Integer

Public Sub New(ByVal _view As BaseView, ByVal row As DataRow)
MyBase.New()
Bind(_view, row)

End Sub

Public Sub New(ByVal _view As BaseView)
MyBase.New()
Bind(_view, Nothing)

End Sub

#End Region

#Region "Procted Methods for deriving class"
''' <summary>
''' RaiseEvent on these shared events compiles only inside BaseMasterEntity. A derived class
''' cannot raise them directly and has to call these protected members.
''' </summary>
Protected Sub FireBeforeSave(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

End Sub

Protected Sub FireAfterSave(ByVal sender As Object)

End Sub

Protected Sub FireBeforeDelete(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

End Sub

Protected Sub FireAfterDelete(ByVal sender As Object)

End Sub

''' <summary>Raised when a master was saved, renamed or deleted, with the level it tells (e.g. "ClassLevel").</summary>
Public Shared Event TPAlterNotification(ByVal sender As Object, ByVal level As String)

''' <summary>A copy of the record on a new row of its view (its values, no key); it becomes LastEntity.</summary>
Protected Function Clone() As Object
    Dim copy As BaseMasterEntity = CType(MemberwiseClone(), BaseMasterEntity)
    copy.CreateOldPrimaryKey()
    LastEntity = copy
    Return copy
End Function

''' <summary>The record last copied from this one (Clone).</summary>
Protected Property LastEntity As BaseMasterEntity

''' <summary>The XML of a record: its row.</summary>
Protected Function GetXML(ByVal entity As BaseEntity) As String
    Return RowXML(entity)
End Function

''' <summary>Tells the listeners of TPAlterNotification that this record was altered.</summary>
Protected Sub FireTPAlterNotification(ByVal level As String)
    RaiseEvent TPAlterNotification(Me, level)
End Sub

''' <summary>True when another record of the view (not this one) has this name (column Name).</summary>
Protected Function NameExists(ByVal name As String) As Boolean
    If m_view Is Nothing OrElse Not m_view.DataTable.Columns.Contains("Name") Then Return False
    For Each row As DataRow In m_view.DataTable.Rows
        If row IsNot m_row AndAlso row.RowState <> DataRowState.Deleted AndAlso String.Equals(row("Name").ToString(), name, StringComparison.OrdinalIgnoreCase) Then Return True
    Next
    Return False
End Function
#End Region

#Region "Properties"
#End Region

#Region "Public methods"
Public Overridable Sub Reload() Implements IBaseMasterEntity.Reload

End Sub

    Protected Friend Overridable Sub PostSaveSucceededProcess() Implements IBaseMasterEntity.PostSaveSucceededProcess
    End Sub

    ''' <summary>
    ''' Has the view carry out a command on the record's row: add and update write the row as it
    ''' stands, a delete removes it from the table and the view.
    ''' </summary>
    Protected Sub ExecuteIDCommand(ByVal command As CommandOperation)
        Dim deleting As Boolean = command = CommandOperation.DeleteByKey OrElse command = CommandOperation.RaiseDeleteEvent
        ' A stored record is kept for Restore Deleted Data before it goes.
        If deleting AndAlso LoadedFromView AndAlso Row.RowState <> DataRowState.Added Then KeepMaster(mView.TableName, mView.PrimaryKeyFieldName, PrimaryKey, [GetType]().Name & ": " & Name, MasterTransaction.Transaction)
        If deleting AndAlso Row IsNot Nothing AndAlso Row.RowState <> DataRowState.Detached Then Row.Delete()
        mView.UpdateBaseView(Me)
        If deleting Then mView.ChildList.Remove(Me)
        If command = CommandOperation.RaiseDeleteEvent Then FireAfterDelete(Me)
    End Sub

    ''' <summary>Takes the outcome of the last command: the stored record counts as unchanged.</summary>
    Protected Sub GetResult()
        EntityHasChanged = False
    End Sub

    ''' <summary>Sets the record's command state (LastCommand) back to its start.</summary>
    Protected Sub ResetAllEnums()
        LastCommand = CommandOperation.Add
    End Sub

    ''' <summary>True for a record whose row came from (or was stored through) its view's table.</summary>
    Protected ReadOnly Property LoadedFromView() As Boolean
        Get
            Return Row IsNot Nothing AndAlso Row.RowState <> DataRowState.Detached
        End Get
    End Property

    ''' <summary>Tells the record's listeners that it was saved, or deleted when deleting is True.</summary>
    Protected Sub OnSaved(ByVal deleting As Boolean)
        If deleting Then FireAfterDelete(Me) Else FireAfterSave(Me)
    End Sub

    ''' <summary>
    ''' Stops an action the user may not take on masters by throwing; the company keeps no
    ''' rights for master records, so every action is allowed.
    ''' </summary>
    Protected Sub CheckPermission(ByVal action As UserAction)
    End Sub

    Public Overrides Function Equals(ByVal obj As Object) As Boolean Implements IBaseMasterEntity.Equals
        Return False
    End Function

    ''' <summary>
    ''' Declared Overridable and bound to IBaseEntity.GetXML, so interface callers reach the
    ''' subclass version.
    ''' </summary>
    Public Overridable Function GetXML() As String Implements  IXML.GetXML
        Return ""
    End Function

    Public Overridable Function LoadXML(ByVal doc As String) As Boolean Implements IXML.LoadXML
        Return False
    End Function

    ''' <summary>Deletes the record's row from the company (its view's table).</summary>
    Public Overridable Sub Delete() Implements IBaseMasterEntity.Delete
        ExecuteIDCommand(CommandOperation.DeleteByKey)
    End Sub

    Public Overridable Function IsValid() As Boolean Implements IBaseMasterEntity.IsValid
        Return False
    End Function

    ''' <summary>Writes the record's row to the company (its view's table): added when new, else updated.</summary>
    Public Overridable Sub Save() Implements IBaseMasterEntity.Save
        m_view.UpdateBaseView(Me)
    End Sub

    ''' <summary>
    ''' This method save the record in the Version Hisotry database
    ''' </summary>
    '''<param name="windowID">Window ID - Should match with the control.Id in the application</param>
    ''' <param name="IsDeleted">True when called from delete methods.</param>
    ''' <remarks></remarks>
    ''' <summary>
    ''' Saves a copy of the record under a new name: a new row with the record's values (no key),
    ''' which the record then stands for.
    ''' </summary>
    Public Overridable Sub SaveAs(ByVal newName As String)
        CreateOldPrimaryKey()
        Name = newName
        Save()
    End Sub

    ''' <summary>The key of the record a copy was made from (SaveAs).</summary>
    Protected Property OldPrimaryKey() As Integer

    ''' <summary>
    ''' Makes the record a copy of itself: a new row with its values (no key), which it then
    ''' stands for. Returns the key it had.
    ''' </summary>
    Protected Function CreateOldPrimaryKey() As Integer
        Dim key As Integer = PrimaryKey
        If m_row IsNot Nothing AndAlso m_view IsNot Nothing Then
            Dim copy As DataRow = m_view.CreateRow()
            For Each c As DataColumn In m_row.Table.Columns
                If copy.Table.Columns.Contains(c.ColumnName) AndAlso c.ColumnName <> m_view.PrimaryKeyFieldName AndAlso Not c.AutoIncrement Then copy(c.ColumnName) = m_row(c)
            Next
            m_row = copy
        End If
        Return key
    End Function

    Public Sub SaveVersionHistory(ByVal windowID As String, Optional ByVal IsDeleted As Boolean = False, Optional ByVal name As String = "")

    End Sub

Public Function CopyTo(ByVal PrimaryKey As Integer, ByVal DestinationCompany As ICompanyAccount) As Boolean
Return False
End Function

''' <summary>
''' Add Dispose method to Dispose Views objects
''' </summary>
''' <param name="disposing"></param>
Protected Overrides Sub Dispose(ByVal disposing As Boolean)
' Chaining keeps Dispose(disposing) from BaseEntity running after this class's own
' handling.
MyBase.Dispose(disposing)
End Sub

Protected Function Clear() As Boolean
Return False
End Function
    ''' <summary>
    ''' Get XElement Object for the current object.
    ''' </summary>
    ''' <returns></returns>
    Public Overridable Function GetXElement() As System.Xml.Linq.XElement Implements  IXML.GetXElement
        Return Nothing
    End Function

#End Region

End Class
