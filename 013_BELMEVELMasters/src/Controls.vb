Imports System.ComponentModel.Design
Imports System.Data
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Partial Public Class frmDeducteeType
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtCollecteeType As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Private to this form; the other two forms each declare their own HeaderRow with the same
    ''' value of 1, so changing one leaves the others as they are.
    ''' </summary>
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Rate grid column indices start at 1, so this enum maps no column 0. Each form declares
    ''' its own private ECOL, so renumbering it here affects only this form.
    ''' </summary>
    Private Enum ECOL
        ApplicableFrom = 1
        SurchargeExemptionLimit = 2
        Surcharge = 3
        AddlSurchargeCess = 4
        AddlEducationCess = 5
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmDeducteeType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub FillUnderViewCombo()
    End Sub

    Private Sub InitializeGrid()
    End Sub

    Private Sub FillDeducteeTypeData(ByVal DeducteeTypeID As String)
    End Sub

End Class
Partial Public Class frmFBTAssessee
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtAssesseeType As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Same layout as the deductee-type grid except that column 2 holds RateOfFBT instead of
    ''' SurchargeExemptionLimit; Surcharge and both cess columns keep indices 3 to 5.
    ''' </summary>
    Private Enum ECOL
        ApplicableFrom = 1
        RateOfFBT = 2
        Surcharge = 3
        AddlSurchargeCess = 4
        AddlEducationCess = 5
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmFBTAssessee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub FillUnderViewCombo()
    End Sub

    Private Sub InitializeGrid()
    End Sub

    Private Sub FillAssesseeTypeData(ByVal AssesseeTypeID As String)
    End Sub

End Class
Partial Public Class frmFBTCategory
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtFBTCategory As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Here ApplicableFrom is column 2, not 1 as in the other two forms, because
    ''' AssesseeCategory comes first; code copied between forms must use this enum rather than a
    ''' fixed number.
    ''' </summary>
    Private Enum ECOL
        AssesseeCategory = 1
        ApplicableFrom = 2
        EligiblePercentage = 3
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmFBTCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub FillUnderViewCombo()
    End Sub

    Private Sub InitializeGrid()
    End Sub

    Private Sub FillFBTCategoryData(ByVal FBTCategoryID As String)
    End Sub

End Class
