Imports System.ComponentModel
Imports CustomControls
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.DAL


Partial Friend Class frmAttachments

    ''' <summary>The dialog's OK and Cancel buttons (the designer places them).</summary>
    Friend WithEvents btn_OK As New Button With {.Name = "btn_OK", .Text = "OK", .Size = New Size(88, 23), .TabIndex = 1}
    Friend WithEvents btn_Cancel As New Button With {.Name = "btn_Cancel", .Text = "Cancel", .Size = New Size(88, 23), .DialogResult = DialogResult.Cancel}

    ''' <summary>The screen that opened the dialog: its RecordCount is the number of attachments it holds.</summary>
    Public Shadows Property ParentForm() As Object

    ''' <summary>The document whose attachments are edited (its Attachments list).</summary>
    Public Property DraderelDoc() As Object

    ''' <summary>The document's attachments (ATTACHMENTS rows of its Guid), as loaded.</summary>
    Private attachments As DataTable

    ''' <summary>The first of the document's attachments once the dialog closed (0 when it has none).</summary>
    Public ReadOnly Property AttachmentID() As Integer
        Get
            Return CInt(CheckNullDecimal(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT MIN(ID) FROM ATTACHMENTS WHERE GUID = @p0", DraderelDoc.Guid)))
        End Get
    End Property

    ''' <summary>The grid's texts as loaded, to tell whether the user changed anything.</summary>
    Private mOriginal As New List(Of String)


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Controls.AddRange(New Control() {btn_OK, btn_Cancel})

    End Sub

    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Close()
    End Sub

    Private Function GridTexts() As List(Of String)
        Dim texts As New List(Of String)
        For r As Integer = 1 To grd.RowCount
            For c As Integer = 1 To grd.ColCount
                texts.Add(grd.Item(r, c).Text)
            Next
        Next
        Return texts
    End Function

    Private Sub RecordOriginal()
        mOriginal = GridTexts()
    End Sub

    ''' <summary>
    ''' Unchanged grids close at once; otherwise the user is asked whether to keep the changes: Yes
    ''' keeps them when the grid is valid, No drops them, Cancel keeps the dialog open.
    ''' </summary>
    Private Function SaveChanges() As Boolean
        If GridTexts().SequenceEqual(mOriginal) Then Return True
        Select Case MessageBox.Show("Save the changes to the attachments?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                Return ValidGRD()
            Case DialogResult.No
                Return True
            Case Else
                Return False
        End Select
    End Function

    Private Sub grd_PushButtonClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellPushButtonClickEventArgs) Handles grd.PushButtonClick
        Dim rowIndex As Integer = e.Inner.RowIndex
        ' Row 0 is the grid's column header row, so clicks there are ignored.
        If rowIndex = 0 Then Return
        Dim colIndex As Integer = e.Inner.ColIndex

        ' Only the file-name column opens the file dialog. Buttons in any other column do nothing.
        Select Case colIndex
            Case DRADEREL.upAttachments.AttachmentFileName
                Dim filePath As String = ""
                Dim fileDialog As New CDialogWrap
                With fileDialog
                    .CancelError = True
                    .Filter = "All Files (*.*)|*.*"
                    .FileName = ""
                    .DefaultExt = ""
                    .Flags = FileDlgConstants.cdlOFNExplorer
                    .ShowOpen2()
                    filePath = .FileName
                End With
                ' An empty name means no file was picked, and the cell keeps its old value.
                If filePath = "" Then Return
                ' The full path from the dialog is stored in the cell, not just the file name.
                grd.SetValue(rowIndex, DRADEREL.upAttachments.AttachmentFileName, filePath)
        End Select
    End Sub


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' Cancel keeps the edit in the cell when validation fails. The lost-focus handler below
        ' drops the result, so leaving the cell is never blocked there.
        Cancel = Not ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
        ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Modifiers must equal Control exactly, so Ctrl+Shift+S or Ctrl+Alt+S does not trigger a
        ' save.
        If e.KeyCode = Keys.S AndAlso e.Modifiers = Keys.Control Then
            grd.SaveGrid()
            e.Handled = True
        End If
    End Sub

    Private Sub frmAttachments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Windows.Forms.Application.DoEvents()
        ' Order matters: the columns are laid out before rows are styled, and RecordOriginal runs
        ' last so it sees the rows after they are filled.
        GetAttachments()
        GridLoad()
        FillAttachments()   ' Display data on grid.
        RecordOriginal()
    End Sub

    Private Sub frmAttachments_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Returning False from SaveChanges keeps the dialog open.
        e.Cancel = Not SaveChanges()
    End Sub

    Private Sub FillAttachments()   ' Display data on grid.
        ' With no records, one blank row is still prepared so the user can add the first
        ' attachment.
        ' RowCount is set to the number of visible rows, at least one more than the attachments.
        grd.RowCount = Math.Max(grd.NumberOfDisplayedRows, attachments.Rows.Count + 1)
        For currRow As Integer = 1 To grd.RowCount
            Style_AddNewRow(currRow, True)
            If currRow > attachments.Rows.Count Then Continue For
            grd.Item(currRow, DRADEREL.upAttachments.ItemNumber).Text = currRow.ToString()
            grd.Item(currRow, DRADEREL.upAttachments.AttachmentFileName).Text = CheckNullString(attachments.Rows(currRow - 1)("SERVERFILENAME"))
            grd.Item(currRow, DRADEREL.upAttachments.AttachmentDescription).Text = CheckNullString(attachments.Rows(currRow - 1)("DESCRIPTION"))
        Next
    End Sub

    Private Sub GetAttachments()
        attachments = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT * FROM ATTACHMENTS WHERE GUID = @p0 ORDER BY ID", DraderelDoc.Guid)
    End Sub

    Private Sub GridLoad()
        ' The captions go in row 0, the grid's column-header row; the attachments start at row 1.
        Dim iRowCount As Integer = 0
        grd.DataBindings.Clear()
        grd.ColCount = 1

        grd.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        grd.Appearance = Syncfusion.Windows.Forms.BorderAppearance.Flat
        grd.BackColor = System.drawing.SystemColors.Control
        grd.Dock = System.Windows.Forms.DockStyle.Fill
        grd.AllowDrop = True
        grd.AllowEditing = True
        grd.AllowSelection = GridSelectionFlags.Any
        ' Column 0 is the row header and stays 30 pixels wide.
        grd.ColWidths.SetSize(0, 30)
        grd.EnableEnterKeyOptions()
        grd.InputMode = GridTextBoxInputMode.SimpleInput
        grd.SmartSizeBox = False
        grd.RowHeights.SetSize(iRowCount, 20)

        ' Three columns are set up, so the upAttachments column constants must fall within 1 to 3.
        grd.ColCount = 3
        grd.Item(iRowCount, 0).Text = "ID"
        grd.Item(iRowCount, draderel.upAttachments.AttachmentFileName).Text = "Locate Attachment"
        grd.Item(iRowCount, draderel.upAttachments.AttachmentDescription).Text = "Attachment Description"
        grd.ColWidths.SetSize(draderel.upAttachments.AttachmentFileName, 240)
        grd.ColWidths.SetSize(draderel.upAttachments.AttachmentDescription, 100)

        grd.Item(iRowCount, 0).ControlType = GridTextControlType.TextBox
    End Sub

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal AllowBrowse As Boolean)
        Dim iColCounter As Integer = 0

        ' Only the columns from ItemNumber to AttachmentFileName are reset. The description column
        ' is left as it is.
        For iColCounter = draderel.upAttachments.ItemNumber To draderel.upAttachments.AttachmentFileName
            grd.Item(dRow, iColCounter).Text = ""
            grd.Item(dRow, iColCounter).ControlType = GridTextControlType.TextBox
            grd.Item(dRow, iColCounter).CellModel = grd.CellModels("TextBoxCellModel")
            grd.Item(dRow, iColCounter).HorizontalAlignment = GridHorizontalAlignment.Left
        Next
        ' The file-name cell is the push button the click handler answers (it opens the file dialog).
        grd.Item(dRow, DRADEREL.upAttachments.AttachmentFileName).CellModel = grd.CellModels("PushButtonCellModel")
        grd.Item(dRow, DRADEREL.upAttachments.AttachmentFileName).HorizontalAlignment = GridHorizontalAlignment.Center
    End Sub

    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return True
    End Function

    ''' <summary>Keeps the grid's files (with their descriptions) as the document's attachments.</summary>
    Private Function ValidGRD() As Boolean
        Dim db As New Global.BELMEVEL.DBMisc
        db.ExecSQLQuery("DELETE FROM ATTACHMENTS WHERE GUID = @p0", DraderelDoc.Guid)
        For r As Integer = 1 To grd.RowCount
            Dim file As String = grd.Item(r, DRADEREL.upAttachments.AttachmentFileName).Text
            If file = String.Empty Then Continue For
            db.ExecSQLQuery("INSERT INTO ATTACHMENTS (GUID, FILENAME, EXTENSION, SERVERFILENAME, DESCRIPTION) VALUES (@p0, @p1, @p2, @p3, @p4)",
                            DraderelDoc.Guid, IO.Path.GetFileName(file), IO.Path.GetExtension(file), file, grd.Item(r, DRADEREL.upAttachments.AttachmentDescription).Text)
        Next
        Return True
    End Function

End Class
