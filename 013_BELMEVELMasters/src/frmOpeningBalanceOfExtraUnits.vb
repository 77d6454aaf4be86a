Imports BELMEVEL.Common
''' <summary>
''' Thid form allows the user to enter the opening blances of the extra unit in terms of extra unit
''' </summary>
''' <remarks></remarks>
Partial Public Class frmOpeningBalanceOfExtraUnits

    Private OwnerBA As IStockItemBatchAllocation
    Private SI As IStockItem

#Region "constructor"
    Public Sub New(ByVal BA As IStockItemBatchAllocation, ByVal item As IStockItem)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'SI is set before OwnerBA becomes non-nothing. In ProcessKey it is possible that SI becomes non-nothing before OwnerBA.
        SI = item
        Me.NavigationState = NavigationStates.FullSearch
        OwnerBA = BA
    End Sub

#End Region

    Private Sub frmOpeningBalanceOfExtraUnits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load reads SI, so the form must be built with a non-Nothing item. Both boxes use the
        ' base unit's decimal places.
        Me.txtUnit2.DecimalPlaces = SI.BaseUnitDecimalPlaces
        Me.txtUnit3.DecimalPlaces = SI.BaseUnitDecimalPlaces
    End Sub

    ''' <summary>
    ''' Used by the BA form to push the data that they have
    ''' to this form
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetData()
        ' Needs OwnerBA to be non-Nothing.
        GetUnitFromBA(OwnerBA)


    End Sub

    ''' <summary>Shows the allocation's opening quantities in the second and third units.</summary>
    Private Sub GetUnitFromBA(ByVal BA As IStockItemBatchAllocation)
        Me.txtUnit2.Text = BA.OpeningBalance_Unit2.ToString()
        Me.txtUnit3.Text = BA.OpeningBalance_Unit3.ToString()
    End Sub

    Private Sub txtUnit2_ProcessTabKey(ByVal forward As Boolean) Handles txtUnit2.ProcessTabKey

    End Sub

    Private Sub txtUnit2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUnit2.Validating
    End Sub

    Private Sub txtUnit3_ProcessTabKey(ByVal forward As Boolean) Handles txtUnit3.ProcessTabKey
    End Sub

    Private Sub txtUnit3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUnit3.Validating

    End Sub

    ''' <summary>
    ''' Makes the effect of clicking accept, but does not close the form. Also saves the form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmOpeningBalanceOfExtraUnits_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'base class also has a check for dirty
        If e.CloseReason = CloseReason.UserClosing Then
            ' Only a close started by the user runs GetData, and its return value is ignored.
            ' Closes from code or from Windows skip it.
            Me.GetData()
        End If
    End Sub

    Public Function GetData() As IBaseEntity
        Return Nothing
    End Function

    Public Sub GetData(ByRef BA As IStockItemBatchAllocation)
        ' With no item, BA is left unchanged.
        If SI Is Nothing Then
            Exit Sub
        End If
        BA.HAS_ADDITIONAL_UNIT = SI.HasAdditionalUnit()

    End Sub


End Class
