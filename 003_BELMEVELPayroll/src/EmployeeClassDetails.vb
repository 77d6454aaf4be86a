' Holds the pay settings of one employee class (basic rate, apply-from date, month-day and
' overtime options, weekly-off flags and unit) as a master entity whose public setters all go
' through the base AssignPropertyValue. Save reaches the base save only for a dirty entity that
' passes InternalSave, which here always returns True. A child EmployeeClassListView, built on
' first use, makes the class list rows. EmployeeClassDetailsView builds these entities from data
' rows and also works directly on the EmployeeClassDetails table for one employee. It can delete
' that employee's rows, insert one row per filled grid row, or load the employee's rows ordered by
' ApplyFrom into its Rows table.
Imports System.Xml

<Serializable()> _
Public Class EmployeeClassDetails
    Inherits BaseMasterEntity
    Implements IEmployeeClassDetails

#Region " Class Member Declarations "
    Private m_AverageDaysInMonth As Decimal
    Private m_ApplyFrom As Date
    Private m_BasicRate As Decimal
    Private m_DeductWO As Boolean
    Private m_IsOTCalculationOnDailyBasis As Boolean
    Private m_IsProductionBased As Boolean
    Private m_MonthDayType As Enums.eMonthDayType
    Private m_OTBasicType As Enums.eOTBasicType
    Private m_OTForESIC As Boolean
    Private m_OTForPF As Boolean
    Private m_OTPayable As Boolean
    Private m_OTRate As Decimal
    Private m_OTType As Enums.eOTType
    Private m_oUnit As IUnitOfMeasure
    Private m_WOPayable As Boolean
    Private m_oEmployeeClass As IEmployeeClass
    Private mAlterID As Integer
#End Region
#Region " Enums "

#End Region

#Region " Constructors "

    Public Sub New(ByVal view As EmployeeClassDetailsView, ByVal row As DataRow)
        MyBase.New(view)
        ' The interface call reaches LoadDataRow below, so every field is filled by the base
        ' FillFromDataRow from this row.
        CType(Me, IEmployeeClassDetails).LoadDataRow(row)
    End Sub

    Public Sub New(ByVal view As EmployeeClassDetailsView)
        MyBase.New(view)
    End Sub

    Public Sub New()
        ' Builds an entity with no view; it has no table binding until the base assigns one.
        MyBase.New(Nothing)
    End Sub

#End Region

