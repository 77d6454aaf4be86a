' Lists every memorized document with its next date as computed by ReminderDate, and lets the user
' pick, edit or delete one. Each row keeps its record ID as a string in Tag, and OK copies the
' current row's Tag into VouchersID for the caller. Edit and delete both rebuild the grid
' afterwards. Rows dated before MemorizeDate are tinted.
#Region " Imports "

Imports BELMEVEL.DAL
Imports TPPloader
Imports UtilityLibrary
Imports ADODB
Imports BELMEVEL.Reports
Imports Common
Imports BELMEVEL.TPClass

#End Region

Public Class MemorizedDocumentList
	''' <summary>
	''' Read by the caller after the dialog closes. Load already sets it to the current row's ID.
	''' </summary>
	Public VouchersID As Integer
	''' <summary>
	''' Set this before showing the form. At its default Date.MinValue no date is earlier, so no row
	''' is tinted.
	''' </summary>
	Public MemorizeDate As Date

	Dim mMemorize As Memorize

	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		' An empty grid just closes without a DialogResult of OK.
		If DataGridView1.Rows.Count = 0 Then
			Close()
		Else
			OK_Button.DialogResult = DialogResult.OK
			If DataGridView1.CurrentRow.Index < 0 OrElse DataGridView1.CurrentRow.Tag = "" Then
				LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S16"))
				Exit Sub
			End If
			VouchersID = DataGridView1.CurrentRow.Tag
			DialogResult = DialogResult.OK

			Close()
		End If
	End Sub


	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		OK_Button.DialogResult = DialogResult.Cancel
		Close()
	End Sub

	Private Sub MemorizedDocumentList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		LoadGridData()
		If DataGridView1.Rows.Count <> 0 Then
			VouchersID = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Tag
		End If

	End Sub

	Private Sub DataGridView1_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles DataGridView1.CellContextMenuStripNeeded
		' Right-clicking a cell makes its row current, so Edit and Delete act on the row under the
		' mouse.
		DataGridView1.CurrentCell = DataGridView1(1, e.RowIndex)
	End Sub


	Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
		' Double-click follows the same path as OK.
		OK_Button_Click(sender, Nothing)
	End Sub

	Private Sub EditMemorizeDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditMemorizeDocumentToolStripMenuItem.Click
		Dim m1 As MemorizeDocument
		Dim vID As Integer
		If DataGridView1.CurrentRow.Index < 0 OrElse DataGridView1.CurrentRow.Tag = "" Then
			LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S31"))
			Exit Sub
		End If

		vID = DataGridView1.CurrentRow.Tag
		mMemorize = New Memorize(vID)
		m1 = New MemorizeDocument(vID)
		' The grid is rebuilt after the edit dialog closes, whether or not it saved.
		m1.ShowDialog()
		LoadGridData()
	End Sub

	Private Sub PanelTop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTop.Paint
		Common.PaintOffice2007Border(sender, e)
	End Sub

	Private Sub DeleteMemorizedDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMemorizedDocumentToolStripMenuItem.Click
		If DataGridView1.CurrentRow.Index < 0 OrElse DataGridView1.CurrentRow.Tag = "" Then
			LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S20"))
			Exit Sub
		End If

		If LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("E09")) = Windows.Forms.DialogResult.No Then
			Exit Sub
		End If

		Dim vID As Integer = DataGridView1.CurrentRow.Tag
		mMemorize = New Memorize(vID)

		' Delete reports its own failure. The grid is rebuilt either way.
		mMemorize.Delete()
		mMemorize = Nothing
		LoadGridData()
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' Shortcuts reuse the menu handlers, which read only the current row, so Nothing arguments
        ' are enough.
        If (Shortcut.AccessMemoDetails = CInt(keyCode)) Then
			EditMemorizeDocumentToolStripMenuItem_Click(Nothing, Nothing)
			Return True
        ElseIf (Shortcut.DeleteMemoDetails = CInt(keyCode)) Then
			DeleteMemorizedDocumentToolStripMenuItem_Click(Nothing, Nothing)
			Return True
        ElseIf (Shortcut.ResetToolbarsAndWindows = CInt(keyCode)) Then
			Get_Shortcut_Keys(CInt(keyCode))
			Return True
		End If
		Return MyBase.ProcessDialogKey(keyCode)
	End Function

	Private Sub LoadGridData()
		Dim dt As New DataTable
		Dim mMemorize As New Memorize
		Dim c As New ReminderDate

		dt = c.GetMemorizedData

		DataGridView1.Rows.Clear()

		For Each r As DataRow In dt.Rows
			Dim gridRow As DataGridViewRow = DataGridView1.Rows(DataGridView1.Rows.Add())
			gridRow.Tag = r.Item("ID").ToString
			gridRow.Cells(0).Value = r.Item("DocumentName").ToString & vbTab & vbTab & vbTab & "»"
			' Positive amounts use the first section, so 1234.5 becomes 1,234.50. Negatives use
			' the second, so -1234.5 becomes " (1,234.50)" with a leading space and no minus sign.
			gridRow.Cells(1).Value = CDec(r.Item("TotalAmount")).ToString("#,##0.00; (#,##0.00)")
			gridRow.Cells(2).Value = r.Item("VoucherID").ToString
			gridRow.Cells(3).Value = r.Item("HowOften").ToString
			If CDate(r.Item("StartDate")) < MemorizeDate Then
				gridRow.DefaultCellStyle.BackColor = Color.LightSteelBlue
			End If
			gridRow.Cells(4).Value = CDate(r.Item("StartDate")).ToString(Library.Style.DateFormat)
			' Column 4 shows the date in the app's display format, while column 5 keeps the raw
			' string.
			gridRow.Cells(5).Value = r.Item("StartDate").ToString

		Next
	End Sub

End Class
