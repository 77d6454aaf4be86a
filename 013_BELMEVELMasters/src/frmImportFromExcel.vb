#Region "Imports"
Imports BaseEntity = Analysis.PackageManagerAPI.BaseEntity
Imports BaseEntityCollection = Analysis.PackageManagerAPI.BaseEntityCollection
Imports Syncfusion.XlsIO
Imports System.IO
Imports System.ComponentModel
Imports System.xml
Imports System.Drawing.Printing
Imports log4net
#End Region
Public Class frmImportFromExcel
    Public QuitUnConditionally As Boolean

#Region "Private declarations"
    '-------------------------------------------------------------------------------------------------------
    'Private declarations
    '-------------------------------------------------------------------------------------------------------
    Private workbook As IWorkbook 'intialise an instance of excel with IWorkbook
    Private sheet As IWorksheet 'intiatlise an instance of active sheet with IWorksheet
    Private importData As ImportFromExcel
    Private bBrowse As Boolean 'variable for file browsing purpose
#End Region

#Region "Form Events"
    'no implemetation
    Event CloseUnConditionally(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    'constructor for the form
    Public Sub New()
        MyBase.new()
        InitializeComponent()
    End Sub
    Public Event Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    'this event handler gets fired up when we click on accept button
    Private Sub frmImportFromExcel_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        Import()
    End Sub

    'This event handler will get fired up when the form is about to close, confirming its closure by asking for user permission

    Private Sub frmImportFromExcel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ConfirmBeforeClose(e, QuitUnConditionally)
    End Sub

    'This event handler gets fired up when form is being activated
    Private Sub frmImportFromExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyTheme()
        VerifySecurity()
        importData = New ImportFromExcel
        ' Handlers are attached only after importData exists, because the progress handler is fed
        ' by its event.
        AddHandler txtPath.Validating, AddressOf Me.txtPath_Validating
        ' UpdateProgress is one event used by every import type, so this one handler drives the
        ' bar for ledgers too.
        AddHandler importData.UpdateProgress, AddressOf InvalidateProgressBarForStockItem
        importData.PopulateEntities(cmbEntity)
    End Sub

    'function to access denied while security issues
    Private Sub AccessDenied()
        MessageBox.Show("Security - Access denied. Contact Administrator", "Utility", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Dim oCancelEventArgs As New CancelEventArgs
        oCancelEventArgs.Cancel = True
        RaiseEvent CloseUnConditionally(Me, oCancelEventArgs)
    End Sub

    'function for verifying the user security and showing access denied
    Private Function VerifySecurity() As Boolean
        If TPSecurity.IsMenuVisible(SubMenu.Import) = False Then
            AccessDenied()
            Return False
        End If
        Return True
    End Function
#End Region

#Region "Button Events"
    'event to browse for the excel file to import
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlgOpen As New OpenFileDialog
            dlgOpen.Filter = "Excel Files (*.xls)|*.xls"
            dlgOpen.Title = cmbEntity.Text
            If dlgOpen.ShowDialog(Me) = DialogResult.OK Then
                txtPath.Text = dlgOpen.FileName
                bBrowse = True
            End If
        End Using
    End Sub

    'this event handler handles the click  event which ultimately calls import function
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Import()
    End Sub

    'this event handler handles closing functionality
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "TextBox Events"
    'this event handler validates the file path textbox whether it is empty or not
    Private Sub txtPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        IsValidPath()
    End Sub
#End Region

#Region "Utility functions"

    'it initiate the whole importing process
    Private Sub Import()
        'selection of entity with no path is not allowed
        If txtPath.Text = "" Then
            MessageBox.Show("Select a file to import.", "Utility", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPath.Focus()
            Exit Sub
        End If

        'holds the filename as activecell value with extension of xls
        Dim FileName As String = ""
        Try
            Dim wbSelected As IWorkbook = New ExcelEngine().Excel.Workbooks.Open(txtPath.Text)
            FileName = Convert.ToString(wbSelected.Worksheets(0).Range(1, 1).Value)
        Catch ex As Exception
            'a file that cannot be opened is reported when the import opens it
        End Try
        FileName &= ".xls"
        'populate stock group entity value from the textbox
        If cmbEntity.Text = "Stock Group Master" Then
            FileName = "StockGroup.xls"
        End If

        'checking for blank template or otherwise. access denied to it by the user and should be renamed as per the entity requirement
        If txtPath.Text.ToUpper.EndsWith("TEMPLATE.XLS") AndAlso (Not txtPath.Text.ToUpper.EndsWith(FileName.ToUpper)) AndAlso _
        cmbEntity.Text <> "Stock Item Master" AndAlso cmbEntity.Text <> "Stock Group Master" Then
            MessageBox.Show("Please rename file to " & FileName & " or browse the original file then import!", "Inventory Export and Import", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPath.Focus()
            Exit Sub
        End If

        'initialize the progressbar and calls the method
        pBar.EditValue = 0
        ImportDataFromExcel()
    End Sub

    'this function checks if a valid path has been selected for filename or not
    Private Function IsValidPath() As Boolean
        'firing up error messages if it is empty or random or blank
        If txtPath.Text.Length = 0 AndAlso Me.ActiveControl IsNot Nothing AndAlso TypeOf (Me.ActiveControl) Is Landevel.UI.XpButton2 Then
            MessageBox.Show("Select a file to Import.", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPath.Focus()
            Return False
        ElseIf txtPath.Text.Length = 0 OrElse Not System.IO.File.Exists(txtPath.Text) Then
            Return False
        End If
        Return True
    End Function

    'this function takes cares of importing the excel data to datatable
    Private Sub ImportDataFromExcel()
        'assign the filename to textbox for importing
        Dim sFileName As String = txtPath.Text
        'handling the exceptions if file is open by the user when running importdatafrom excel
        Try
            ' A new ExcelEngine opens the file each time and only worksheet 0 is used. Any open
            ' failure is reported as the file being open in Excel.
            sheet = New ExcelEngine().Excel.Workbooks.Open(sFileName).Worksheets(0) 'intialize new instance of excel engine with xls format worksheet
        Catch ex As Exception
            MessageBox.Show("Cannot open the file. Probably, file is open in Excel. Close it and try again.", "Utility", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pBar.EditValue = 0
            Exit Sub
        End Try
        Dim bRetVal As Boolean = False 'assume a temp value of false till the process completes
        ' A row the import refuses (a required cell left empty) is told with the import's own message.
        Try
        ' The Case strings must match the combo text from PopulateEntities exactly. Any unmatched
        ' name goes to PopulateImportDataTable.
        Select Case Me.cmbEntity.Text() 'the select case block consists of various importing entities
            Case "Stock Item Master" 'handles scenario when the selected item is stock item master
                bRetVal = importData.ImportStockItem(sheet)
                ' Missing required cells come out of ImportStockItem and ImportLedger as
                ' ConstraintException, not as False. This Select Case does not catch them, so they
                ' leave this method with the bar at its partial value.
                If bRetVal = False Then
                    MessageBox.Show("Import Failed. Please check he data in Excel!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    pBar.EditValue = 0
                    Exit Sub
                End If
                'handles scenario when the selected item is ledger master, the logic is same for ledger opening, sub/3rd ledger master as well
            Case "Ledger Master", "Ledger Opening", "Sub Ledger Master", "Third Ledger Master"
                bRetVal = importData.ImportLedger(sheet)
                If bRetVal = False Then
                    MessageBox.Show("Import Failed. Please check he data in Excel!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    pBar.EditValue = 0
                    Exit Sub
                End If
            Case "Cost Center Master"

            Case Else
                bRetVal = importData.PopulateImportDataTable(sheet, Me.cmbEntity.Text()) 'if the function reaches this piont then bretval is true and database update is achieved
                If bRetVal = False Then
                    MessageBox.Show("Import Failed. Please add the values in Excel file before importing!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    pBar.EditValue = 0
                    Exit Sub
                End If
        End Select
        Catch ex As ConstraintException
            MessageBox.Show(ex.Message, "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            pBar.EditValue = 0
            Exit Sub
        End Try
        MessageBox.Show("Import Completed!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information) 'popup message to user after import successfull operation
        ' The bar is forced to 100 on success whatever the increments added up to.
        pBar.EditValue = 100 'set the progress bar to 100 %
    End Sub

    'handles th eupdate function when it requires to add progress bar value in case of stockitem
    Private Sub InvalidateProgressBarForStockItem(ByVal progress As Integer)
        ' Each call adds an increment to the current value rather than setting a total. Import
        ' therefore zeroes the bar first. With iLast = 3 each step is CInt(33.3) = 33, so three
        ' rows reach 99, not 100.
        Me.pBar.EditValue = Me.pBar.EditValue + progress
    End Sub

    'handles th eupdate function when it requires to add progress bar value in case of ledger
    Private Sub InvalidateProgressBarForLedger(ByVal progress As Integer)
        Me.pBar.EditValue = Me.pBar.EditValue + progress
    End Sub

#End Region

#Region "KeyPress"

    'this is the most important key press handler in the form which handles all important key strokes
    'the keys are categorised in the select case block
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' when user press the ESC key
        If (keyCode = (Keys.Control Or Keys.S)) Then
            btnImport.PerformClick()
            Return True
        ElseIf (keyCode = (Keys.Control Or Keys.B)) Then
            btnBrowse.PerformClick()
            Return True
        ElseIf (keyCode = Keys.Escape) Then
            'ask user for confirmation on exit
            If txtPath.Text Is Nothing OrElse txtPath.Text = "" Then
                'close the form
                Me.Close()
            Else
                ' No is the default button, so Enter keeps the form open.
                If MessageBox.Show("Do you want to quit this form?", "Utility", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    'close the form
                    Me.Close()
                End If
            End If
            Return True
        End If
        ' call the base class implementation of this method
        ' otherwise
        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function

#End Region
End Class
