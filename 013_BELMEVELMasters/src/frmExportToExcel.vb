#Region "Imports"
Imports BaseEntity = Analysis.PackageManagerAPI.BaseEntity
Imports BaseEntityCollection = Analysis.PackageManagerAPI.BaseEntityCollection
Imports System.IO
Imports System.ComponentModel
Imports System.xml
Imports System.Drawing.Printing
Imports log4net
#End Region
Public Class frmExportToExcel
    Public QuitUnConditionally As Boolean
#Region "Private declarations"

    Private exportData As ExportToExcel 'create an instance of ExportToExcel class
    Private bBrowse As Boolean 'variable for file browsing purpose
#End Region

#Region "Form Events"
    'no implemetation
    Event CloseUnConditionally(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    'Constructor to form
    Public Sub New()
        MyBase.new()
        InitializeComponent()
    End Sub
    'function to access denied while security issues
    Private Sub AccessDenied()
        MessageBox.Show("Security - Access denied. Contact Administrator", "Utility", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Dim oCancelEventArgs As New CancelEventArgs
        oCancelEventArgs.Cancel = True
        ' AccessDenied only raises CloseUnConditionally with Cancel set. The form closes only if a
        ' listener acts on it.
        RaiseEvent CloseUnConditionally(Me, oCancelEventArgs)
    End Sub

    Public Event Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    'function for verifying the user security and showing access denied
    Private Function VerifySecurity() As Boolean
        If TPSecurity.IsMenuVisible(SubMenu.Export) = False Then
            AccessDenied()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Accept runs the same export as the Export button.
    ''' </summary>
    Private Sub frmExportToExcel_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        Export()
    End Sub

    'This event handler will get fired up when the form is about to close, confirming its closure by asking for user permission
    Private Sub frmExportToExcel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ConfirmBeforeClose(e, QuitUnConditionally)
    End Sub

    'This event handler gets fired up when form is being activated
    Private Sub frmExportToExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyTheme()
        VerifySecurity()
        ' exportData is created here, after the security check, and must exist before any combo or
        ' path handler can run.
        exportData = New ExportToExcel 'instantiate a new ExportToExcel object
        ' These handlers are attached in code rather than with Handles so they only start after
        ' exportData is set. cmbEntity_SelectedIndexChanged calls into exportData.
        AddHandler cmbEntity.SelectedIndexChanged, AddressOf Me.cmbEntity_SelectedIndexChanged
        AddHandler txtPath.Validating, AddressOf Me.txtPath_Validating
        exportData.PopulateEntities(cmbEntity) 'populate all entities to combobox
    End Sub
#End Region

#Region "Button Events"
    'this event handler lets the user browse for the excel file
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

    'this event handler handles the export button click
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Export()
    End Sub

    'this event handler handles the close button click
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "TextBox Events"
    'this event handles the select a file textbox validating
    Private Sub txtPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' The result of IsValidPath is ignored and e.Cancel is never set, so focus can leave the
        ' box whatever it holds.
        IsValidPath()
    End Sub
#End Region

#Region "ComboBox Events"
    'handles the select a list combobox click event whether entity is selected or not
    Private Sub cmbEntity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' "--Select--" is the placeholder text from the designer. Choosing it leaves the stored
        ' path alone; any real list resets it.
        If cmbEntity.Text <> "--Select--" Then
            Call exportData.ResetPath()
        End If
    End Sub
#End Region

#Region "Utility functions"
    'checks if a valid path is entered by user or not
    Private Function IsValidPath() As Boolean
        ' The prompt shows only when the box is empty and focus has moved to one of the form's
        ' buttons. Tabbing away from an empty box returns False silently.
        If txtPath.Text.Length = 0 AndAlso Me.ActiveControl IsNot Nothing AndAlso TypeOf (Me.ActiveControl) Is Landevel.UI.XpButton2 Then
            MessageBox.Show("Select a file to Export.", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPath.Focus()
            Return False
        ElseIf txtPath.Text.Length = 0 OrElse Not System.IO.File.Exists(txtPath.Text) Then
            Return False
        End If
        Return True
    End Function

    'Handles Export
    Private Sub Export()
        ' Only "Aggregate Group Master" exports to the path typed in txtPath, so only that list
        ' needs a non-empty path. Every other list goes to exportData.strLoadPath and ignores the
        ' text box.
        If cmbEntity.Text = "Aggregate Group Master" AndAlso (txtPath.Text = Nothing OrElse txtPath.Text = "") Then
            MessageBox.Show("Select a file to Export.", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPath.Focus()
            Return
        End If
        'if the selected entity is aggregategroup master the chooose the path from where exports takes place
        If cmbEntity.Text = "Aggregate Group Master" Then
            Call exportData.ExportToExcel(cmbEntity, txtPath)
        Else
            Call exportData.ExportToExcel(cmbEntity, exportData.strLoadPath)
        End If
    End Sub
#End Region

#Region "Key Press Events"
    'this event handles the keypress events
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' when user press the ESC key
        If (keyCode = (Keys.Control Or Keys.S)) Then
            ' PerformClick sends the shortcuts through the same handlers as a mouse click, and
            ' returning True stops the key from reaching the focused control.
            btnExport.PerformClick()
            Return True
        ElseIf (keyCode = (Keys.Control Or Keys.B)) Then
            btnBrowse.PerformClick()
            Return True
        ElseIf (keyCode = Keys.Escape) Then
            'ask user for confirmation on exit
            If txtPath.Text Is Nothing Or txtPath.Text = "" Then
                'close the form
                Me.Close()
            Else
                ' No is the default button, so pressing Enter on this prompt keeps the form open.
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