#Region " IEmployeeClassDetails Interface "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
    ''' <summary>Fills the entity from one row of its table.</summary>
    Public Sub LoadDataRow(ByVal row As DataRow) Implements IEmployeeClassDetails.LoadDataRow
        FillFromDataRow(row)
    End Sub

    Public ReadOnly Property View() As IEmployeeClassDetailsView Implements IEmployeeClassDetails.View
        Get
            ' GetView is overridden below to return Nothing, so this property is Nothing whichever
            ' view the constructor received.
            Return Me.GetView
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IEmployeeClassDetails.RemoteID
        Get
            ' The name is EmployeeClass, not EmployeeClassDetails; GetXML uses it as the element
            ' name for this entity.
            Return "EmployeeClass"
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
            Return Me.mAlterID
        End Get
        Set(ByVal value As Integer)
            Me.mAlterID = value
        End Set
    End Property

    Public Property IsOTCalculationOnDailyBasis() As Boolean Implements IEmployeeClassDetails.IsOTCalculationOnDailyBasis
        Get
            Return Me.m_IsOTCalculationOnDailyBasis
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_IsOTCalculationOnDailyBasis, value)
        End Set
    End Property

    Public Property ApplyFrom() As Date Implements IEmployeeClassDetails.ApplyFrom
        Get
            Return Me.m_ApplyFrom
        End Get
        Set(ByVal value As Date)
            AssignPropertyValue(Me.m_ApplyFrom, value)
        End Set
    End Property

    Public Property BasicRate() As Decimal Implements IEmployeeClassDetails.BasicRate
        Get
            Return Me.m_BasicRate
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_BasicRate, value)
        End Set
    End Property

    Public Property AverageDaysInMonth() As Decimal Implements IEmployeeClassDetails.AverageDaysInMonth
        Get
            Return Me.m_AverageDaysInMonth
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_AverageDaysInMonth, value)
        End Set
    End Property

    Public Property DeductWO() As Boolean Implements IEmployeeClassDetails.DeductWO
        Get
            Return Me.m_DeductWO
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_DeductWO, value)
        End Set
    End Property

    Public Property IsProductionBased() As Boolean Implements IEmployeeClassDetails.IsProductionBased
        Get
            Return Me.m_IsProductionBased
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_IsProductionBased, value)
        End Set
    End Property

    Public Property MonthDayType() As Enums.eMonthDayType Implements IEmployeeClassDetails.MonthDayType
        Get
            Return Me.m_MonthDayType
        End Get
        Set(ByVal value As Enums.eMonthDayType)
            AssignPropertyValue(Me.m_MonthDayType, value)
        End Set
    End Property

    Public Property OTBasicType() As Enums.eOTBasicType Implements IEmployeeClassDetails.OTBasicType
        Get
            Return Me.m_OTBasicType
        End Get
        Set(ByVal value As Enums.eOTBasicType)
            AssignPropertyValue(Me.m_OTBasicType, value)
        End Set
    End Property

    Public Property OTForESIC() As Boolean Implements IEmployeeClassDetails.OTForESIC
        Get
            Return Me.m_OTForESIC
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_OTForESIC, value)
        End Set
    End Property

    Public Property OTForPF() As Boolean Implements IEmployeeClassDetails.OTForPF
        Get
            Return Me.m_OTForPF
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_OTForPF, value)
        End Set
    End Property

    Public Property OTPayable() As Boolean Implements IEmployeeClassDetails.OTPayable
        Get
            Return Me.m_OTPayable
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_OTPayable, value)
        End Set
    End Property

    Public Property OTRate() As Decimal Implements IEmployeeClassDetails.OTRate
        Get
            Return Me.m_OTRate
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_OTRate, value)
        End Set
    End Property

    Public Property OTType() As Enums.eOTType Implements IEmployeeClassDetails.OTType
        Get
            Return Me.m_OTType
        End Get
        Set(ByVal value As Enums.eOTType)
            AssignPropertyValue(Me.m_OTType, value)
        End Set
    End Property

    Public Property Unit() As IUnitOfMeasure Implements IEmployeeClassDetails.Unit
        Get
            Return m_oUnit
        End Get
        Set(ByVal value As IUnitOfMeasure)
            AssignPropertyValue(m_oUnit, value)
        End Set
    End Property

    Public Property WOPayable() As Boolean Implements IEmployeeClassDetails.WOPayable
        Get
            Return Me.m_WOPayable
        End Get
        Set(ByVal value As Boolean)
            AssignPropertyValue(Me.m_WOPayable, value)
        End Set
    End Property

    ''' <summary>The ID of the employee class these details belong to (0 without one).</summary>
    Public ReadOnly Property CompanyClassID() As Integer Implements IEmployeeClassDetails.CompanyClassID
        Get
            ' With no class assigned the ID is 0 rather than an exception; otherwise it is the
            ' class's PrimaryKey.
            If m_oEmployeeClass Is Nothing Then Return 0
            Return m_oEmployeeClass.PrimaryKey
        End Get
    End Property

    Public Property EmployeeClass() As IEmployeeClass Implements IEmployeeClassDetails.EmployeeClass
        Get
            Return Me.m_oEmployeeClass
        End Get
        Set(ByVal value As IEmployeeClass)
            AssignPropertyValue(Me.m_oEmployeeClass, value)
        End Set
    End Property

    Public Overrides Sub Save()
        ' bDirty comes from the base; a clean entity writes nothing and does not call the base
        ' save.
        If bDirty = False Then Exit Sub 'if not dirty, then nothing to save
        ' InternalSave returns InternalIsValid, which returns True, so any dirty entity reaches
        ' MyBase.Save.
        If Me.InternalSave Then
            MyBase.Save()
        End If
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid
    End Function

    Public Overrides Sub Delete()
        ' Only sets the base synch flag; no row is removed here.
        mbSynchActionDelete = True
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IEmployeeClassDetails.SaveAs
        ' Renames and saves the object returned by Clone, not this instance; this method leaves
        ' this entity's own Name unchanged.
        Dim oEntity As IEmployeeClassDetails = Me.Clone
        oEntity.Name = newName
        oEntity.Save()
    End Sub

    Private Function InternalSave() As Boolean
        Return Me.InternalIsValid
    End Function

    Private Function InternalIsValid() As Boolean
        Return True
    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Nothing
    End Function

    Private m_oClassList As IEmployeeClassListView
    Public ReadOnly Property ClassList() As IEmployeeClassListView Implements IEmployeeClassDetails.ClassList
        Get
            ' Created on first access with this entity as owner and kept, so later calls and
            ' CreateEmployeeClassListRow share one view.
            If m_oClassList Is Nothing Then
                m_oClassList = New EmployeeClassListView(Me)
            End If
            Return m_oClassList
        End Get
    End Property

    Public Function CreateEmployeeClassListRow() As IEmployeeClassList Implements IEmployeeClassDetails.CreateEmployeeClassListRow
        Return ClassList.CreateNew
    End Function

