' Dialog that creates or edits one memorized document. Built without an ID it starts blank with
' Remind me ticked; built with an ID it loads that record for Load to display. OK requires a name
' and a frequency, copies the voucher link from Parameters, fills the held Memorize and closes
' only once Save succeeds. Callers read Cancel and GetXML afterwards.
Imports TPPloader
Imports UtilityLibrary
Imports BELMEVEL.Reports
Imports Common
Imports BELMEVEL.TPClass
Imports BELMEVEL.DAL
Imports System.ComponentModel

Public Class MemorizeDocument

	''' <summary>
	''' mMemorize is what OK fills and saves. vID is 0 for a new entry, which Load uses to tell new
	''' from edit.
	''' </summary>
	Dim mMemorize As Memorize
	Dim vID As Integer
	Dim mCancel As Boolean
	Dim mParam As ParamMemorize
	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()
		mMemorize = New Memorize()
		chkRemindMe.Checked = True
		'If New Data
		' Add any initialization after the InitializeComponent() call.

	End Sub

	Public Sub New(ByVal VouchersID As Integer)
		InitializeComponent()
		mMemorize = New Memorize(VouchersID)
		vID = VouchersID
	End Sub

	Public Property Cancel() As Boolean
		Get
			Return mCancel
		End Get
		Set(ByVal Value As Boolean)
			mCancel = Value
		End Set
	End Property

	Public Property Parameters() As ParamMemorize
		Get
			Return mParam
		End Get
		Set(ByVal Value As ParamMemorize)
			mParam = Value
		End Set
	End Property
	Public Function GetXML() As Memorize
		Return mMemorize
	End Function


	Private Sub MemorizeDocument_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
		If mMemorize.Save = True Then
			Me.Cancel = False
		Else
			Me.Cancel = True
		End If

	End Sub

	''' <summary>
	''' This second Memorize re-reads the same ID only to fill the controls. Edits still go into
	''' mMemorize.
	''' </summary>
	Private Sub MemorizeDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim memorizedocument As New Memorize(vID)
		' Filling the list first lets the saved HowOften text match one of its items.
		D20_DocumentFrequency.Populate(cboHowOften)

		' A new entry (no ID) starts today; an entry being edited shows its own values.
		If vID = 0 Then
			dtpStartDate.Value = Date.Today
		Else
			With memorizedocument
				txtDocumentName.Text = .DocumentName
				chkRemindMe.Checked = .RemindMe
				cboHowOften.Text = .HowOften
				dtpStartDate.Value = .StartDate
			End With
		End If

	End Sub

	Private Sub PanelTop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
		Common.PaintOffice2007Border(sender, e)

	End Sub

	Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
		Cancel = True
		mMemorize.Dispose()
		Close()
	End Sub

	Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
		' Cancel is cleared before validation, so an early exit below leaves it False while the
		' form stays open.
		Cancel = False

		' Focusing each input in turn makes the previous one lose focus, which raises Validating
		' on handled controls such as the name box.
		Me.txtDocumentName.Focus()
		Me.chkRemindMe.Focus()
		Me.cboHowOften.Focus()
		Me.dtpStartDate.Focus()

		If String.IsNullOrEmpty(Trim(txtDocumentName.Text)) Then
			LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S42"))
			Exit Sub
		End If

		If String.IsNullOrEmpty(Me.cboHowOften.Text) Then
			LoadMsgBox.ShowDialog(LoadMsgBox.GetMessage("S43"))
			Exit Sub
		End If

		With mMemorize
			' The voucher link is copied only when the caller supplied a voucher. Otherwise
			' VoucherID and TotalAmount keep their current values, which are 0 for a new entry.
			If mParam IsNot Nothing AndAlso mParam.voucher IsNot Nothing Then
				.VoucherID = mParam.voucher.PrimaryKeyID
				.TotalAmount = mParam.voucher.Amount
			End If
			.DocumentName = Trim(txtDocumentName.Text)
			.RemindMe = chkRemindMe.Checked
            .HowOften = cboHowOften.Text
            .StartDate = CDate(dtpStartDate.Text)
		End With

        ' On a failed save the form stays open and Cancel stays False.
        If mMemorize.Save = True Then
            Close()
        End If


	End Sub

	Private Sub chkRemindMe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub


	Private Sub cboHowOften_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        If Shortcut.ResetToolbarsAndWindows = CInt(keyCode) Then
			Get_Shortcut_Keys(CInt(keyCode))
			Return True
		End If
		Return MyBase.ProcessDialogKey(keyCode)
	End Function


	Private Sub dtpStartDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

	Private Sub txtDocumentName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDocumentName.Validating
		' A box with no characters cancels validation and keeps focus there. Spaces-only text
		' passes here and is caught by OK's Trim check.
		If txtDocumentName.Text = String.Format("") Then e.Cancel = True
	End Sub


	Private Sub chkRemindMe_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub
End Class
