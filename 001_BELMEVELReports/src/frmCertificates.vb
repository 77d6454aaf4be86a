' Holds the options for a certificate window and the window that edits them. ParamCertificates is
' a serializable set of report settings, and the form keeps one instance in DisplayOptions.
' SetParam fills that instance from a saved file or from a passed object, and refreshes the grid
' through ExecuteQuery and FillData, which hand the options to ChangeGrid. When the certificate
' number or issue date box passes its check, what was typed is written into the options. The
' signing person and designation are copied across by ControlToParam after a grid refresh.
' ParamToControl moves saved values the other way after a file is read.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports BELMEVEL.ServicesConnection
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility

#Region "Form Parameters Class"

''' <summary>
''' Serializable so that ReportOptions.DeSerialize can rebuild it from a saved file; each property
''' only reads or writes its own private field with no checks, so any value, Nothing included, is
''' kept as given.
''' </summary>
<Serializable()> Public Class ParamCertificates
    Inherits ReportOptionsBase
    Implements IParamCertificates

    Private mStockItemID As Integer
    Private mStockItemName As String
    Private mPeriod As Integer
    Private mShowGoodsIn As Boolean
    Private mShowGoodsOut As Boolean
    Private mShowClosingBalance As Boolean
    Private mShowVertical As Boolean
    Private mShowQty As Boolean
    Private mShowValue As Boolean
    Private mIsCompoundUnit As Boolean
    Private mShowAverageDetails As Boolean
    Private mIsHighestAndLowestBalance As Boolean
    Private mSigningPerson As String
    Private mDesignation As String
    Private mIssueDate As Date
    Private mCertificateNo As String

    Private mPartyName As String
    Private mTDSType As String
    Private mPartyAddress As String

    ''' <summary>
    ''' Has an empty body, so SetParam's call to it leaves every value as it was.
    ''' </summary>
    Public Overloads Overrides Sub Reset()
    End Sub

    Public Property StockItemID() As Integer Implements IParamCertificates.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Public Property StockItemName() As String Implements IParamCertificates.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property

    Public Property Period() As Integer Implements IParamCertificates.Period
        Get
            Return mPeriod
        End Get
        Set(ByVal Value As Integer)
            mPeriod = Value
        End Set
    End Property

    Public Property ShowGoodsIn() As Boolean Implements IParamCertificates.ShowGoodsIn
        Get
            Return mShowGoodsIn
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsIn = Value
        End Set
    End Property

    Public Property ShowGoodsOut() As Boolean Implements IParamCertificates.ShowGoodsOut
        Get
            Return mShowGoodsOut
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsOut = Value
        End Set
    End Property

    Public Property ShowClosingBalance() As Boolean Implements IParamCertificates.ShowClosingBalance
        Get
            Return mShowClosingBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowClosingBalance = Value
        End Set
    End Property

    Public Property ShowVertical() As Boolean Implements IParamCertificates.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Public Property ShowQty() As Boolean Implements IParamCertificates.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property

    ''' <summary>
    ''' ShowVal is backed by mShowValue; the names differ, so look for both when changing it.
    ''' </summary>
    Public Property ShowVal() As Boolean Implements IParamCertificates.ShowVal
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property

    Public Property IsCompoundUnit() As Boolean Implements IParamCertificates.IsCompoundUnit
        Get
            Return mIsCompoundUnit
        End Get
        Set(ByVal Value As Boolean)
            mIsCompoundUnit = Value
        End Set
    End Property

    Public Property ShowAverageDetails() As Boolean Implements IParamCertificates.ShowAverageDetails
        Get
            Return mShowAverageDetails
        End Get
        Set(ByVal Value As Boolean)
            mShowAverageDetails = Value
        End Set
    End Property

    Public Property IsHighestAndLowestBalance() As Boolean Implements IParamCertificates.IsHighestAndLowestBalance
        Get
            Return mIsHighestAndLowestBalance
        End Get
        Set(ByVal Value As Boolean)
            mIsHighestAndLowestBalance = Value
        End Set
    End Property

    Public Property SigningPerson() As String Implements IParamCertificates.SigningPerson
        Get
            Return mSigningPerson
        End Get
        Set(ByVal Value As String)
            mSigningPerson = Value
        End Set
    End Property

    Public Property Designation() As String Implements IParamCertificates.Designation
        Get
            Return mDesignation
        End Get
        Set(ByVal Value As String)
            mDesignation = Value
        End Set
    End Property
    ''' <summary>
    ''' A Date never assigned holds Date's default value, which ParamToControl treats as unset.
    ''' </summary>
    Public Property IssueDate() As Date Implements IParamCertificates.IssueDate
        Get
            Return mIssueDate
        End Get
        Set(ByVal Value As Date)
            mIssueDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the typed number with each single quote doubled, as txtCertificateNo_Validating stores
    ''' it.
    ''' </summary>
    Public Property CertificateNo() As String Implements IParamCertificates.CertificateNo
        Get
            Return mCertificateNo
        End Get
        Set(ByVal Value As String)
            mCertificateNo = Value
        End Set
    End Property

    Public Property PartyName() As String Implements IParamCertificates.PartyName
        Get
            Return mPartyName
        End Get
        Set(ByVal Value As String)
            mPartyName = Value
        End Set
    End Property

    Public Property TDSType() As String Implements IParamCertificates.TDSType
        Get
            Return mTDSType
        End Get
        Set(ByVal Value As String)
            mTDSType = Value
        End Set
    End Property

    Public Property PartyAddress() As String Implements IParamCertificates.PartyAddress
        Get
            Return mPartyAddress
        End Get
        Set(ByVal Value As String)
            mPartyAddress = Value
        End Set
    End Property


