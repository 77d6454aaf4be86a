''' <summary>
''' The customize dialog of the smart (query) reports: which columns show, and whether balances
''' run on down the rows and across the columns. OK keeps the choices; the report then redraws.
''' </summary>
Public Class frmCustomizeSmartReports
    Inherits Form

    Private ReadOnly lstColumns As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
    Private ReadOnly chkRows As New CheckBox With {.Text = "Accumulate balance down the rows", .Dock = DockStyle.Bottom}
    Private ReadOnly chkCols As New CheckBox With {.Text = "Accumulate balance across the columns", .Dock = DockStyle.Bottom}

    ''' <summary>The tab (eTabIndex or the user's tab number) the dialog opens on.</summary>
    Public Property TabControlName As Integer

    Public Sub New()
        Text = "Customize"
        StartPosition = FormStartPosition.CenterParent
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 32}
        Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
        buttons.Controls.Add(btnCancel)
        buttons.Controls.Add(btnOK)
        AcceptButton = btnOK
        CancelButton = btnCancel
        Controls.Add(lstColumns)
        Controls.Add(chkRows)
        Controls.Add(chkCols)
        Controls.Add(buttons)
    End Sub

    ''' <summary>Offers a column of the report, shown (checked) or hidden.</summary>
    Public Sub AddColumn(ByVal name As String, ByVal visible As Boolean)
        lstColumns.Items.Add(name, visible)
    End Sub

    ''' <summary>Whether the column at index (in the order added) is to show.</summary>
    Public Function IsColumnVisible(ByVal index As Integer) As Boolean
        Return lstColumns.GetItemChecked(index)
    End Function

    ''' <summary>Which running balances are on (smaccumulateBalanceRows, smaccumulateBalanceCols).</summary>
    Public Sub SetFlags(ByVal flags As Integer)
        chkRows.Checked = (flags And SmartReportFlags.smaccumulateBalanceRows) <> 0
        chkCols.Checked = (flags And SmartReportFlags.smaccumulateBalanceCols) <> 0
    End Sub

    Public Function GetFlags() As Integer
        Return If(chkRows.Checked, SmartReportFlags.smaccumulateBalanceRows, 0) Or If(chkCols.Checked, SmartReportFlags.smaccumulateBalanceCols, 0)
    End Function

End Class
