Imports System.ComponentModel
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports GridExtensions
Imports System.Collections.Generic
Imports log4net
Imports Nini.Config
Imports BELMEVEL.UI
Imports BELMEVEL.LicenseController
Namespace UI.Wizard
Partial Friend Class frmPage3 : Inherits BaseSAPage : Implements IWizardPage

    ''' <summary>
    ''' Each member is the grid column index of that field. Column 0 keeps the row's ID.
    ''' </summary>
    Enum Ecol
        Extra = 0
        FiscalPeriod = 1
        Description = 2
        StartDate = 3
        EndDate = 4
    End Enum

    Dim iStartRow As Integer
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Function NextPage() As String Implements IWizardPage.NextPage
        Return Wizard.PageNames(Wizard.Pg4)
    End Function


    ''' <summary>
    ''' Load data into grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridLoad()
        'Populate Grid
        Dim tblFiscalPeriods As DataTable = SmartFramework.Schema.FiscalPeriod.All
        Dim enumerator As IEnumerator = tblFiscalPeriods.Rows.GetEnumerator
        Dim rowIndex As Integer = 1
        Dim iCount As Integer = tblFiscalPeriods.Rows.Count
        grd.SuspendLayout()
        ' Data rows are filled from row 1, so the grid needs one row more than the table has.
        grd.RowCount = iCount + 1
        Do While enumerator.MoveNext
            Dim Row As DataRow = CType(enumerator.Current, DataRow)
            With grd
                .SetText(rowIndex, Ecol.FiscalPeriod, Row("FiscalPeriodID").ToString)
                .SetText(rowIndex, Ecol.Description, Row("FiscalPeriod").ToString)
                .SetText(rowIndex, Ecol.StartDate, Row("StartDate").ToString)
                .SetText(rowIndex, Ecol.EndDate, Row("EndDate").ToString)
                .SetText(rowIndex, Ecol.Extra, Row("ID").ToString)
            End With
            rowIndex += 1
        Loop
        StyleRow(1)
        SendKeys.Send("{HOME}")
        grd.ResumeLayout()


    End Sub

    Private Sub StyleRow(ByVal iRow As Integer)
        Dim grRows As Syncfusion.Windows.Forms.Grid.GridRowsEnumerator
        ' This enumerates rows from iRow to RowCount + 1.
        grRows = grd.ActiveCalcService.Grid.TableControl.Model.RowEnumerator(iRow, grd.RowCount + 1, True, True)
        Dim gv As Syncfusion.Windows.Forms.Grid.GridVisualStyles
        gv = CType(grd.ActiveCalcService.Grid.TableControl.Properties.VisualStyles, Syncfusion.Windows.Forms.Grid.GridVisualStyles)
        ' Read-only rows show a grey current cell and editable rows a green one.
        If grd.ActiveCalcService.IsReadOnlyRow(iRow) Then
            gv.CurrentCell.BackColor = Color.WhiteSmoke
            gv.CurrentCell.TextColor = Color.Black
        Else
            gv.CurrentCell.BackColor = Color.Green
            gv.CurrentCell.TextColor = Color.White
        End If
        grd.grRowIndex = iRow
        grd.Invalidate()
    End Sub

    Private Function ValidateGrid(ByRef iRow As Int32, ByRef iCol As Int32, ByVal sValue As String, ByVal ID As Int32) As Boolean
        grd.SuspendLayout()
        ' ID 0 exits with the default False, so nothing is saved and the edit is not cancelled.
        If ID = 0 Then
            grd.ResumeLayout()
            Exit Function
        End If
        'We use this datatable to store all the changes in the grid. See if any row has been updated for the field specified.
        Dim dt As DataTable = grd.ActiveUnboundTable
        'read the unbound datatable for updated value
        Dim dr(), drOriginal() As DataRow
        dr = grd.ActiveUnboundTable.Select("FiscalPeriodID=" & ID)
        drOriginal = grd.ActiveTable.Select("FiscalPeriodID=" & ID)
        Dim fiscal As SmartFramework.Schema.FiscalPeriod = New SmartFramework.Schema.FiscalPeriod(ID)
        ' If no unbound row matches the ID, the cell was not edited. Nothing is saved and False is
        ' returned.
        If dr.Length > 0 Then
            'Value has been changed.
            Select Case CType(iCol, Ecol)
                Case Ecol.FiscalPeriod
                    fiscal.FiscalPeriodID = CInt(dr(0)("FiscalPeriodID"))
                Case Ecol.Description
                    fiscal.FiscalPeriod = CStr(dr(0)("FiscalPeriod"))
                Case Ecol.StartDate
                    fiscal.StartDate = CStr(dr(0)("StartDate"))
                Case Ecol.EndDate
                    fiscal.EndDate = CStr(dr(0)("EndDate"))
                ' Any other column, including Extra, returns True without saving. grd_ValidateCell
                ' passes that back as Cancel.
                Case Else
                    grd.ResumeLayout()
                    Return True
            End Select
            fiscal.save()
            drOriginal(0)(iCol) = dr(0)(iCol)   'Set the value in the GRID datatable so this calling event is not triggered for the same value more than once.
            Invalidate()
        End If
        grd.ResumeLayout()

    End Function
    Private Sub grd_ValidateCell(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Int32, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' The result of ValidateGrid becomes Cancel, so True keeps the edit from being accepted.
        Cancel = ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
    End Function

    Private Sub frmPage3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Altering a company (or coming back to this page) shows the periods kept so far.
        If FeatureSet Is Nothing OrElse FeatureSet.BooksBeginningFrom = Nothing Then Return
        dtBooks.DateTime = FeatureSet.BooksBeginningFrom
        dtFinancialEndDate.DateTime = FeatureSet.FinancialYearTo
        chkMultiPeriod.Checked = FeatureSet.UseFiscalYear
    End Sub

    Public Sub OnActivate() Implements IWizardPage.OnActivate
        Wizard.frmWizard.BackColor = Color.FromArgb(255, 255, 247)
        ' The integer flag converts to Boolean, so any nonzero value checks the box. The change
        ' event then applies the end-date rule.
        chkMultiPeriod.Checked = SmartFramework.SystemData.SAParameter.GetInt("Flg_MultiPeriod")
    End Sub

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "Multiple Period Set Up."

    End Function

    Public Overrides Function ValidatePage() As Boolean
        Return MyBase.ValidatePage()
    End Function


	
	
     '------------------------------------
	'VERSION : 4.0.0.3                
	'DATE    : 04/06/2009              
	'REASON  : CHECK CHKMULTIPERIOD IF FINANCIAL END DATE < DTBOOKS.
	'          THEN STORE ZERO VALUES TO FLG_MULTIPERIOD
    '----------------------------------------------
    
    Private Sub chkMultiPeriod_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMultiPeriod.CheckStateChanged
        'VERSION : 4.0.0.3  
        If dtFinancialEndDate.DateTime <= dtBooks.DateTime Then
            ' Setting Checked here raises CheckStateChanged again. On that pass the box is already
            ' unchecked, so the grid ends up disabled whichever way the user clicked.
            chkMultiPeriod.Checked = False
        End If

        If chkMultiPeriod.Checked Then
            grd.Enabled = True
        Else
            grd.Enabled = False
        End If
        ' This runs on every check change, so dtFinancial always follows the end date.
        dtFinancial.EditValue = dtFinancialEndDate.EditValue
    End Sub

    ''' <summary>
    ''' Keeps the books' beginning (also the start of the financial year and the last voucher
    ''' entry date of a company with no vouchers yet), the financial year's end and whether
    ''' several periods are used.
    ''' </summary>
    Public Overrides Sub SaveData()
        If FeatureSet Is Nothing Then FeatureSet = New FeaturesType
        FeatureSet.BooksBeginningFrom = dtBooks.DateTime
        FeatureSet.LastVoucherEntryDate = dtBooks.DateTime
        FeatureSet.FinancialYearFrom = dtBooks.DateTime
        FeatureSet.FinancialYearTo = dtFinancialEndDate.DateTime
        FeatureSet.UseFiscalYear = chkMultiPeriod.Checked
    End Sub

End Class
End Namespace
