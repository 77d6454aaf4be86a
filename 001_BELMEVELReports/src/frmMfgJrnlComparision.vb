' Displays a manufacturing journal comparison in the DevExpress tree list tv. On load it reads a
' binary-serialized DataSet and a ParamMfgJrnlComparision object from the BELMEVEL folder under
' the startup path, both named after window ID 7524. It stores them in ds and DisplayOptions, then
' calls PopulateTreeList to build the columns and bind the first table. Refresh and Customize
' instead fetch a new DataSet from AccountingReportData.DAL using DisplayOptions and rebuild the
' tree the same way. Toolbar handlers print, preview and export the tree through ExportTo, and
' toggle column, filter and expand states.
Imports System.IO

Imports BELMEVEL.SmartList
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.DesignTimeTools

Imports DevExpress.XtraTreeList
Imports DAL = AccountingReportData.DAL

Public Class frmMfgJrnlComparision
    Inherits DevExpress.XtraEditors.XtraForm
    Implements BELMEVEL.IWindowID, BELMEVEL.IReportForm

    ''' <summary>
    ''' Current report data; PopulateTreeList reads Tables(0) from it, and RefreshData replaces it
    ''' with a new DataSet from the data layer.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Report criteria, first read from the .prm file in GetData and then passed to the data layer
    ''' and to the customize dialog.
    ''' </summary>
    Dim DisplayOptions As ParamMfgJrnlComparision
    ''' <summary>
    ''' Declared without a type, so it is Object; PopulateTreeList stores the name of table column 1
    ''' here and uses it as the sort key.
    ''' </summary>
    Private Final
    Private Sub Customize()
        ' Opens the shared options dialog on DisplayOptions with the tab set that hides format
        ' options; btnCustomize_Click reloads data straight after.
        Session.CustomizeReportOptions(Me, DisplayOptions, eTabIndex.eTabIndexNoShowFormatOption)
    End Sub

    Private Sub frmMfgJrnlComparision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first load comes from files on disk rather than the data layer; RefreshData is the
        ' path that queries the database.
        GetData()

    End Sub

    Private Sub GetData()
        ' With startup folder S, this gives S\BELMEVEL\7524.ds; 7524 is the same ID GetWindowID
        ' returns.
        Dim FolderPath As String = GetFolderPath() & "\BELMEVEL\" & "7524" & ".ds"

        ' When the layout file is missing, the form warns and returns with ds and DisplayOptions
        ' still Nothing, so no columns or rows are built.
        If File.Exists(FolderPath) = False Then
            MessageBox.Show("Contoso Industries, " & vbNewLine & "The layout file doest not exist in the path: " & FolderPath, "WARNING SETUP", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Rebuilds the same path as FolderPath; the file must hold a DataSet or DirectCast throws
        ' InvalidCastException.
        Me.ds = DirectCast(Deserialize(GetFolderPath() & "\BELMEVEL\" & "7524" & ".ds"), DataSet)

        ' Parameters live beside the data as 7524Parameters.prm and must deserialize to a
        ' ParamMfgJrnlComparision.
        Dim criteria = DirectCast(Deserialize(GetFolderPath() & "\BELMEVEL\" & "7524" & "Parameters.prm"), ParamMfgJrnlComparision)
        Me.DisplayOptions = criteria


        ' Runs only after both ds and DisplayOptions are set, because the tree layout reads
        ' ds.Tables(0).
        PopulateTreeList()

    End Sub

    Private Sub PopulateTreeList()
        Me.tv.TreeLineStyle = LineStyle.Solid
        Me.tv.OptionsBehavior.AllowQuickHideColumns = False
        Me.tv.OptionsBehavior.AllowAutoFilter = True
        Me.tv.OptionsBehavior.AutoSelectAllInEditor = True
        Me.tv.OptionsBehavior.AutoSort = False

        ' Clearing first lets RefreshData call this method again without doubling the columns or
        ' leaving old nodes behind.
        Me.tv.ClearColumns()
        Me.tv.ClearNodes()
        ' This empty-area colour is temporary; it is set to LightBlue again after binding.
        Me.tv.Appearance.Empty.BackColor = Color.Blue
        With Me.ds.Tables(0)
            ' Column 1 becomes the sort key at the end of this block; because it is read by
            ' position, whatever table sits first decides the key.
            Me.Final = .Columns(1).ColumnName
            ' Table columns 0 to 46 are added in order, so tree positions match table positions. The
            ' three consignment columns come after position 46.
            Me.tv.AddColumn(.Columns(0).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(1).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(2).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(3).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(4).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(5).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(6).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(7).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(8).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(9).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(10).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(11).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(12).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(13).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(14).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(15).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(16).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(17).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(18).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(19).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(20).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(21).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(22).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(23).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(24).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(25).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(26).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(27).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(28).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(29).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(30).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(31).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(32).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(33).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(34).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(35).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(36).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(37).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(38).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(39).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(40).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(41).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(42).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(43).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(44).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(45).ColumnName.ToString, "")
            Me.tv.AddColumn(.Columns(46).ColumnName.ToString, "")
            ' These three are looked up by name rather than position, so the table may hold them
            ' anywhere after position 46; each caption starts with a space.
            Me.tv.AddColumn(.Columns("CONSIGNMENT").ColumnName.ToString, " CONSIGNMENT")
            Me.tv.AddColumn(.Columns("CONSIGNED").ColumnName.ToString, " CONSIGNED")
            Me.tv.AddColumn(.Columns("NON-CONSIGNED").ColumnName.ToString, " NON-CONSIGNED")
            ' FieldName here replaces the binding from AddColumn. Each tree position shows the
            ' named field. Every name assigned below must exist in the table.
            With Me.tv.Columns.Item(3)
                ' For tree positions 3 to 14 the visible slot is one less than the position, so
                ' CUSTOMER at position 3 shows in slot 2 and CDATE at 14 in slot 13; slots 0 and 1
                ' are filled at the end.
                .FieldName = "CUSTOMER"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 2
            End With

            With Me.tv.Columns(4)
                .FieldName = "ITEM"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 3
            End With

            With Me.tv.Columns(5)
                .FieldName = "JOB"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 4
            End With

            With Me.tv.Columns(6)
                .FieldName = "ORDERNUMBER"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 5
            End With

            With Me.tv.Columns(7)
                .FieldName = "COOPERCO"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 6
            End With

            With Me.tv.Columns(8)
                .FieldName = "PN"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 7
            End With

            With Me.tv.Columns(9)
                .FieldName = "SERIAL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 8
            End With

            With Me.tv.Columns(10)
                .FieldName = "GR_SHIPTYPE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 9
            End With

            With Me.tv.Columns(11)
                .FieldName = "ORDER_QTY"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 10
            End With

            With Me.tv.Columns(12)
                .FieldName = "JOBDTE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 11
            End With

            With Me.tv.Columns(13)
                .FieldName = "ADATE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 12
            End With

            With Me.tv.Columns(14)
                .FieldName = "CDATE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 13
            End With

            With Me.tv.Columns(15)
                .FieldName = "XANODE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                ' Setting Visible to False takes the column out of the layout while keeping it
                ' bound; positions 15 to 29 and 32 to 46 are all hidden this way.
                .Visible = False
            End With

            With Me.tv.Columns(16)
                .FieldName = "MATERIAL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(17)
                .FieldName = "X-TFR_DATE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(18)
                .FieldName = "X-TFR_OLD_HEAT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(19)
                .FieldName = "R_OLD_HEAT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(20)
                .FieldName = "MFG_JRNL_SRC"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(21)
                .FieldName = "WEIGHT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(22)
                .FieldName = "SPECIAL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(23)
                .FieldName = "XANODE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(24)
                .FieldName = "JCDEPT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(25)
                .FieldName = "CCODE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(26)
                .FieldName = "MFGDEPT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(27)
                .FieldName = "GL_REF_JRNL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(28)
                .FieldName = "GL_REF_LINE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(29)
                .FieldName = "GL_REF_SEQ"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(30)
                .FieldName = "C-O-O"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                ' C-O-O and C_O_O_DTE are the only visible columns past position 14, placed in
                ' slots 14 and 15 straight after CDATE.
                .VisibleIndex = 14
            End With

            With Me.tv.Columns(31)
                .FieldName = "C_O_O_DTE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .VisibleIndex = 15
            End With

            With Me.tv.Columns(32)
                .FieldName = "JC"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(33)
                .FieldName = "SHIP_DTE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(34)
                .FieldName = "XTFR_LOC"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(35)
                .FieldName = "DWGSRC"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(36)
                .FieldName = "XC_J2ASTL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(37)
                .FieldName = "XC_C2AAL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(38)
                .FieldName = "XC_MWIPMTL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(39)
                .FieldName = "JCHRS"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(40)
                .FieldName = "MH_RATE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(41)
                .FieldName = "JCOVH"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(42)
                .FieldName = "L-COUNT"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(43)
                .FieldName = "JCLAB"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(44)
                .FieldName = "MOH_RATE"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(45)
                .FieldName = "JCMATL"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns(46)
                .FieldName = "STHRS"
                .Format.FormatType = DevExpress.Utils.FormatType.None
                .Visible = False
            End With

            With Me.tv.Columns("CONSIGNMENT")
                ' The consignment columns take slots 16 to 18, after the C-O-O columns and before
                ' nothing else.
                .VisibleIndex = 16
                ' Cells use n2 and the footer sums use c2; for values 1234.5 and 10 the cells read
                ' 1,234.50 and 10.00 and the footer shows 1,244.50 in the current culture's
                ' currency style.
                .Format.FormatType = DevExpress.Utils.FormatType.Numeric
                .Format.FormatString = "n2"
                Me.tv.Columns("CONSIGNMENT").SummaryFooter = SummaryItemType.Sum
                Me.tv.Columns("CONSIGNMENT").SummaryFooterStrFormat = "{0:c2}"
                ' Read-only so that the footer sum always reflects the loaded data.
                .OptionsColumn.AllowEdit = False
            End With


            With Me.tv.Columns("CONSIGNED")
                .VisibleIndex = 17
                .Format.FormatType = DevExpress.Utils.FormatType.Numeric
                .Format.FormatString = "n2"
                Me.tv.Columns("CONSIGNED").SummaryFooter = SummaryItemType.Sum
                Me.tv.Columns("CONSIGNED").SummaryFooterStrFormat = "{0:c2}"
                .OptionsColumn.AllowEdit = False
            End With


            With Me.tv.Columns("NON-CONSIGNED")
                .VisibleIndex = 18
                .Format.FormatType = DevExpress.Utils.FormatType.Numeric
                .Format.FormatString = "n2"
                Me.tv.Columns("NON-CONSIGNED").SummaryFooter = SummaryItemType.Sum
                Me.tv.Columns("NON-CONSIGNED").SummaryFooterStrFormat = "{0:c2}"
                .OptionsColumn.AllowEdit = False
            End With

            ' Columns 0 to 2 are set up last; TYPE gets VisibleIndex -1, which hides it, while
            ' LINE_DESC and MFG_JRNL_REF take slots 0 and 1 ahead of CUSTOMER.
            With Me.tv.Columns(0)
                .FieldName = "TYPE"
                .Format.FormatType = DevExpress.Utils.FormatType.Numeric
                .VisibleIndex = -1
            End With

            ' Tree column 1 is bound to LINE_DESC, and Tr_CustomDrawNodeCell reads its value by
            ' that index to pick the row colour.
            With Me.tv.Columns(1)
                .FieldName = "LINE_DESC"
                .VisibleIndex = 0
            End With

            With Me.tv.Columns(2)
                .FieldName = "MFG_JRNL_REF"
                .VisibleIndex = 1
            End With
            ' Ascending sort on the column named in Final, that is, the name of table column 1.
            Me.tv.SortInfo.AddRange(Me.Final, DevExpress.Data.ColumnSortOrder.Ascending)
        End With
        ' Binding happens after all columns are configured, so nodes are created against the
        ' finished layout.
        Me.tv.DataSource = Me.ds
        ' Names the first table of ds as the member to bind, the same table the columns were built
        ' from.
        Me.tv.DataMember = ds.Tables(0).ToString
        Me.tv.Appearance.Empty.BackColor = Color.LightBlue
        Me.tv.OptionsMenu.SortAscending = 1
        Me.tv.TreeLineStyle = LineStyle.Solid

        ' Attaches the row-colouring handler once the tree is bound.
        AddHandler Me.tv.CustomDrawNodeCell, AddressOf Tr_CustomDrawNodeCell
    End Sub

    ''' <summary>
    ''' Requires ds to be loaded already, since its first step clears it; DisplayOptions must also
    ''' be set, because it supplies the query criteria.
    ''' </summary>
    Private Sub RefreshData()
        Me.ds.Clear()
        Dim temp As ParamMfgJrnlComparision = Me.DisplayOptions
        ' The DAL instance is keyed by the same 7524 window ID used for the layout files.
        Dim dalReport As AccountingReportData.DAL = AccountingReportData.DAL.GetInstance(1, "7524")
        ' The new DataSet replaces the one loaded from disk; PopulateTreeList will read columns 0
        ' to 46 and the three consignment names from it, so the query must return that layout.
        Me.ds = dalReport.GetMfgJrnlComparision(temp)
        dalReport = Nothing
        temp = Nothing
        ' Rebuilds columns as well as rows, so any column changes the user made are reset.
        Call PopulateTreeList()
        Me.tv.Refresh()
    End Sub

    ''' <summary>
    ''' Colours a whole row by the value in tree column 1; that value must convert to Int32 for
    ''' every drawn cell. A node whose value is 25 is painted LightBlue, while 26 falls to the Else
    ''' branch and is painted White.
    ''' </summary>
    Private Sub Tr_CustomDrawNodeCell(ByVal sender As Object, ByVal e As CustomDrawNodeCellEventArgs)
        If Convert.ToInt32(e.Node.GetValue(1)) = 10 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 25 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 32 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 34 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 61 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 73 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 78 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 79 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 84 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 88 OrElse Convert.ToInt32(e.Node.GetValue(1)) = 90 Then
            e.Appearance.BackColor = Color.LightBlue
        Else
            e.Appearance.BackColor = Color.White
        End If

    End Sub

   
    Private Sub btnCustomize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomize.Click
        ' Customize must come first so the refresh uses whatever DisplayOptions holds after the
        ' dialog closes.
        Customize()

        Me.RefreshData()
    End Sub

    Private Function GetFolderPath() As String
        ' Base folder for the .ds and .prm files read in GetData.
        Return Application.StartupPath
    End Function

    ''' <summary>Reads back an object saved with the binary formatter (the .ds data set, the .prm parameters).</summary>
    Private Function Deserialize(ByVal fileName As String) As Object
        ' FileMode.Open throws if the file is missing; the Using block closes the stream whether
        ' Deserialize returns or throws.
        Using st As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Return New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(st)
        End Using
    End Function
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

    End Sub

    Private Sub PrintableComponentLink1_CreateReportFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

    End Sub

    ''' <summary>
    ''' Builds a one-entry filter of the form description|*.extension, for example Plain Text
    ''' (Text)|*.txt, and calls export with the chosen file name only when the dialog returns OK.
    ''' </summary>
    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)
        With Me.SaveFileDialog1
            .Options.Filter = String.Format("{0}|*.{1}", filter, extension)

            If .ShowDialog() = DialogResult.OK Then
                export(.FileName)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Matches the tree's ExportTo methods that take one file name, so they can be passed with
    ''' AddressOf.
    ''' </summary>
    Delegate Sub ExportToHandler(ByVal filename As String)

#Region "IReportForm Implementation"
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' This ID also names the data and parameter files and keys the DAL instance in
        ' RefreshData.
        Return "7524"
    End Function

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize
        ' Forwards the requested tab and control to the shared options dialog, working on the same
        ' DisplayOptions that RefreshData queries with.
        Session.CustomizeReportOptions(Me, Me.DisplayOptions, eTab, iUserTabIndex, selectControl)
    End Sub

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
        ' Reads from DisplayOptions, so it needs GetData to have loaded the parameters first.
        Return Me.DisplayOptions.Display_Date_Range
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids

    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle

    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit

    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam

    End Sub


    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam

    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements BELMEVEL.IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport

    End Sub

#End Region
    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        ' Closes the form mdi_belmevel reports as active, not necessarily this instance.
        mdi_belmevel.ActiveForm.Close()
    End Sub

    Private Sub barRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barRefresh.ItemClick
        Me.RefreshData()

    End Sub

    Private Sub barPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barPrint.ItemClick
        ' A new link is made on each click so that it wraps the tree in its current sort, filter
        ' and expand state before the print dialog opens.
        Dim xlsLink As New DevExpress.XtraPrinting.PrintableComponentLink
        xlsLink.Component = Me.tv
        xlsLink.PrintDlg()

    End Sub

    Private Sub barPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barPreview.ItemClick
        Dim xlsLink As New DevExpress.XtraPrinting.PrintableComponentLink
        xlsLink.Component = Me.tv
        ' Same link setup as printing, but it opens a preview instead of the print dialog.
        xlsLink.PrintPreview()

    End Sub

    Private Sub bbiMicrosoftExcelDocument_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMicrosoftExcelDocument.ItemClick
        ' Passes the tree's own export method as the delegate, so the file holds the tree as
        ' currently shown.
        ExportTo("Microsoft Excel Document (Workbook)", "xls", AddressOf Me.tv.ExportToXls)

    End Sub


    Private Sub bbiPDFDocument_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPDFDocument.ItemClick
        ExportTo("Pdf Document (Portable Format)", "pdf", AddressOf Me.tv.ExportToPdf)

    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Does the same as the PDF button: same filter, extension and export method.
        ExportTo("Pdf Document (Portable Format)", "pdf", AddressOf Me.tv.ExportToPdf)

    End Sub

    Private Sub bbiSingleFileWebPage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSingleFileWebPage.ItemClick
        ' MHT is a single-file web page, so the filter offers only *.mht.
        ExportTo("Single File Web Page (MHT)", "mht", AddressOf Me.tv.ExportToMht)

    End Sub

    Private Sub bbiPlainText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPlainText.ItemClick
        ExportTo("Plain Text (Text)", "txt", AddressOf Me.tv.ExportToText)

    End Sub


    Private Sub barColumnChooser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barColumnChooser.ItemClick
        ' Flips the button's pressed state and copies it to AllowColumns, so the button and the
        ' tree setting always match.
        Me.barColumnChooser.Down = (Not Me.barColumnChooser.Down)
        Me.tv.OptionsCustomization.AllowColumns = barColumnChooser.Down
    End Sub

    Private Sub barFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barFilter.ItemClick
        Me.barFilter.Down = (Not Me.barFilter.Down)
        ' Same toggle pattern: the filter button's pressed state turns the auto-filter row's
        ' in-place editor on or off.
        Me.tv.OptionsBehavior.AutoFilterRowInplaceEditor = barFilter.Down

    End Sub


    Private Sub barGroupbyBox_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barGroupbyBox.ItemClick
        Me.barGroupbyBox.Down = (Not Me.barGroupbyBox.Down)

    End Sub

    Private Sub barFullExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barFullExpand.ItemClick
        ' Keeps the collapse button's pressed state opposite to the expand button's before
        ' expanding every node.
        Me.barFullCollapse.Down = (Not Me.barFullExpand.Down)
        Me.tv.ExpandAll()

    End Sub

    Private Sub barFullCollapse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barFullCollapse.ItemClick
        ' Keeps the expand button's pressed state opposite to the collapse button's before
        ' collapsing every node.
        Me.barFullExpand.Down = (Not Me.barFullCollapse.Down)
        Me.tv.CollapseAll()

    End Sub


End Class
