Imports System
Imports System.Data

Imports Common
Imports UtilityLibrary
#Region "SerialNo View class implementation"
''' <summary>
''' This is used to store the view of child SerialNo
''' </summary>
''' 
<Serializable()> Public Class SerialNoView
    Inherits BaseChildView
    Implements ISerialNoView

    ''' <summary>
    ''' The owner is a StockItemBatchAllocation, so serial numbers hang off a batch allocation
    ''' rather than off the stock item.
    ''' </summary>
    Public Sub New(ByVal owner As StockItemBatchAllocation, ByVal bLoadAllData As Boolean)
        Me.New(owner)
    End Sub

    ''' <summary>The batch's serial numbers are BatchSerialNumbers rows, as a voucher's are (012 frmSerialNo).</summary>
    Public Sub New(ByVal owner As StockItemBatchAllocation)
        MyBase.New(owner, "BatchSerialNumbers", "BatchSerialNumbersID")
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is the column in the serial number rows that holds the owning
    ''' StockItemBatchAllocation's ID. It must match the column name in the table.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "StockItemBatchAllocationID"
        End Get
    End Property

    ''' <summary>
    ''' Each loaded row becomes a SerialNo bound to this view.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New SerialNo(Me, row)
    End Function

    Public Overrides Sub Delete()
    End Sub
End Class

#End Region

#Region "SerialNo Entry/Detail Class"
''' <summary>
''' This is used to store the SerialNo
''' </summary>
'''
<Serializable()> Public Class SerialNo
    Inherits BaseChildEntity
    Implements ISerialNo

#Region "SerialNo constructors"
    Public Sub New(ByVal _view As SerialNoView, ByVal row As System.Data.DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As SerialNoView)
        MyBase.New(_view)
    End Sub

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Shadows hides the base member, so a reference typed as the base class gets the base
    ''' View, not this interface-typed one.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ISerialNoView Implements ISerialNo.View
        Get
            Return Me.mView
        End Get
    End Property

#Region "Property : Serial No"

    ''' <summary>
    ''' This property has the same name as its class. Inside this class SerialNo means the
    ''' property, so the type must be written as BELMEVEL.Masters.SerialNo.
    ''' </summary>
    Public Property SerialNo() As String Implements ISerialNo.SerialNo
        Get
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Name", Value)
        End Set
    End Property
#End Region
#End Region

#Region "Public function"

    Public Function Contains(ByVal ID As Integer) As Boolean Implements ISerialNo.Contains

    End Function

#End Region

#Region "BaseEntity Implementation"

    ''' <summary>Writes the serial number's row under its batch (ID).</summary>
    Public Overrides Sub Save(ByVal ID As Integer)
        If Row.RowState <> DataRowState.Deleted Then Me("StockItemBatchAllocationID") = ID
        mView.UpdateBaseView(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return True
    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.mView
    End Function

#End Region


#Region "XML Helper Functions"
    ''' <summary>
    ''' Returns the builder's content, so the result is always a String, never Nothing.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Dim sbXML As New System.Text.StringBuilder
        Return sbXML.ToString
    End Function

#End Region

End Class
#End Region
