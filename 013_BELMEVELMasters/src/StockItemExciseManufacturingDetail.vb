' Models the excise duty settings of a stock item as child records. Each record holds a type of
' duty, a rate and a calculation method in its own fields, and its view loads the item's rows from
' tblMFTrItemExcise. GetViewQuery selects rows by the owning item's primary key, and
' GetEntityFromDataRow turns each row into a record. Save sets the owner key, validates and then
' calls InternalSave, and GetXML renders the three settings under an EXCISETYPE element.
Imports TP.Common
Imports System.Xml
Imports BELMEVEL.Data
Imports TP.Common.Interface
<Serializable()> _
Public Class StockItemExciseManufacturingDetail
    Inherits BaseChildEntity
    Implements IStockItemExciseManufacturingDetail

#Region "Member variables"
    '***********************************************************

    Dim _TypeOfDuty As IExciseTypeOfDuty
    ''' <summary>
    ''' These settings are kept as fields of the object, starting at zero and the enum's zero value
    ''' until set.
    ''' </summary>
    Dim _RateOfDuty As Decimal
    Dim _MethodOfCalculation As eMethodOfExciseCalculation

#End Region

#Region "Construtors"
    ''' <summary>
    ''' Wraps a row loaded by the view; GetEntityFromDataRow calls this for each row.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemExciseManufacturingDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As StockItemExciseManufacturingDetailView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Property"
    Public ReadOnly Property View() As IStockItemExciseManufacturingDetailView Implements IStockItemExciseManufacturingDetail.View
        Get
            ' GetView returns IBaseView, so this conversion fails at run time if the view does not
            ' implement IStockItemExciseManufacturingDetailView.
            Return Me.GetView
        End Get
    End Property
    Public Property TypeOfDuty() As IExciseTypeOfDuty Implements IStockItemExciseManufacturingDetail.TypeOfDuty
        Get
            Return Me._TypeOfDuty
        End Get
        Set(ByVal Value As IExciseTypeOfDuty)
            Me._TypeOfDuty = Value
        End Set
    End Property
    Public Property RateOfDuty() As Decimal Implements IStockItemExciseManufacturingDetail.RateOfDuty
        Get
            Return Me._RateOfDuty
        End Get
        Set(ByVal Value As Decimal)
            Me._RateOfDuty = Value
        End Set
    End Property
    Public Property MethodOfCalculation() As eMethodOfExciseCalculation Implements IStockItemExciseManufacturingDetail.MethodOfCalculation
        Get
            Return Me._MethodOfCalculation
        End Get
        Set(ByVal Value As eMethodOfExciseCalculation)
            Me._MethodOfCalculation = Value
        End Set
    End Property
#End Region

#Region "Interface Method"
    Public Function Contains(ByVal ID As Integer) As Boolean Implements IStockItemExciseManufacturingDetail.Contains
        Return True
    End Function

#End Region

#Region "IBaseChildEntity Properties and Methods"
    '*****************IBaseChildEntity Properties and Methods **************
    '*************************************************************************
    'Name : Save
    'Desc : Save the record.
    '********************************************************************************
    Public Overloads Overrides Sub Save(ByVal ID As Integer)
        ' The owner key is set before the checks run, so it is in place whether or not they pass.
        Me.OwnerID = ID
        ' A False from validation or from InternalSave makes Save throw this entity's Exception
        ' object.
        If Not Me.IsValid Then
            Throw Me.Exception
        Else
            If Not InternalSave(ID) Then
                Throw Me.Exception
            End If
        End If
    End Sub
    '******************************************************************************************
    'Name : IsValid
    'Desc : Check all business rules and returns True in case of no Error
    '********************************************************************************
    Public Overloads Overrides Function IsValid() As Boolean
        ' InternalIsValid has no rules, so this returns True.
        If InternalIsValid() Then
            Return True
        End If
        Return False
    End Function
    '******************************************************************************************
    'Name : InternalIsValid
    'Desc : Check all business rules and returns True in case of no Error
    '********************************************************************************
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
    '******************************************************************************************
    'Name : InternalSave
    'Desc : Save the record
    '********************************************************************************
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Return True
    End Function
#End Region 'IBaseChildEntity Properties and Methods

#Region "Overriden Methods"
    Protected Overrides Function GetView() As IBaseView
        Return MyBase.GetView()
    End Function
#End Region 'Overriden Methods

#Region "Views"
    '******************************************************************************
    'Name : GetXML
    'Value : view's xml
    '******************************************************************************
    Public Overrides Function GetXML() As String
        ' Built by string joining with no escaping. RateOfDuty uses the invariant culture, so
        ' a rate such as 12.36 appears as "12.36". MethodOfCalculation is written as its
        ' underlying enum number.
        Dim XML As String = ""
        XML = XML & "<XRoot>"
        XML = XML & "<EXCISETYPE>"
        XML = XML & "<ID>" & Me.PrimaryKey & "</ID>"
        ' An unset duty type gives ALTER_ID=''; otherwise the duty type's key is written rather
        ' than the whole object.
        XML = XML & "<TYPEOFDUTY ALTER_ID='" & If(Me.TypeOfDuty Is Nothing, "", CStr(Me.TypeOfDuty.PrimaryKey)) & "'></TYPEOFDUTY>"
        XML = XML & "<RATEOFDUTY>" & Me.RateOfDuty.ToString(System.Globalization.CultureInfo.InvariantCulture) & "</RATEOFDUTY>"
        XML = XML & "<METHODOFCALCULATION>" & Me.MethodOfCalculation & "</METHODOFCALCULATION>"
        XML = XML & "</EXCISETYPE>"
        XML = XML & "</XRoot>"
        Return XML
    End Function
#End Region 'Views

#Region "Dispose"
    '******************************************************************************
    'Name : DISPOSE
    'Desc : House keeping routine - cleans and clears memory
    '******************************************************************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Call the base class Dispose().
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class


<Serializable()> _
Public Class StockItemExciseManufacturingDetailView
    Inherits BaseChildView
    Implements IStockItemExciseManufacturingDetailView

#Region "Constructors"
    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        ' No table or key name is passed to the base; the SQL for this view comes from
        ' GetViewQuery.
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    Public Sub New(ByVal owner As StockItem)
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region 'Constructors

#Region "Overriden Methods"
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' No owner field name is given; the owner filter is written directly into the WHERE
            ' clause of GetViewQuery.
            Return Nothing
        End Get
    End Property
#End Region 'Overriden Methods

#Region "IStockItemExciseManufacturingDetailView Member Methods"
    '******************************************************************************
    'Name : GetEntityFromDataRow
    'Desc : Creates the entity for a data row
    '********************************************************************************
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Try
            ' Each row becomes a record wrapping it; any failure is rethrown as the view's
            ' Exception object.
            Return New StockItemExciseManufacturingDetail(Me, row)
        Catch
            Throw Me.Exception
        End Try
    End Function
    '******************************************************************************
    'Name : Delete
    'Desc : Deletes the record
    '********************************************************************************
    Public Overrides Sub Delete()
    End Sub

#End Region 'IStockItemExciseManufacturingDetailView Member Methods

    Protected Overrides Function GetViewQuery() As String
        ' Selects five columns of the owner's excise rows. OwnerEntity must be set, because its
        ' PrimaryKey is read; for example, an owner with key 42 produces a query ending in WHERE
        ' MFtxItemID = 42.
        Return "SELECT MFtxItemID,ItTxID,ItTxTyOfDuID,ItTxRatOfDu,ItTxMtCaID FROM tblMFTrItemExcise Where MFtxItemID = " & OwnerEntity.PrimaryKey
    End Function
End Class
