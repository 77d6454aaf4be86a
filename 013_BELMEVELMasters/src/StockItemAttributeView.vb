' Declares the master-level view for StockItemAttribute records. It derives from BaseMasterView
' rather than from a child view, so it has no owner entity or owner column. All three
' constructors, with or without a load flag or a filter string, run the same parameterless base
' constructor.
Imports System
Imports System.Data

Imports Common
Imports UtilityLibrary
#Region "StockItemAttributeView"
''' <summary>
''' This is used to store the view of master StockItemAttribute
''' </summary>
''' 
<Serializable()> Public Class StockItemAttributeView
    Inherits BaseMasterView
    Implements IStockItemAttributeView

#Region "Member Variables"
#End Region

#Region "Constructors"

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New()
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal sFilter As String)
        MyBase.New()
    End Sub
#End Region

#Region "Public Functions"
    Public Function CreateStockItemAttribute() As IStockItemAttribute Implements IStockItemAttributeView.CreateStockItemAttribute

    End Function
#End Region

#Region "Base Class Implementation"

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity

    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity

    End Function
#End Region

#Region "XML Helper Functions"
    Public Function GetXML() As String
        Dim sbXML As New System.Text.StringBuilder
        Return sbXML.ToString
    End Function
#End Region

End Class
#End Region