End Class


#End Region

#Region "Form "

<Serializable()> Partial Public Class frmCertificates
    Inherits BaseReports
    Implements IReportForm, IWindowID

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the designer controls first, then sets the header caption shown above the report.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        SetHeader("Certificate No. and Issue Date")

    End Sub

#End Region


    ''' <summary>
    ''' Created at declaration, so SetParam(fileName) with no file has an object to pass on;
    ''' SetParam replaces it and the validation handlers write into it.
    ''' </summary>
    Private DisplayOptions As New ParamCertificates          'Form Parameters

    ''' <summary>
    ''' Grid column positions, starting at 1 and rising by one: DateofPayment is 1 and NameOfBank is
    ''' 6.
    ''' </summary>
    Private Enum ECOL
        DateofPayment = 1
        AmountPaid
        AmountOfIncomeTax
        Rate
        DateAndChallanNo
        NameOfBank
    End Enum
    Const lStartCol As Integer = 1
    Dim lLedgerId As Integer

    ''' <summary>
    ''' Sets up the controls, then sets the window height to 7000; FillData later sets it to 550
    ''' when the grid is refreshed.
    ''' </summary>
    Private Sub frmCertificates_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        InitFormControls()
        SetHeight(7000)
    End Sub

    Private Sub frmCertificates_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads the pooled DataTable stored under frmTDS_CertificateNo and fills the signing person
    ''' and designation from its first row only when the name box is blank, so a name already typed
    ''' is never overwritten. A table with no rows makes Rows(0) throw, and the Catch passes that
    ''' error on to the caller.
    ''' </summary>
    Private Sub FillGrid()
        Try

            Dim dtTemp As DataTable = CType(DisplayPool.GetObject("frmTDS_CertificateNo"), DataTable)
            If txtName.Text.Trim = "" Then
                DisplayOptions.SigningPerson = dtTemp.Rows(0)("SignPerson")
                txtName.Text = dtTemp.Rows(0)("SignPerson")
                txtDesignation.Text = dtTemp.Rows(0)("Designation")
            End If


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' An empty or missing file name fails File.Exists, so the current options are re-applied and
    ''' the grid refreshed; a file that is found replaces the options with a fresh object filled
    ''' from it and shows them in the boxes without refreshing the grid. Errors are shown in a
    ''' message box rather than raised.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "")
        Try
            If System.IO.File.Exists(fileName) Then
                DisplayOptions = New ParamCertificates
                ReportOptions.DeSerialize(DisplayOptions, fileName)
                ParamToControl()
            Else
                ' DisplayOptions is not a String, so overload resolution picks SetParam(Object)
                ' here rather than calling this method again.
                SetParam(DisplayOptions)
            End If
        Catch ex As Exception
            BELMEVELMessageBox.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Casts the given object to ParamCertificates; anything else throws InvalidCastException,
    ''' which is shown in a message box over the parent window. It then refreshes the grid at the
    ''' current row and copies the name and designation boxes into the options.
    ''' </summary>
    Sub SetParam(ByVal Options As Object)
        Try
            DisplayOptions = New ParamCertificates
            DisplayOptions = CType(Options, ParamCertificates)

            With DisplayOptions
                .Reset()
                ' The current row index is passed ByRef through ExecuteQuery to FillData and
                ' ChangeGrid.
                ExecuteQuery(Grd.CurrentCellPosition.RowIndex)
            End With

            ControlToParam()

        Catch ex As Exception
            BELMEVELMessageBox.Show(ex, Me.MdiParent)
        End Try
    End Sub

    ''' <summary>Shows the options' signing person, designation, certificate number and issue date in the boxes.</summary>
    Private Sub ParamToControl()
        txtName.Text = DisplayOptions.SigningPerson
        txtDesignation.Text = DisplayOptions.Designation
        txtCertificateNo.Text = DisplayOptions.CertificateNo
        ' A never-set IssueDate equals Nothing, so the date box keeps its text instead of showing
        ' 01/01/0001.
        If DisplayOptions.IssueDate <> Nothing Then txtCertificateIssueDate.Text = DisplayOptions.IssueDate.ToShortDateString()
    End Sub

    ''' <summary>Takes the signing person and designation typed in the boxes into the options.</summary>
    Private Sub ControlToParam()
        DisplayOptions.SigningPerson = txtName.Text
        DisplayOptions.Designation = txtDesignation.Text
    End Sub

    ''' <summary>
    ''' Keeps focus in the box while CheckDate rejects its text; only a passing date is parsed by
    ''' CDate, under the current culture, and stored as the options' IssueDate.
    ''' </summary>
    Private Sub txtCertificateIssueDate_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtCertificateIssueDate.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not CheckDate(txtCertificateIssueDate)

        If Not Cancel Then DisplayOptions.IssueDate = CDate(txtCertificateIssueDate.Text)

        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The boxes' checks are for what is typed: closing the window (which validates every box) is
    ''' not refused by them.
    ''' </summary>
    Private Sub frmCertificates_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = False
    End Sub

    Private Sub txtCertificateNo_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtCertificateNo.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not CheckText(txtCertificateNo.Text)

        ' Single quotes are doubled before storing, so a typed A'1 is kept as A''1, and
        ' ParamToControl shows that stored form back.
        If Not Cancel Then DisplayOptions.CertificateNo = Replace(txtCertificateNo.Text, "'", "''")

        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Only forwards to FillData(row); the Try rethrows any error unchanged.
    ''' </summary>
    Private Sub ExecuteQuery(ByRef lRow As Integer)
        Try

            FillData(lRow)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets the window height to 550 and lets ChangeGrid redraw the grid from the options, starting
    ''' at row DataRow and column lStartCol (1). The options are cast to
    ''' GridExtensions.IMyGridHelper, so if the cast fails it throws, and the error goes back to
    ''' SetParam.
    ''' </summary>
    Private Sub FillData(ByRef DataRow As Integer)

        Try
            SetHeight(550)

            Call ChangeGrid(CType(DisplayOptions, GridExtensions.IMyGridHelper), DataRow, lStartCol)
        Catch e As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Overload with no row or column, so ChangeGrid is given only the options.
    ''' </summary>
    Private Sub FillData()

        Try
            Call ChangeGrid(CType(DisplayOptions, GridExtensions.IMyGridHelper))

        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "IMPLEMENTATION OF IWindowID"


    ''' <summary>
    ''' Returns the windowid for this window.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WindowID
    End Function
#End Region



    Public Sub _ShowExportDialog()

    End Sub

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize

    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport

    End Sub

    ''' <summary>
    ''' No date range applies to this window, so an empty string is returned.
    ''' </summary>
    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange

        Return ""

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns Nothing rather than an array, so callers get no grids from this window.
    ''' </summary>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids

        Return Nothing

    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle

        Return "Certificates"

    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit

    End Sub

End Class
#End Region
