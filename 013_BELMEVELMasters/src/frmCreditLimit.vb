Public Class frmCreditLimit
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID

    ''' <summary>
    ''' The designer part of this form has no constructor, so this one must call
    ''' InitializeComponent. Without that call, grd and pnlGridContainer are never created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Grid column indexes for the credit limit grid. A leading Extra column sits at 0, followed by
    ''' serial number, ledger, credit limit and due days.
    ''' </summary>
    Private Enum ECOL
        Extra = 0
        SlNo = 1
        Ledger = 2
        CreditLimit = 3
        DueDays = 4
    End Enum
    ''' <summary>
    ''' First grid row that holds a ledger. It is the same value that the cost centre class grid
    ''' uses.
    ''' </summary>
    Private Const iStartRow As Integer = 2
#Region "Credit Limit form"

#End Region

#Region "Save"
    Private Sub StoreCreditLimitDataNewFORFOREX()

    End Sub

    Private Sub InternalSave()

    End Sub

    Private Sub HasPermissionToSave()

    End Sub

    Private Sub HasPermissionToDelete()

    End Sub
#End Region

#Region " GridEvents "


#End Region

#Region "Supporting Constructs"
    ''' <summary>
    ''' Holds one foreign-currency amount along with its text form, the conversion rate, the
    ''' currency as both an object and an ID, and an Amount field. Credit is a flag carried with the
    ''' values.
    ''' </summary>
    Structure paramForEx
        Dim ForexAmount As Decimal
        Dim Currency As ICurrency
        Dim CurrencyID As Int32
        Dim ForExAmountString As String
        Dim ForExConversionRate As Decimal
        Dim Amount As Decimal
        Dim Credit As Boolean
    End Structure
#End Region

#Region "Performance Measure"

#End Region

#Region "Utility"

#End Region

#Region " Interface Implementations "
    Private dtID As DataTable
    ''' <summary>
    ''' Gets the window ID of this window.
    ''' </summary>
    ''' <returns>The window ID as a string</returns>
    ''' <remarks>This method simply returns a string.</remarks>

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    ''' <summary>
    ''' This code is called before creating a new entry
    ''' </summary>
    ''' <remarks>The backend communication related to this function will be called directly from here.
    ''' </remarks>
    Public Sub CreateNew() Implements IDataEntry.CreateNew

    End Sub
    ''' <summary>
    ''' Deletes this instance.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry


    End Sub
    ''' <summary>
    ''' Prints the document directly
    ''' </summary>
    ''' <remarks> This class should provide an override as required. </remarks>
    Public Sub PrintDirect() Implements IDataEntry.PrintDirect


    End Sub

    ''' <summary>
    ''' Shows the print preview
    ''' </summary>
    ''' <remarks> This class should provide an override as required. </remarks>
    Public Sub PrintPreview() Implements IDataEntry.PrintPreview


    End Sub
    ''' <summary>
    ''' This function saves the document
    ''' </summary>
    ''' <returns>True if save succeeded, false otherwise.</returns>
    ''' <remarks></remarks>
    Public Function Save() As Boolean Implements IDataEntry.Save

    End Function


    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function


    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub

#End Region

#Region " Form Events "


    Private Sub frmCreditLimit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


#End Region

#Region " Form Control Events "


    ''' <summary>
    ''' Allows to perform features changed actions on Un derview combo selected index changed Event
    ''' </summary>
    ''' <param name="eventSender">The event sender object</param>
    ''' <param name="eventArgs">Event Args</param>
    ''' <remarks></remarks>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

#End Region

#Region " Fill Form Controls"
    Private Sub FillUnderViewCombo()

    End Sub

#End Region

#Region " Grid Creations "
    Private Sub InitializeGrid()

    End Sub
#End Region
#Region "old"
    Private Sub FillCreditLimitDataOLD(ByVal GroupIDs As String)

    End Sub
#End Region
#Region "Grid Events"
    Private Function ValidateGrids(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean

    End Function

    Private Sub grd_TopRowChanged(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grd.TopRowChanged

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)


    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

#End Region
#Region "Data Fill/Save Methods"
    Private Sub FillCreditLimitData(ByVal GroupIDs As String)

    End Sub

    Private Sub LoadData()

    End Sub

    Private Sub FillData(ByVal dt As DataTable)

    End Sub
#End Region
    Private PrevGroup As String
End Class
