' Models the substitutes of a stock item as child records, each holding a rank and the substitute
' stock item in fields. Contains reports whether this record's primary key appears as a substitute
' of a given item, reading tblMFTrItemSubstituteItem directly through a data reader. Save
' validates and then calls InternalSave, and GetXML renders the rank and the substitute's key
' under a SUBS element.
Imports TP.Common
Imports BELMEVEL.Data
<Serializable()> _
Public Class StockItemSubstitute
    Inherits BaseChildEntity
    Implements IStockItemSubstitute
#Region "Member variables"
    '***********************************************************
    Dim _Rank As Integer
    ''' <summary>
    ''' GetXML writes only this item's key, as the ALTER_ID of SBID, not the whole item.
    ''' </summary>
    Dim _SubstituteStockItem As IStockItem
#End Region
#Region "Construtors"
    Public Sub New(ByVal _view As StockItemSubstituteView, ByVal row As DataRow)
        MyBase.New(_view)
    End Sub
    Public Sub New(ByVal _view As StockItemSubstituteView)
        MyBase.New(_view)
    End Sub
#End Region
#Region "Property"
    Public ReadOnly Property View() As IStockItemSubstituteView Implements IStockItemSubstitute.View
        Get
            Return Me.GetView
        End Get
    End Property
    Public Property Rank() As Int32 Implements IStockItemSubstitute.Rank
        Get
            Return Me._Rank
        End Get
        Set(ByVal value As Int32)
            Me._Rank = value
        End Set
    End Property
    Public Property SubstituteStockItem() As IStockItem Implements IStockItemSubstitute.SubstituteStockItem
        Get
            Return Me._SubstituteStockItem
        End Get
        Set(ByVal Value As IStockItem)
            Me._SubstituteStockItem = Value
        End Set
    End Property
#End Region
#Region "Interface Method"
    Public Function Contains(ByVal StockItemID As Integer) As Boolean Implements IStockItemSubstitute.Contains
        Return InternalContains(StockItemID)
    End Function
#End Region
#Region "IBaseChildEntity Properties and Methods"
    Public Overrides Sub Save(ByVal parentId As Integer)
        If Not Me.IsValid() Then
            Throw Me.Exception
        Else
            If Not InternalSave(parentId) Then
                ' MyClass.Exception reads this class's own Exception member even if a derived
                ' class overrides it, while the throw above uses Me and so follows overrides.
                Throw MyClass.Exception
            End If
        End If
    End Sub
    Public Overloads Overrides Function IsValid() As Boolean
        ' InternalIsValid has no rules, so this returns True.
        Return InternalIsValid()
    End Function
#End Region
#Region "Overriden Methods"
    Protected Overrides Function GetView() As IBaseView
        Return MyBase.GetView()
    End Function
#End Region
#Region "Methods"
    Private Function InternalContains(ByVal StockItemID As Integer) As Boolean
        Dim iDR As IDataReader = Nothing
        Try
            Dim sSql As String
            ' For example, a StockItemID of 15 gives a query ending in WHERE ItID = 15.
            sSql = "SELECT ItID,ItSbItID FROM tblMFTrItemSubstituteItem  WHERE ItID = " & StockItemID
            iDR = New DataAccess().GetDataReader(sSql)
            If Not iDR Is Nothing Then
                With iDR
                    Do While .Read
                        ' Column 1 is ItSbItID; a NULL reads as 0, so it can match only a record
                        ' whose PrimaryKey is 0.
                        Dim SubID As Integer = If(.IsDBNull(1), 0, CInt(.GetValue(1)))
                        ' For example, rows with ItSbItID 7, NULL and 9 against a PrimaryKey of 9
                        ' return True on the third row.
                        If SubID = Me.PrimaryKey Then
                            Return True
                        End If
                    Loop
                End With
            End If
            ' Reached when no reader came back or no row matched.
            Return False
        Catch
            ' Any failure is rethrown as this entity's Exception object instead of the original
            ' exception.
            Throw Me.Exception
        Finally
            ' The Finally runs on every exit, including the early Return inside the loop, so the
            ' reader is closed whether or not a match was found.
            If Not iDR Is Nothing Then
                iDR.Close()
            End If
        End Try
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
#End Region
#Region "Views"
    '******************************************************************************
    'Name : GetXML
    'Value : view's xml
    '******************************************************************************
    Public Overrides Function GetXML() As String
        Dim Xml As String = ""
        Xml = Xml & "<XRoot>"
        Xml = Xml & "<SUBS>"
        Xml = Xml & "<ID>" & Me.PrimaryKey & "</ID>"
        Xml = Xml & "<RANK>" & Me.Rank & "</RANK>"
        ' An unset substitute gives ALTER_ID=''.
        Xml = Xml & "<SBID ALTER_ID='" & If(Me.SubstituteStockItem Is Nothing, "", CStr(Me.SubstituteStockItem.PrimaryKey)) & "'></SBID>"
        Xml = Xml & "</SUBS>"
        Xml = Xml & "</XRoot>"
        Return Xml
    End Function
#End Region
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
