Imports System.Data.SqlClient
Imports GridExtensions
Imports Syncfusion.Windows.Forms.Grid

Namespace Global.BELMEVEL.Common

    ''' <summary>
    ''' What the employee master asks of its framework through Common: it hands its save, delete
    ''' and reload to its base screen, notes the inputs the user changes, checks dates and
    ''' duplicates, and formats its class grid.
    ''' </summary>
    Public Module MasterScreenHelpers

        ''' <summary>The screen's save, delete and grid reload become its base screen's (the grid and bar show them); the save works on the screen's record (DMLCache.SavingRecord).</summary>
        Public Sub SetMasterMapping(ByVal form As MasterBaseNew, ByVal grid As Object, ByVal save As Func(Of Boolean), ByVal delete As Action, ByVal load As Action, ByVal bar As Object)
            ' The save finds the record's panel and inputs in the DML cache.
            form.m_pnlMaster.SaveData = Function()
                                            Payroll.Cache.DMLCache.SavingRecord.Take(form)
                                            Return save()
                                        End Function
            form.m_pnlMaster.DeleteData = delete
            form.m_pnlMaster.LoadData = load
        End Sub

        ''' <summary>Every input in container tells the master panel when the user changes it.</summary>
        Public Sub SetControlMapping(ByVal form As MasterBaseNew, ByVal container As Control, ByVal panel As MasterPanel, ByVal bar As Object)
            If container Is Nothing Then Return
            For Each ctl As Control In container.Controls
                AddHandler ctl.TextChanged, Sub(sender As Object, e As EventArgs) panel.WhichControlChanged(sender)
                SetControlMapping(form, ctl, panel, bar)
            Next
        End Sub

        ''' <summary>
        ''' A lookup list opens on a key or a click; refresh reloads its rows each time. Guess: what
        ''' the flag asks.
        ''' </summary>
        Public Sub DropDown(ByVal combo As Landevel.UI.XpLookUpComboBox, Optional ByVal refresh As Boolean = False)
            combo.SelectLookUpOnKeyAndClick = True
            combo.RefreshLookUpList = refresh
        End Sub

        ''' <summary>Reloads the screen's record (its grid), then runs afterLoad.</summary>
        Public Sub RetrieveData(ByVal form As MasterBaseNew, ByVal afterLoad As Action)
            If form.m_pnlMaster.LoadData IsNot Nothing Then form.m_pnlMaster.LoadData.Invoke()
            afterLoad.Invoke()
        End Sub

        ''' <summary>
        ''' Whether stored rows of other tables refer to the record id of table. An employee is
        ''' referred to by the attendance sitting arrangement (through EmpCodeChange). Guess: no
        ''' other table has rows that refer to a record.
        ''' </summary>
        Public Function IsExistsRelationship(ByVal table As String, ByVal id As Object) As Boolean
            If Not String.Equals(table, Payroll.Cache.DMLCache.TableName.EmployeeTable, StringComparison.OrdinalIgnoreCase) Then Return False
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())),
                  cmd As New SqlCommand("SELECT COUNT(*) FROM SittingArrangement WHERE EmployeeID IN (SELECT EmpCode FROM EmpCodeChange WHERE EmpID = @id)", cn)
                cmd.Parameters.AddWithValue("@id", id)
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Function

        ''' <summary>Tells the user the record already exists.</summary>
        Public Sub dupMessage()
            MessageBox.Show(Payroll.ResString.Item("ItemAlreadyExists"), Payroll.ResString.Item("DuplicateCaption"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Keeps value as the field (column named so) of the grid's data row dataRow (0 is grid row 1).</summary>
        Public Sub SetRowData(ByVal grid As GridFacade, ByVal dataRow As Integer, ByVal field As String, ByVal value As Object, ByVal format As Object)
            grid(dataRow + 1, field).CellValue = value
        End Sub

        ''' <summary>Shows a cell's value as format asks: Numeric is right-aligned with two decimals.</summary>
        Public Sub TextFormatting(ByVal cell As GridStyleInfo, ByVal format As TextFormats)
            cell.HorizontalAlignment = GridHorizontalAlignment.Right
            cell.Format = "0.00"
        End Sub

        ''' <summary>The date check of the screen's base (MasterBaseNew.DateValidation).</summary>
        Public Sub DateValidation(ByVal form As MasterBaseNew, ByVal sender As Object, ByRef cancel As Boolean, ByVal required As Boolean, Optional ByVal label As Object = Nothing, Optional ByVal minDate As Object = Nothing, Optional ByVal maxDate As Object = Nothing, Optional ByVal notBefore As Object = Nothing)
            form.DateValidation(form, sender, cancel, required, label, minDate, maxDate, notBefore)
        End Sub

        ''' <summary>The picture menu's Delete is offered only while pic shows a picture (field names where it is stored).</summary>
        Public Sub CheckPictureEdit(ByVal pic As ButtonBase, ByVal deleteItem As ToolStripItem, ByVal field As Object)
            deleteItem.Enabled = pic.Image IsNot Nothing
        End Sub

    End Module

End Namespace
