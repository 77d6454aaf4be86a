' Records loans given to employees. The user picks an employee and a loan type in lookup combos
' and enters the amount, number of instalments, interest rate, dates and carry-forward amount;
' SaveData copies these into the empLoan business object and saves it. EmptyFill starts a fresh
' loan and refills the combos. RetrieveData reloads the stored loan into the controls, both for
' CancelEntry and after the base form's save. Typed combo text is resolved in the Validating
' handlers: one match sets the value, several matches refill the list, and the Delete key refills
' it too. The tree gets a root node at load, and EmptyFill falls back to that root.
Imports System.ComponentModel
Imports BELMEVEL
Friend Class frmEmpLoan
    Implements BELMEVEL.IDataEntry, BELMEVEL.IWindowID, IMultiUserSecurity

    ''' <summary>
    ''' The loan being edited. AfterMasterSave2 and RetrieveData treat a PrimaryKey of -1 as a loan
    ''' not yet stored.
    ''' </summary>
    Private empLoan As IEmployeeLoan
    Private view As IEmployeeLoanView

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Payroll.WindowID.EmployeeLoan
    End Function

    Public Sub CancelEntry() Implements BELMEVEL.IDataEntry.CancelEntry
        Me.RetrieveData()

    End Sub

    Public Sub CreateNew() Implements BELMEVEL.IDataEntry.CreateNew
        EmptyFill()
        ' A new entry starts at the employee (not when the screen loads: the employee, still empty,
        ' would then be checked as soon as the window is activated).
        CmbEmp.Focus()
    End Sub

    Public Sub DeleteEntry() Implements BELMEVEL.IDataEntry.DeleteEntry
        DeleteData()
    End Sub

    Public Sub PrintDirect() Implements BELMEVEL.IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements BELMEVEL.IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements BELMEVEL.IDataEntry.Save
        Return SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements BELMEVEL.IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements BELMEVEL.IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements BELMEVEL.IDataEntry.FeaturesChanged
    End Sub

    ''' <summary>
    ''' After the base form finishes a save, the controls are refilled from the stored loan, unless
    ''' the form already holds a new unsaved loan.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        ' OrElse short-circuits, so PrimaryKey is never read when empLoan is Nothing.
        If Me.empLoan Is Nothing OrElse Me.empLoan.PrimaryKey = -1 Then Exit Sub
        RetrieveData()
    End Sub



    ''' <summary>The business objects this screen works on.</summary>
    Private ReadOnly Property GetBizFactory As PayrollBizFactory
        Get
            Return PayrollBizFactory.Instance
        End Get
    End Property

    ''' <summary>
    ''' Selects the tree node named by the key pk (under the node of underPk when given); no
    ''' node selected when there is none.
    ''' </summary>
    Private Sub SetTreeViewIndex(ByVal pk As Integer, Optional ByVal underPk As Integer = 0)
        Dim scope As TreeNodeCollection = Me.TvwMain.Nodes
        ' Narrows the search to the children of underPk when that node exists; otherwise the whole
        ' tree is searched.
        If underPk <> 0 AndAlso scope.Find(CStr(underPk), True).Length > 0 Then scope = scope.Find(CStr(underPk), True)(0).Nodes
        Dim found() As TreeNode = scope.Find(CStr(pk), True)
        Me.TvwMain.SelectedNode = If(found.Length > 0, found(0), Nothing)
    End Sub
    Private Sub FillCombo()
        Try
            Me.CmbUnderType.Nodes.Clear()
            FillNodesNew(Me.CmbUnderType)
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in filling combo box.", ex)
        End Try
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.cmbUnderView_SelectedIndexChanged(sender, e)
        ' With no selection the key becomes 0; the chosen key is also kept in CmbUnderName.Tag.
        Me.SetTreeViewIndex(Me.cmbUnderView.AcNmPk.GetValueOrDefault(0))

        Me.CmbUnderName.Tag = Me.cmbUnderView.AcNmPk

    End Sub

    Private Function SaveData() As Boolean
        Try
            ' A Value of 0 means nothing was chosen. InputRequiredException is caught below, which
            ' shows only its message and returns False, without the generic error text.
            If Me.CmbEmp.Value = 0 Then Throw New InputRequiredException("Employee cannot be empty.")
            If Me.CmbLoan.Value = 0 Then Throw New InputRequiredException("Loan cannot be empty.")


            empLoan.AcNmPkEmp = Me.CmbEmp.Value
            empLoan.AcTypePkLoan = Me.CmbLoan.Value
            ' The text is handed to the loan properties through VB's implicit conversion. If a
            ' property's type cannot take the text, an exception is thrown and the general catch
            ' shows it.
            empLoan.LoanAmount = Me.TxtLoanAmt.Text
            empLoan.NoOfInstallment = Me.TxtInstallNo.Text
            empLoan.InterestRate = Me.TxtIntRate.Text
            empLoan.ApplicationDate = Me.dtApplyDate.Value
            empLoan.SanctionDate = Me.dtSanctionDate.Value
            empLoan.MaxCarryForwardAmount = Me.TxtCFAmt.Text

            ' Either way CreateNew resets the form; only the return value tells the caller whether
            ' the save succeeded.
            If empLoan.Save() = True Then
                Me.DisplayMessage("Emp Loan Saved")
                Me.CreateNew()
            Else
                Me.CreateNew()
                Return False
            End If
            Return True
        Catch exRequired As InputRequiredException
            Me.ShowErrorMessage(exRequired.Message)
            Return False
        Catch ex As Exception
            ' After an exception no Return runs, so the function yields False, the Boolean
            ' default.
            UtilMod.ShowErrorMessage("Error in saving data.", ex)
        End Try
    End Function

    Private Sub RetrieveData()
        Try
            ' An unsaved loan has no stored record, so only the message is shown and nothing is
            ' read. Reload refreshes the object from storage, which is how CancelEntry discards
            ' edits.
            If Me.empLoan.PrimaryKey = -1 Then Throw New InputRequiredException("No Activity Setting Yet")

            empLoan.Reload()

            ' Throws when no tree node is selected; the general catch then shows the error.
            Me.CmbUnderType.Tag = Me.TvwMain.SelectedNode.Tag

            Me.Text = Me.empLoan.AcNameEmp.Name & " " & Me.empLoan.AcTypeLoan.Name

            Me.GetResources(ResourceLayer.LanguageForCurrentForm)
            Me.CmbEmp.Text = Me.empLoan.AcNameEmp.Name
            Me.CmbEmp.Value = Me.empLoan.AcNameEmp.Pk
            ' The under-view box shows the employee's name.
            Me.cmbUnderView.Text = Me.CmbEmp.Text
            Me.CmbLoan.Text = Me.empLoan.AcTypeLoan.Name
            Me.CmbLoan.Value = Me.empLoan.AcTypeLoan.Pk
            Me.TxtLoanAmt.Text = Me.empLoan.LoanAmount
            Me.TxtInstallNo.Text = Me.empLoan.NoOfInstallment
            Me.TxtIntRate.Text = Me.empLoan.InterestRate
            Me.dtApplyDate.Value = Me.empLoan.ApplicationDate
            Me.dtSanctionDate.Value = Me.empLoan.SanctionDate
            Me.TxtCFAmt.Text = Me.empLoan.MaxCarryForwardAmount

        Catch exRequired As InputRequiredException
            Me.ShowErrorMessage(exRequired.Message)
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error retrieving data.", ex)
        End Try
    End Sub

    Private Sub EmptyFill()
        Dim newLoan As IEmployeeLoan
        Try
            Me.UnWireEvents()
            Me.SetFormId()
            Call FillCombo()

            newLoan = Me.GetBizFactory.GetEmployeeLoan(TPId.IDnone)
            ' This must run before FillLoan below, which filters loan types by empLoan.PrimaryKey. For a
            ' new loan that is the Pk of the object from GetEmployeeLoan(TPId.IDnone).
            Me.empLoan = newLoan

            Me.Text = "Employee Loan Master"

            ' Falls back to the root so the Tag tests below always have a node.
            If Me.TvwMain.SelectedNode Is Nothing OrElse Me.TvwMain.SelectedNode.Index = -1 Then Me.TvwMain.SelectedNode = Me.TvwMain.Nodes(0)

            If Me.TvwMain.SelectedNode.Tag = TPId.IDGroup Then
                Me.CmbUnderType.SelectedValue = TPId.IDGroup
            Else
                Me.TvwMain.CollapseAll()
                Me.CmbUnderType.SelectedValue = TPId.IDMember
            End If
            Me.cmbUnderView.Tag = Me.TvwMain.SelectedNode.Tag
            Me.cmbUnderView.Text = Me.TvwMain.SelectedNode.Text
            ' A new entry loads the full employee list (FillEmployee_All). The Delete key, or
            ' typed text that matches several employees, switches to FillEmployeeCom instead.
            Me.FillLoan()
            Me.FillEmployees(True)
            Me.WireEvents()
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in empty filling data.", ex)
        End Try
    End Sub

    Private Sub DeleteData()
        Dim strDelMsg As String
        Try
            strDelMsg = "Do you want to delete " & empLoan.AcNameEmp.Name & "" & " With " & "" & empLoan.AcTypeLoan.Name & ""

            ' Cancel leaves the form untouched; both Yes and No end in CreateNew.
            Select Case Me.DisplayMessage(strDelMsg, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                Case MessageBoxResult.Yes
                    If empLoan.Delete = True Then

                        ' A successful delete removes the selected node and then clears the form.
                        Me.TvwMain.SelectedNode.Remove()
                    Else
                        Me.CreateNew()
                    End If
                Case MessageBoxResult.Cancel
                    Exit Sub
            End Select

            Me.CreateNew()
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in deleting data.", ex)
        End Try
    End Sub

    Private Sub FillEmployees(ByVal All As Boolean)
        Dim obj As IEmployeeView
        Dim dtEmp As DataTable

        Try

            obj = Me.GetBizFactory.GetEmployeeView
            ' All False loads FillEmployeeCom and True loads FillEmployee_All; both fill the same
            ' combo.
            If All = False Then
                dtEmp = obj.FillEmployeeCom()
                Me.CmbEmp.Populate(dtEmp)
            Else
                dtEmp = obj.FillEmployee_All()
                Me.CmbEmp.Populate(dtEmp)
            End If

        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in populating company.", ex)
        End Try
    End Sub

    Private Sub FillLoan()
        Dim obj As ITypeView
        Dim dtLoan As DataTable

        Try
            obj = Me.GetBizFactory.GetTypeView
            ' The loan types offered depend on empLoan.PrimaryKey, so empLoan must be set before
            ' this runs.
            dtLoan = obj.FillLoanType(empLoan.PrimaryKey)
            Me.CmbLoan.Populate(dtLoan)
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in populating loan.", ex)
        End Try
    End Sub

    Private Sub frmEmpLoan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' EmptyFill runs right after and selects this root when no node is selected. Load calls
        ' EmptyFill rather than CreateNew, so focus stays where it is.
        Me.TvwMain.Nodes.Add(CStr(TPId.IDnone), "Employee Loans").Tag = TPId.IDGroup
        Me.EmptyFill()

    End Sub

    Private Sub TxtCFAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCFAmt.Validating
        Dim strMsg As String
        ' Only emptiness is checked; the text is not parsed here. An empty value shows the
        ' valCFAmt resource message, sets the error icon and cancels the move of focus; anything
        ' else clears the icon.
        If Me.TxtCFAmt.Text = "" Then
            strMsg = Me.GetResourceManager.GetString("valCFAmt")
            Me.TxtCFAmt.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.TxtCFAmt, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.TxtCFAmt, "")
        End If
    End Sub


    Private Sub TxtInstallNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtInstallNo.Validating
        Dim strMsg As String
        ' Same empty-only check, with the valInstallAmt message.
        If Me.TxtInstallNo.Text = "" Then
            strMsg = Me.GetResourceManager.GetString("valInstallAmt")
            Me.TxtInstallNo.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.TxtInstallNo, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.TxtInstallNo, "")
        End If
    End Sub

    Private Sub TxtIntRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtIntRate.Validating
        Dim strMsg As String
        ' Same empty-only check, with the valIntRate message.
        If Me.TxtIntRate.Text = "" Then
            strMsg = Me.GetResourceManager.GetString("valIntRate")
            Me.TxtIntRate.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.TxtIntRate, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.TxtIntRate, "")
        End If
    End Sub

    Private Sub TxtLoanAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtLoanAmt.Validating
        Dim strMsg As String
        ' Same empty-only check, with the valLoanAmt message.
        If Me.TxtLoanAmt.Text = "" Then
            strMsg = Me.GetResourceManager.GetString("valLoanAmt")
            Me.TxtLoanAmt.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.TxtLoanAmt, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.TxtLoanAmt, "")
        End If
    End Sub

    Private Sub CmbEmp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmp.KeyDown
        ' Delete refills the employee list with the FillEmployeeCom list.
        If e.KeyCode = Keys.Delete Then
            Call FillEmployees(False)
        End If
    End Sub

    Private Sub CmbEmp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbEmp.Validating
        Dim strMsg As String
        Dim employeeView As IEmployeeView
        Dim dt As DataTable
        ' Text typed with nothing selected is looked up with FillEmployee_All(text). Several rows,
        ' say 3 matches, refill the list so the user can pick one; exactly one row sets Value; no
        ' rows change nothing and leave e.Cancel unset, so SaveData's Value = 0 check catches it
        ' later.
        If Me.CmbEmp.SelectedValue Is Nothing Then
            If Me.CmbEmp.Text.Length <= 0 Then
                strMsg = Me.GetResources(ResourceLayer.LanguageForCurrentForm).GetString("strInputRequired")
                Me.CmbEmp.Text = String.Empty
                Me.ShowErrorMessage(strMsg)
                Me.errPayroll.SetError(Me.CmbEmp, strMsg)
                e.Cancel = True
            Else
                employeeView = Me.GetBizFactory.GetEmployeeView
                dt = employeeView.FillEmployee_All(Me.CmbEmp.Text)
                If dt.Rows.Count > 1 Then
                    Me.FillEmployees(False)
                ElseIf dt.Rows.Count = 1 Then
                    ' The first column of the single match is taken as the employee key.
                    Me.CmbEmp.Value = CInt(dt.Rows(0).Item(0))
                    Me.errPayroll.SetError(Me.CmbEmp, "")
                End If
            End If
        Else
            ' For a chosen item the displayed text is set to the item's text, and Value comes from
            ' SelectedValue.
            Me.CmbEmp.Text = Me.CmbEmp.SelectedItem.Text
            Me.CmbEmp.Value = CInt(Me.CmbEmp.SelectedValue)
            Me.errPayroll.SetError(Me.CmbEmp, "")
        End If
    End Sub

    Private Sub CmbLoan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbLoan.KeyDown
        ' Delete refills the loan types through FillLoan, which filters by empLoan.PrimaryKey.
        If e.KeyCode = Keys.Delete Then
            Call FillLoan()
        End If
    End Sub

    Private Sub CmbLoan_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbLoan.Validating
        Dim strMsg As String
        Dim loanTypeView As ITypeView
        Dim dt As DataTable
        ' Works like CmbEmp_Validating, but looks loan types up by the typed text, and several
        ' matches refill the list through FillLoan.
        If Me.CmbLoan.SelectedValue Is Nothing Then
            If Me.CmbLoan.Text.Length <= 0 Then
                strMsg = Me.GetResources(ResourceLayer.LanguageForCurrentForm).GetString("strInputRequired")
                Me.CmbLoan.Text = String.Empty
                Me.ShowErrorMessage(strMsg)
                Me.errPayroll.SetError(Me.CmbLoan, strMsg)
                e.Cancel = True
            Else
                loanTypeView = Me.GetBizFactory.GetTypeView
                dt = loanTypeView.FillLoanType(Me.CmbLoan.Text)
                If dt.Rows.Count > 1 Then
                    Me.FillLoan()
                ElseIf dt.Rows.Count = 1 Then
                    Me.CmbLoan.Value = CInt(dt.Rows(0).Item(0))
                    Me.errPayroll.SetError(Me.CmbLoan, "")
                End If
            End If
        Else
            Me.CmbLoan.Text = Me.CmbLoan.SelectedItem.Text
            Me.CmbLoan.Value = CInt(Me.CmbLoan.SelectedValue)
            Me.errPayroll.SetError(Me.CmbLoan, "")
        End If
    End Sub

    Private Sub dtApplyDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtApplyDate.Validating
        Dim strMsg As String
        Dim initDate As Date
        Dim enddate As Date
        If Me.dtApplyDate.Text Is Nothing Then
            strMsg = Me.GetResourceManager.GetString("strInputRequired")
            Me.dtApplyDate.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.dtApplyDate, strMsg)
            e.Cancel = True
        Else
            ' CDate parses both controls' text. The error icon is cleared only when the
            ' application date is on or before the sanction date.
            initDate = CDate(Me.dtApplyDate.Text)
            enddate = CDate(Me.dtSanctionDate.Text)


            If initDate > enddate Then

            Else
                errPayroll.SetError(Me.dtApplyDate, "")
            End If
        End If
    End Sub

    Private Sub dtSanctionDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtSanctionDate.Validating
        Dim strMsg As String
        ' Only a Nothing Text is refused; any other text clears the error icon.
        If Me.dtSanctionDate.Text Is Nothing Then
            strMsg = Me.GetResourceManager.GetString("strInputRequired")
            Me.dtSanctionDate.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.dtSanctionDate, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.dtSanctionDate, "")
        End If
    End Sub

    Public Overloads Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' The security ID under which the multi-user checks apply to this screen.
        Return MultiUserSecurity.EmployeeLoan
    End Function
End Class