#End Region


#Region " Public Methods "

    ''' <summary>
    ''' The GetXML override provides the base functionality to return the entire list as XML.
    ''' You are required to implement the rest of the entites contribution to the XML.
    ''' </summary>
    ''' <returns>An XML string representing the entire contents of the list.</returns>
    ''' <remarks></remarks>
    Public Overrides Function GetXML() As String
        Dim xmlEmployeeClass As XmlElement, xmlBase As XmlElement
        Dim xml As String


        xml = MyBase.GetXML
        ' Relies on the base output ending in exactly "</Root>": the tag is cut off so the new
        ' element lands inside the root and the tag is restored at the end. For example,
        ' "<Root><A/></Root>" becomes "<Root><A/><EmployeeClass …><Base
        ' …/></EmployeeClass></Root>".
        xml = xml.Substring(0, Len(xml) - Len("</Root>"))
        xmlEmployeeClass = m_oXMLDoc.CreateElement(Me.RemoteID)
        Me.AppendBaseAttributes(xmlEmployeeClass)


        xmlBase = m_oXMLDoc.CreateElement("Base")
        ' The child Base element gets the same base attributes as the outer element.
        Me.AppendBaseAttributes(xmlBase)

        xmlEmployeeClass.AppendChild(xmlBase)

        xml = xml & xmlEmployeeClass.OuterXml & "</Root>"
        Return xml
    End Function

    ''' <summary>
    ''' Loads the object from the passed XML string. The RemoteID property can be used to 
    ''' verify that the XML passed belongs to the current object. The function can change
    ''' one or more of the ID properties of the current object. This function is called
    ''' ONLY as a result of the ConflictResolver object's invokation.
    ''' </summary>
    ''' <param name="xml">An XML string that represents the object.</param>
    ''' <returns>Returns True if succesful. Throws an exception if failed.</returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
        ' Defers entirely to the base loader; no fields of this class are read from the XML here.
        Return MyBase.LoadXML(xml)
    End Function

#End Region
End Class

<Serializable()> _
Public Class EmployeeClassDetailsView
    Inherits BaseMasterView
    Implements IEmployeeClassDetailsView


#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)
        ' bLoadAllData is not used; the base receives the table name and the text
        ' "EmployeeClassDetailsID=" followed by the enum value.
        MyBase.New("EmployeeClassDetails", "EmployeeClassDetailsID=" & enumEntityType.EmployeeClassDetails)
    End Sub

    Public Sub New()
        Me.New(False)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("EmployeeClassDetails", "EmployeeClassDetailsID=" & enumEntityType.EmployeeClassDetails)
        ' A non-empty filter becomes, for example, "Where (EmpID=5) And ". The trailing And means
        ' whatever reads Filter must append a condition after it. An empty filter leaves Filter as
        ' the base set it.
        If sFilter <> "" Then Me.Filter = "Where (" & sFilter & ") And "
    End Sub

#End Region


