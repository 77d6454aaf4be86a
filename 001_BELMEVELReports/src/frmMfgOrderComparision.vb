' Builds a manufacturing order comparison report. It runs a reporting stored procedure through
' DataProcs.GetDataSetRPT and shows the first result table as a flat DevExpress tree list, with
' one column per field and one root node per row. Loading the form, the refresh button and F5 all
' go through RefreshData. RefreshData freezes the display, calls GetData and then
' PopulateTreeList, and reports any failure. The ds field carries the result between those two
' calls, so GetData must run first. Each export button passes a file filter, an extension and one
' of the tree list's export methods to ExportTo.
Imports Syncfusion.Windows.Forms.Grid ' GridControl
Imports Common.BELMEVELExceptionHandler
Imports DataProcs
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList

<Serializable(), ColorScheme(ENUM_COLORSCHEME.Unchanged)> Public Class frmMfgOrderComparision
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IWindowID, BELMEVEL.IReportForm

#Region " Variable Declarations "

    Dim displayOptions As ParamMfgProcessOrderDetails
    ''' <summary>
    ''' Holds the DataSet from the last GetData call. PopulateTreeList reads only Tables(0) from it.
    ''' </summary>
    Dim ds As DataSet

#End Region 'Variable Declarations

#Region " Toolbar Event Handlers "

    Private Sub BarButtonClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        RefreshData()
    End Sub

    Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Me.tv.CollapseAll()

    End Sub

    Private Sub BarButtonFullExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.tv.ExpandAll()

    End Sub

    Private Sub BarButtonGroupByBox_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#End Region 'Toolbar Event Handlers

#Region " File Menu -> Export To --> Event Handlers "

    Private Sub BarButtonText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Any Files | *.txt", ".txt", AddressOf Me.tv.ExportToText)
    End Sub

    Private Sub BarButtonHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Html Files | *.html", ".html", AddressOf Me.tv.ExportToHtml)
    End Sub

    Private Sub BarButtonMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Mht Files | *.mht", ".mht", AddressOf Me.tv.ExportToMht)
    End Sub

    Private Sub BarButtonRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Rtf Files | *.rtf", ".rtf", AddressOf Me.tv.ExportToRtf)
    End Sub

    Private Sub BarButtonPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Pdf Files | *.pdf", ".pdf", AddressOf Me.tv.ExportToPdf)
    End Sub

    Private Sub BarButtonItemExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Xls Files | *.xls", ".xls", AddressOf Me.tv.ExportToExcel)
    End Sub

    Private Sub BarButtonItemPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#End Region 'File Menu -> Export To --> Event Handlers

#Region " ExportTo() "

    Public Delegate Sub ExportToHandler(ByVal filename As String)
    ''' <summary>
    ''' Sets up the shared save dialog and calls the export delegate only when the user confirms. On
    ''' cancel, nothing is written. For example, the Excel button passes the filter "Xls Files |
    ''' *.xls", the extension ".xls" and tv.ExportToExcel, so the tree is saved to the chosen path
    ''' in that format.
    ''' </summary>
    Private Sub ExportTo(ByVal filter As String, ByVal [extension] As String, ByVal export As ExportToHandler)

        Me.SaveFileDialog1.DefaultExt = [extension]
        ' The report title label becomes the suggested file name.
        Me.SaveFileDialog1.FileName = lblTitle.Text
        Me.SaveFileDialog1.Filter = filter

        If Me.SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            export(Me.SaveFileDialog1.FileName)
        End If

    End Sub

#End Region 'ExportTo()

#Region " GetData() "

    Private Sub GetData()

        Try
            ' VB sizes an array by its upper bound, so this array has eight slots, indexes 0 to 7.
            ' Only the first four are filled, and the rest stay Nothing. Entries are "name=value"
            ' strings, and two of them carry only a parameter name.
            Dim aprocparams(7) As String
            aprocparams(0) = "@nLANGID=" & BELMEVEL.LanguageID
            aprocparams(1) = "@AllWIP"
            aprocparams(2) = "@AllDetails"
            aprocparams(3) = "@Users=" & BELMEVELConnection.BELMEVELUserID

            ds = DataProcs.GetDataSetRPT("prdcfgratRPTTPP_Mfg_Order_Comparision", aprocparams)

            ' A Nothing result is raised as a BELMEVELReportException rather than left for
            ' PopulateTreeList to fail on.
            If ds Is Nothing Then
                Throw New BELMEVELReportException("Failed to obtain data from server.")
            End If


        Catch ex As Exception
            ' Every exception raised in this Try block is handed to RethrowBELMEVELException,
            ' including the one thrown just above for a Nothing result.
            RethrowBELMEVELException(ex)
        End Try

    End Sub

#End Region 'GetData()

#Region " PopulateTreeList() "

    Private Sub PopulateTreeList()

        Dim str As String
        ' Maps the language ID to a file suffix. For example, 1 gives "_deu.txt" and 3 gives
        ' "_esp.txt". Any value other than 0 to 3, such as 7, falls to "_ita.txt".
        Select Case BELMEVEL.LanguageID
            Case 0 : str = ".txt"
            Case 1 : str = "_deu.txt"
            Case 2 : str = "_fra.txt"
            Case 3 : str = "_esp.txt"
            Case Else : str = "_ita.txt"
        End Select
        ' This assumes GetData left ds holding at least one table. An empty first table raises a
        ' BELMEVELReportException, which RefreshData shows in a message box.
        Dim rows As Integer = ds.Tables(0).Rows.Count
        ' With no rows, the method stops here by throwing, so the tree list keeps whatever it
        ' showed before.
        If rows = 0 Then
            Throw New BELMEVELReportException("There is no Data For these Order")
            Exit Sub
        End If
        ' One column per field of the result and one node per order.
        Me.tv.ClearNodes()
        ' Clearing nodes and columns first lets repeated refreshes rebuild the layout instead of
        ' adding extra columns.
        Me.tv.ClearColumns()
        For Each col As DataColumn In ds.Tables(0).Columns
            ' Columns.Add returns the new column, and only its caption is set from the DataColumn
            ' name. Values reach each column by position, not by field name.
            Me.tv.Columns.Add().Caption = col.ColumnName
        Next
        For Each row As DataRow In ds.Tables(0).Rows
            ' ItemArray supplies the cell values in column order. The parent is Nothing, so every
            ' node is added at root level. A table with 3 columns and 5 rows gives 3 tree columns
            ' and 5 root nodes.
            Me.tv.AppendNode(row.ItemArray, Nothing)
        Next

    End Sub

#End Region 'PopulateTreeList()

#Region " RefreshData() "

    Private Sub RefreshData()

        '' freeze display
        Me.SuspendLayout()
        ' BeginUpdate is matched by EndUpdate in the Finally block, so the tree list redraws even
        ' when loading fails.
        Me.tv.BeginUpdate()

        ' If GetData throws, PopulateTreeList is skipped and the catch blocks report the error. A
        ' BELMEVELReportException goes to a message box, and anything else goes to
        ' HandleException.
        Try
            ' query server for data
            Me.GetData()
            ' populate the treelist
            Me.PopulateTreeList()

        Catch ex As BELMEVELReportException
            ' Handle BELMEVEL Report exceptions
            BELMEVELMsgBox(ex.GetMessage(Me), ex.GetCaption(Me))
        Catch ex As Exception
            ' Handle generic exceptions
            HandleException(ex)
        Finally
            ' unfreeze display
            Me.tv.EndUpdate()
            Me.ResumeLayout()
        End Try

    End Sub

#End Region  'RefreshData

#Region " Form Event Handlers "

    Private Sub frmMfgOrderComparision_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' KeyData includes modifier keys, so only plain Escape or plain F5 matches. For example,
        ' Shift+F5 does nothing.
        Select Case e.KeyData
            Case Keys.Escape : Me.Close()
            Case Keys.F5 : RefreshData()
        End Select
    End Sub

    ''' <summary>
    ''' Loading the form runs the first query, so the report fills as soon as the form opens.
    ''' </summary>
    Private Sub frmMfgOrderComparision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.RefreshData()

    End Sub

#End Region  'Form Event Handlers

#Region " BELMEVEL Procedure Roles --> WIP Ship Summary Report "

    Private Sub Customize()
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' The window ID is the form's full type name, so every instance of this form reports the
        ' same ID.
        Return Me.GetType().FullName
    End Function

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' The sender argument is not used here. The call is simply passed on to UpdateReport.
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

#End Region 'BELMEVEL Procedure Roles --> WIP Ship Summary Report

#Region " Delete me "

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tv.ExpandAll()
    End Sub

#End Region

    Private Sub tv_NodeCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs)
        Me.tv.EndUpdate()
    End Sub
End Class
