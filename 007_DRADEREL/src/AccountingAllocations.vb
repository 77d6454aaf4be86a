' Holds a set of accounting allocations in a GenericCollection and applies each whole-collection
' operation to every item in turn, in list order. Saving, SQL text, XML text and validity all work
' this way, while totals are handed to MyModule.GetTotalAmount. The equality operators deal with
' Nothing before they fall back to Equals. ListModified passes only item add, change, delete and
' reset notices on to the base class.
Imports BELMEVEL
Imports System.Xml.XPath
Imports System.Text
Imports System.Collections.ObjectModel
Imports System.ComponentModel

''' <summary>
''' This class acts as a collection for AccountingAllocation Objects.
''' This class implements the IAccountingAllocations interface.
''' </summary>
<Serializable()> Public Class AccountingAllocations
    Inherits GenericCollection(Of IAccountingAllocation)
    Implements IAccountingAllocations

#Region " Operators "

    ''' <summary>
    ''' The same instance, or Nothing on both sides, counts as equal, and Nothing on one side only
    ''' counts as unequal, so Equals is only ever called on a V1 that is not Nothing.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As AccountingAllocations, ByVal V2 As AccountingAllocations) As Boolean

        ' If both are Nothing or both are same instance, return true.
        If Object.ReferenceEquals(V1, V2) Then Return True
        If V1 Is Nothing Then Return False
        If V2 Is Nothing Then Return False

        Return V1.Equals(V2)

    End Operator

    Public Shared Operator <>(ByVal V1 As AccountingAllocations, ByVal V2 As AccountingAllocations) As Boolean

        Return Not (V1 = V2)

    End Operator

#End Region

#Region " Properties "

    ''' <summary>
    ''' IsPos defaults to Nothing, which for a Boolean is False, so leaving the argument out is the
    ''' same as passing False.
    ''' </summary>
    Public ReadOnly Property TotalAmount(Optional ByVal IsPos As Boolean = Nothing) As Decimal Implements IAccountingAllocations.TotalAmount
        Get
            Return MyModule.GetTotalAmount(Me, IsPos)
        End Get
    End Property

#End Region

#Region " Methods "

    Friend Sub Save(ByVal VouchersID As Integer, ByVal InventoryID As Integer, Optional ByVal IsItemKit As Boolean = False)

        For Each aa As AccountingAllocation In Me
            ' Every allocation is saved under the same voucher and inventory IDs, and the two -1
            ' arguments are passed unchanged for each item.
            aa.Save(VouchersID, -1, -1, InventoryID, IsItemKit)
        Next

    End Sub

    ''' <summary>
    ''' Each item's SQL text is joined with no separator, so an empty collection yields an empty
    ''' string.
    ''' </summary>
    Friend Function GetSQLString() As String

        Dim retVal As New StringBuilder

        For Each aa As AccountingAllocation In Me
            retVal.Append(aa.GetSQL())
        Next

        Return retVal.ToString()

    End Function

    Public Function GetXML() As String

        Dim retVal As String = ""

        ' Each item is cast to IXML, so an item that does not implement it raises
        ' InvalidCastException here.
        For Each aa As IXML In Me
            retVal += aa.GetXML
        Next

        Return retVal

    End Function

    ''' <summary>
    ''' Stops at the first invalid allocation, and an empty collection counts as valid.
    ''' </summary>
    Public Function IsValid() As Boolean

        For Each aa As AccountingAllocation In Me
            If Not aa.IsValid Then Return False
        Next

        Return True

    End Function

    Public Overrides Sub ListModified(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        Select Case e.ListChangedType
            ' Other change types, such as ItemMoved or property descriptor changes, are dropped
            ' here and never reach the base handler.
            Case ListChangedType.ItemChanged, ListChangedType.ItemAdded, ListChangedType.ItemDeleted, ListChangedType.Reset

                MyBase.ListModified(sender, e)
        End Select
    End Sub

#End Region

End Class