#Region " Entity Related "


    Public Function CreateEmployeeClassDetails() As IEmployeeClassDetails Implements IEmployeeClassDetailsView.CreateEmployeeClassDetails
        ' Returns a new, unsaved entity bound to this view.
        Return New EmployeeClassDetails(Me)
    End Function

    ''' <summary>The class details of the employee loaded last (FillEmpClassInfoByEmployeeID).</summary>
    Public ReadOnly Property Rows As New DataTable

    Private Shared Function Open() As System.Data.SqlClient.SqlConnection
        ' Returns an already opened connection; each caller owns it and closes it through its
        ' Using block.
        Dim cn As New System.Data.SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
        cn.Open()
        Return cn
    End Function

    Public Sub DeleteByEmployeeID(ByVal empID As Object) Implements IEmployeeClassDetailsView.DeleteByEmployeeID
        ' Removes every row of the employee in one parameterized statement.
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("DELETE FROM EmployeeClassDetails WHERE EmpID = @emp", cn)
            cmd.Parameters.AddWithValue("@emp", empID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Rows 1 on of the grid: class (column 1, its ID in the Tag of column 0), apply-from date
    ''' (2) and basic salary (3); empty rows are skipped. Guess: the table's columns.
    ''' </summary>
    Public Sub SaveData(ByVal grid As GridExtensions.GridFacade, ByVal empID As Integer) Implements IEmployeeClassDetailsView.SaveData
        ' One connection serves all inserts, with no transaction. If a later insert fails, rows
        ' inserted before it stay. This method only inserts, so the employee's existing rows
        ' remain unless DeleteByEmployeeID runs first.
        Using cn = Open()
            For r As Integer = 1 To grid.RowCount
                ' A row whose class cell text is empty is skipped and produces no insert.
                If grid(r, 1).Text = "" Then Continue For
                Using cmd As New System.Data.SqlClient.SqlCommand("INSERT INTO EmployeeClassDetails (EmpID, EmployeeClassID, ApplyFrom, BasicRate) VALUES (@emp, @class, @from, @rate)", cn)
                    cmd.Parameters.AddWithValue("@emp", empID)
                    ' A Nothing Tag or CellValue is sent as DBNull, so the column gets NULL
                    ' instead of the call failing.
                    cmd.Parameters.AddWithValue("@class", If(grid(r, 0).Tag, DBNull.Value))
                    cmd.Parameters.AddWithValue("@from", If(grid(r, 2).CellValue, DBNull.Value))
                    cmd.Parameters.AddWithValue("@rate", If(grid(r, 3).CellValue, DBNull.Value))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub FillEmpClassInfoByEmployeeID(ByVal empID As Object) Implements IEmployeeClassDetailsView.FillEmpClassInfoByEmployeeID
        ' Fill appends, so clearing first leaves only this employee's rows.
        Rows.Clear()
        Using cn = Open(), da As New System.Data.SqlClient.SqlDataAdapter("SELECT * FROM EmployeeClassDetails WHERE EmpID = @emp ORDER BY ApplyFrom", cn)
            ' A Nothing ID becomes DBNull; "EmpID = NULL" matches no row under standard SQL null
            ' comparison, so Rows stays empty.
            da.SelectCommand.Parameters.AddWithValue("@emp", If(empID, DBNull.Value))
            da.Fill(Rows)
        End Using
    End Sub

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Dim ds As DataSet, sSQL As String
        ' The integer is concatenated into the SQL. Only the first row is used; no dataset, a
        ' count other than one table, or no rows all give Nothing.
        sSQL = "Select * From EmployeeClassDetails Where EmployeeClassDetails.EmployeeClassDetailsID=" & id
        ds = WCLcs.WCLDB.ExecuteReader(sSQL)
        If Not ds Is Nothing Then
            If ds.Tables.Count = 1 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return Me.GetEntityFromDataRow(ds.Tables(0).Rows(0))
            End If
        End If
        Return Nothing
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Dim o As IEmployeeClassDetails
        ' The entity is tied to this view before its fields are loaded from the row.
        o = New EmployeeClassDetails(Me)
        o.LoadDataRow(row)
        Return o
    End Function

#End Region
End Class
