Option Strict Off
Option Explicit On

Imports BELMEVEL.Interfaces
Partial Public Class frmNatureOfGoods
    Inherits MasterBaseNew
    Implements IDataEntry, Interfaces.IWindowID

    Private dtNatureOfGoods As DataTable
    ''' <summary>
    ''' Grid column indexes start at 1, so column 0 is never reached through this enum. Renumbering
    ''' a member changes which column of grd it names.
    ''' </summary>
    Private Enum ECOL
        CollecteeType = 1
        ApplicableFrom = 2
        ExemptionLimit = 3
        Rate = 4
    End Enum

    Private Const HeaderRow As Integer = 1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "IWindowId Implementation"

    Public Function GetWindowID() As String Implements Interfaces.IWindowID.GetWindowID
    End Function

#End Region

#Region " IDataEntry Implementation "

    Public Sub CancelEntry() Implements Interfaces.IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements Interfaces.IDataEntry.CreateNew
    End Sub

    Public Sub DeleteEntry() Implements Interfaces.IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements Interfaces.IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements Interfaces.IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements Interfaces.IDataEntry.Save
    End Function

    Public Function SaveAs() As Boolean Implements Interfaces.IDataEntry.SaveAs
    End Function

    Public Sub SynchronizeData() Implements Interfaces.IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements Interfaces.IDataEntry.FeaturesChanged
    End Sub

#End Region

#Region " Form Events "

    ''' <summary>
    ''' With no Handles clause, this runs only when attached with AddHandler.
    ''' </summary>
    Private Sub frmNatureOfGoods_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region " Control Events "

    ''' <summary>
    ''' This overrides the MasterBaseNew handler, so the base version runs only if this body calls
    ''' MyBase.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
#End Region

#Region " Helper Functions "

    Private Sub FillUnderViewCombo()
    End Sub

    Private Sub InitializeGrid()
    End Sub

    Private Sub FillNatureOfGoodsData(ByVal NatureOfGoodsID As String)
    End Sub

#End Region


End Class
