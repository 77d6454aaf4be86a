' Lets the user pick items in a grid and builds a barcode label sheet report from the ticked rows.
' On load it makes sure DisplayOptions exists, fills the label formats from the database, shapes
' the grid's empty view and lists the label types; choosing a type raises a handler that calls
' GetData, which picks one of the SetDatabaseFor… methods by type and by the autogenerate box.
' Each of those builds a "SELECT … FROM ITEM WHERE 1=2" statement from
' DisplayOptions.DisplayFields, so BuildView gets the column shape with no rows, then Customize
' and BindData fill the grid through a stored procedure. The fields sValues, sHeaders and
' sViewQuery carry the built column lists between these methods. OK turns the ticked rows into
' label texts, builds Report and closes with DialogResult OK.
Imports DevExpress.XtraReports.UI
Imports BELMEVEL.Common

Partial Public Class frmCustomize
    Private IsFirstTimeOpened As Boolean = True
    ''' <summary>
    ''' Friend so a caller can set it before showing the form; Load and several builders create
    ''' defaults when it is Nothing. Its DisplayFields is a semicolon list of field expressions that
    ''' every builder turns into grid columns.
    ''' </summary>
    Friend DisplayOptions As IParamBarCodeLabels
    ''' <summary>
    ''' When True, closing skips the discard prompt in FormClosing.
    ''' </summary>
    Private QuitUnConditionally As Boolean
    ''' <summary>
    ''' Assigned only by OK, so it stays Nothing after a cancel.
    ''' </summary>
    Public Report As BarcodeLabelsReport
    ''' <summary>
    ''' View1 holds the grid rows with their IsSelected flag; View2 gets the same statement with
    ''' NULL replaced by empty strings.
    ''' </summary>
    Private DsBarcode As New dsBarcodeLabels
    Private DictFiles As Dictionary(Of String, String)
    Private FilterString As String
    Private HtNoOfLabelsPerItem As Hashtable
    Private DictNodes As Dictionary(Of String, Xml.XmlNode)
    Private HtLabelType As Hashtable
    Dim dtATT As DataTable
    ''' <summary>
    ''' Column lists built by the SetDatabaseFor… methods; sViewQuery is the statement BindData
    ''' passes to BuildView for View1.
    ''' </summary>
    Dim sValues, sRateOfMRP, sViewQuery, sBlankValues, sHeaders As String
    ''' <summary>
    ''' Set True once SetDatabaseForByPartNumbers has built the view shape.
    ''' </summary>
    Dim DataBaseFilled As Boolean = False
    Public Sub New(Optional ByVal IsFirstTimeOpened As Boolean = True)
        InitializeComponent()
        Me.IsFirstTimeOpened = IsFirstTimeOpened
    End Sub
    ''' <summary>
    ''' DisplayOptions must exist before SetAllDatabases reads DisplayFields, which is why it is
    ''' filled first.
    ''' </summary>
    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DisplayOptions Is Nothing Then FillDisplayOptions()
        ' Every SetDatabaseFor… method returns at once while the grid is disabled, so it is
        ' enabled before any of them run.
        grd.Enabled = True
        sBlankValues = ""
        sViewQuery = ""

        FillLabelFormats()
        SetAllDatabases()

        ' The label types offered; choosing one loads its items.
        For Each labelType As rLabelType In [Enum].GetValues(GetType(rLabelType))
            cmbLabelType.Items.Add(labelType)
        Next
        ' Changing the selection raises cmbLabelType_SelectedIndexChanged, which loads the items
        ' of the first type.
        cmbLabelType.SelectedIndex = 0

        ' Called directly so the row and column preset matches whatever format FillLabelFormats
        ' left selected.
        cmbLabelFormat_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub frmCustomize_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If QuitUnConditionally Then
            Exit Sub
        End If
        ' OK sets DialogResult to OK before closing, so only cancel and the window's own close
        ' button reach the prompt; answering no cancels the close and keeps the form open.
        If DialogResult = Windows.Forms.DialogResult.Cancel OrElse DialogResult = Windows.Forms.DialogResult.None Then
            If Response("Are you sure you want to discard changes, if any ?") = False Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        ' A period typed in the grid is swallowed and a "0" keystroke is sent in its place, so the
        ' cell receives 0 instead of a dot.
        If e.KeyCode = Keys.OemPeriod Then
            e.Handled = True
            SendKeys.SendWait("0")
        End If
    End Sub

    '====================
    '  UI Functions
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The labels of the ticked items (their display fields), as many of each as its Labels
        ' (one when empty), on a sheet of the chosen columns.
        Dim labels As New List(Of String)
        ' Example: DisplayFields "Code;;Name" drops the empty entry and reads the two columns
        ' named by their captions, the same aliases the builders gave them; values "A1" and "Pen"
        ' give "A1  Pen". Labels "3" adds three copies, "" gives Val 0 so Max makes it one, and
        ' "2.7" rounds to three.
        For Each row As DataRow In DsBarcode.View1.Select("IsSelected = True")
            Dim text = String.Join("  ", DisplayOptions.DisplayFields.Split(";"c).Where(Function(f) f <> "").Select(Function(f) row(GetFieldCaption(f)).ToString()))
            For n As Integer = 1 To Math.Max(1, CInt(Val(row(colLabels).ToString())))
                labels.Add(text)
            Next
        Next
        ' The sheet's column count comes from numUpDownColumn, which the label format preset sets.
        Report = New BarcodeLabelsReport(labels, CInt(numUpDownColumn.Value))
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnEditFormat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditFormat.Click
        LoadReportLayout()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        ' Select returns an array, so clearing IsSelected inside the loop does not change the set
        ' being walked; BeginUpdate and EndUpdate hold repaints until all rows are changed.
        grd.BeginUpdate()
        With DsBarcode.View1
            Dim R() As dsBarcodeLabels.View1Row = .Select("IsSelected = True")
            For Each Row As dsBarcodeLabels.View1Row In R
                Row("IsSelected") = False
            Next
        End With
        grd.EndUpdate()
    End Sub

    ''' <summary>
    ''' Clears the tick on every ticked row.
    ''' </summary>
    Private Sub btnRemoveAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveAll.Click
        grd.BeginUpdate()
        With DsBarcode.View1
            Dim R() As dsBarcodeLabels.View1Row = .Select("IsSelected = True")
            For Each Row As dsBarcodeLabels.View1Row In R
                Row("IsSelected") = False
            Next
        End With
        grd.EndUpdate()
    End Sub

    ''' <summary>
    ''' Ticks every row that is currently unticked.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        grd.BeginUpdate()
        With DsBarcode.View1
            Dim R() As dsBarcodeLabels.View1Row = .Select("IsSelected = False")
            For Each Row As dsBarcodeLabels.View1Row In R
                Row("IsSelected") = True
            Next
        End With
        grd.EndUpdate()
    End Sub

    ''' <summary>
    ''' Rebuilds the batch view so the new quantity is written into the Labels column.
    ''' </summary>
    Private Sub numUpDownFixedQty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownFixedQty.ValueChanged
        grd.BeginUpdate()
        If chkAutogenerateBarcode.Checked Then
            ' Passing False keeps sViewQuery when it is already set.
            SetDatabaseForByPartNumberWithBatchesWithAutoGenerateBarcode(False)
        Else
            SetDatabaseForByPartNumberWithBatches(False)
        End If
        grd.EndUpdate()
    End Sub

    Private Sub cmbNoOfLabels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNoOfLabels.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Index 0 gives 3 rows by 6 columns and index 1 gives 6 by 6; any other index leaves both
    ''' counts as they were.
    ''' </summary>
    Private Sub cmbLabelFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLabelFormat.SelectedIndexChanged
        If cmbLabelFormat.SelectedIndex = 0 Then
            numUpDownRow.Value = 3
            numUpDownColumn.Value = 6
        ElseIf cmbLabelFormat.SelectedIndex = 1 Then
            numUpDownRow.Value = 6
            numUpDownColumn.Value = 6
        End If
    End Sub

    Private Sub cmbLabelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLabelType.SelectedIndexChanged
        sBlankValues = ""
        sViewQuery = ""

        ' Unchecking raises CheckedChanged when the box was ticked. sViewQuery is cleared first so that
        ' reload rebuilds it.
        chkAutogenerateBarcode.Checked = False

        ' SetAllDatabases passes FromLoad True, so only the view shape is rebuilt here; GetData
        ' loads the items of the type.
        SetAllDatabases()
        ' GetData picks the loader for the chosen type and ends by unchecking the autogenerate
        ' box.
        GetData()
    End Sub

    ''' <summary>
    ''' Clearing both cached strings lets the batch builders rebuild sViewQuery for the new layout;
    ''' layout is suspended while the grid is reloaded.
    ''' </summary>
    Private Sub chkAutogenerateBarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutogenerateBarcode.CheckedChanged
        sBlankValues = ""
        sViewQuery = ""
        Me.SuspendLayout()
        GetData()
        Me.ResumeLayout()
    End Sub

    '================================
    '  Database and Grid Functions
    Private Sub GetData()
        ' Both controls are re-enabled on every reload, whatever the label type.
        cmbNoOfLabels.Enabled = True
        numUpDownFixedQty.Enabled = True

        ' Returns while no type is selected, so nothing is built before Load has filled the list.
        If cmbLabelType.SelectedItem Is Nothing Then Return
        ' ByPartNumbers and ByItems share one loader; the ByItems batch and attribute types always
        ' use the non-autogenerate loaders; ByPurchaseInvoiceOrOrder only re-enables the grid.
        Select Case cmbLabelType.Value
            Case rLabelType.ByPartNumbers, rLabelType.ByItems
                SetDatabaseForByPartNumbers(True)
            Case rLabelType.ByPartNumberWithBatches
                If chkAutogenerateBarcode.Checked Then
                    SetDatabaseForByPartNumberWithBatchesWithAutoGenerateBarcode(False)
                Else
                    SetDatabaseForByPartNumberWithBatches(True)
                End If
            Case rLabelType.ByPartNumberWithAttributes
                If chkAutogenerateBarcode.Checked Then
                    SetDatabaseForByPartNumberWithAttributesWithAutoGenerateBarcode(False)
                Else
                    SetDatabaseForByPartNumberWithAttributes(True)
                End If
            Case rLabelType.ByItemsWithBatches
                SetDatabaseForByPartNumberWithBatches(True)
            Case rLabelType.ByItemsWithAttributes
                SetDatabaseForByPartNumberWithAttributes(True)
            Case rLabelType.ByPurchaseInvoiceOrOrder
                SetDatabaseForByPurchaseInvoiceOrOrders("1=1", True)

        End Select
        ' Unchecking here raises CheckedChanged when the box was ticked, which runs GetData again
        ' with the box clear.
        chkAutogenerateBarcode.Checked = False
    End Sub

    Private Sub SetAllDatabases()
        ' FromLoad True builds only the column shape of View1 and View2, skipping Customize and
        ' BindData.
        SetDatabaseForByPartNumbers(True, True)
    End Sub
    Private Sub SetDatabaseForNoOfLabelsPerItem()
        ' With the grid disabled every SetDatabaseFor… method returns immediately until something
        ' enables it again.
        grd.Enabled = False
    End Sub
    ''' <summary>
    ''' Tears down the existing view and data binding before rebuilding View1 from sViewQuery and
    ''' filling it through the stored procedure, so columns from a previous layout do not remain.
    ''' </summary>
    Private Sub BindData()
        DestroyDataView(GridView1)
        DestroyDataControl(grd)
        BuildView(DsBarcode.View1, sViewQuery)
        Dim sStoreProcedure As String = "dbo.Smart_List_Barcode_GetItems"
        GetStoredProcedure(DsBarcode.Tables("View1"), "View1", sStoreProcedure)
        grd.DataSource = DsBarcode.View1


        With GridView1
            .RefreshData()
            .ExpandAllGroups()

            ' Runs after the refresh so local columns are removed from the freshly bound view.
            RemoveLocalColumns(GridView1)
        End With

    End Sub
    Private Sub Customize()
        Try
            With GridView1
                ' Font size comes from the application setting, with 8.25 as the default when none
                ' is stored.
                .Appearance.Row.Font = New Font(AppConn.FetchOptions.DefaultFont.Name, GetAppSettings(appDataSize, 8.25))
                .Appearance.HeaderPanel.Font = New Font(AppConn.FetchOptions.DefaultFont.Name, GetAppSettings(appDataSize, 8.25), FontStyle.Bold)

                For i As Integer = 0 To .Columns.Count - 1
                    ' Copies the caption of the column whose FieldName equals LabelField; the
                    ' empty Catch lets any failure here pass without stopping the load.
                    If .Columns(i).FieldName = DisplayOptions.LabelField Then
                        DisplayOptions.LabelCaption = .Columns(i).Caption
                        Exit For
                    End If
                Next
            End With
        Catch : End Try
    End Sub
    ''' <summary>
    ''' The WHERE 1=2 condition returns no rows, so the statement only gives BuildView the column
    ''' names and types. For example, if GetFieldCaption returns "Item Code" for Code, DisplayFields
    ''' "Code" appends ', Code AS "Item Code"' after the four fixed NULL columns.
    ''' </summary>
    Private Sub SetDatabaseForByPartNumbers(ByVal IsFirstTime As Boolean, Optional ByVal FromLoad As Boolean = False)
        If grd.Enabled = False Then Return

        Dim s As New System.Text.StringBuilder
        Dim Headers As String
        With s
            .Append("SELECT CAST(NULL AS BIT)[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]")
            ' Store sval

            sValues = "NULL[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]"
            sHeaders = sValues

            ' Built from sHeaders while it holds only the four fixed columns; the field captions
            ' appended in the loop go into sHeaders and sValues, not into sViewQuery.
            sViewQuery = "SELECT [IsSelected], [" & colSourceCode & "], [" & colNoOfLabels & "], [" & colLabels & "] " & sHeaders

            For Each sFields As String In DisplayOptions.DisplayFields.Split(";")
                If sFields <> "" Then
                    ' Fields
                    Headers = GetFieldCaption(sFields)

                    .Append(", " & sFields & " AS """ & Headers & """")
                    sHeaders += ", [" & Headers & "]"
                End If
            Next
            sValues += sHeaders

            sViewQuery += ", [" & colLabels & "] "

            .Append(" FROM ITEM WHERE 1=2")
            ' Bind Grid
            BuildView(DsBarcode.View1, s)
            ' Bind Filters
            BuildView(DsBarcode.View2, s.Replace("NULL", "''"))
            DataBaseFilled = True
        End With

        ' FromLoad skips fonts and data binding, leaving only the shape built above.
        If Not FromLoad Then
            Customize()
            BindData()
        End If

    End Sub
    ''' <summary>
    ''' Unlike SetDatabaseForByPartNumbers, sHeaders is not extended with the field captions, and
    ''' sViewQuery is kept when it is already set.
    ''' </summary>
    Private Sub SetDatabaseForByPartNumberWithBatches(ByVal IsFirstTime As Boolean)
        If grd.Enabled = False Then Return

        Dim s As New System.Text.StringBuilder
        Dim Headers As String
        With s
            .Append("SELECT CAST(NULL AS BIT)[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]")

            ' Store sval
            sValues = "NULL[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]"
            sHeaders = sValues

            ' sViewQuery is built only when empty. Load, a label type change and an autogenerate toggle
            ' reset it to "" so the select list is rebuilt for the current layout.
            If sViewQuery = "" Then
                sViewQuery = "SELECT [IsSelected], [" & colSourceCode & "],[" & colNoOfLabels & "] , [" & colLabels & "] " & sValues
            End If

            For Each sFields As String In DisplayOptions.DisplayFields.Split(";")
                If sFields <> "" Then
                    ' Fields
                    Headers = GetFieldCaption(sFields)

                    .Append(", " & sFields & " AS """ & Headers & """")
                End If
            Next

            .Append(" FROM ITEM WHERE 1=2")
            ' Bind Grid
            BuildView(DsBarcode.View1, s)
            ' Bind Filters
            BuildView(DsBarcode.View2, s.Replace("NULL", "''"))
        End With

        Customize()
        BindData()
        With GridView1
            Dim val As Integer = numUpDownFixedQty.Value
            ' A fixed quantity of 0 is written as 1, so 0 gives 1 and 4 gives 4.
            .SetRowCellValue(-1, .Columns(colLabels), IIf(val = 0, 1, val))

            RemoveLocalColumns(GridView1)
        End With
    End Sub
    ''' <summary>
    ''' The attribute layout has no NoOfLabels column; each attribute in DisplayOptions.Attributes,
    ''' lower-cased, becomes an empty column named by its caption.
    ''' </summary>
    Private Sub SetDatabaseForByPartNumberWithAttributes(ByVal IsFirstTime As Boolean)
        If grd.Enabled = False Then Return


        Dim s As New System.Text.StringBuilder
        Dim Headers As String
        With s
            .Append("SELECT CAST(NULL AS BIT)[IsSelected], NULL[" & colSourceCode & "], NULL[" & colLabels & "]")

            ' Store sval

            sValues = "NULL[IsSelected], NULL[" & colSourceCode & "], NULL[" & colLabels & "]"
            sHeaders = sValues

            If DisplayOptions Is Nothing Then FillDisplayOptions()
            For Each sFields As String In DisplayOptions.DisplayFields.Split(";")
                If sFields <> "" Then
                    ' Fields
                    Headers = GetFieldCaption(sFields)

                    .Append(", " & sFields & " AS """ & Headers & """")
                    sHeaders += ", [" & Headers & "]"
                End If
            Next
            sValues += sHeaders

            dtATT = New DataTable

            If DisplayOptions Is Nothing Then FillDisplayOptions()
            Dim Attributes As String = LCase(DisplayOptions.Attributes)
            If Attributes <> "" Then
                For Each sAttribute As String In Attributes.Split(";")
                    If sAttribute = "" Then Continue For
                    ' Attribute
                    Headers = GetFieldCaption(sAttribute)
                    .Append(", NULL[" & Headers & "]")
                    ' Attribute captions are added to sValues without brackets, unlike the field
                    ' captions in sHeaders.
                    sValues += "," & Headers
                Next

            End If

            .Append(" FROM ITEM WHERE 1=2")
            ' Bind Grid
            BuildView(DsBarcode.View1, s)
            ' Bind Filters
            BuildView(DsBarcode.View2, s.Replace("NULL", "''"))

        End With

        Customize()
        BindData()
        With GridView1
            Dim val As Integer = numUpDownFixedQty.Value
            .SetRowCellValue(-1, .Columns(colLabels), IIf(val = 0, 1, val))

            For Each attrow As System.Data.DataRow In dtATT.Rows
                Dim attvalue As String
                attvalue = attrow(0)
                .SetRowCellValue(-1, .Columns("HSN Code"), attvalue)
            Next

            RemoveLocalColumns(GridView1)
        End With

    End Sub

    ''' <summary>
    ''' Builds the same attribute layout as SetDatabaseForByPartNumberWithAttributes, then binds and
    ''' sets the Labels quantity the same way.
    ''' </summary>
    Private Sub SetDatabaseForByPartNumberWithAttributesWithAutoGenerateBarcode(ByVal IsFirstTime As Boolean)
        If grd.Enabled = False Then Return

        Dim s As New System.Text.StringBuilder
        Dim Headers As String
        With s
            .Append("SELECT CAST(NULL AS BIT)[IsSelected], NULL[" & colSourceCode & "], NULL[" & colLabels & "]")

            ' Store sval

            sValues = "NULL[IsSelected], NULL[" & colSourceCode & "], NULL[" & colLabels & "]"
            sHeaders = sValues

            If DisplayOptions Is Nothing Then FillDisplayOptions()
            For Each sFields As String In DisplayOptions.DisplayFields.Split(";")
                If sFields <> "" Then
                    ' Fields
                    Headers = GetFieldCaption(sFields)

                    .Append(", " & sFields & " AS """ & Headers & """")
                    sHeaders += ", [" & Headers & "]"
                End If
            Next
            sValues += sHeaders

            dtATT = New DataTable

            If DisplayOptions Is Nothing Then FillDisplayOptions()
            Dim Attributes As String = LCase(DisplayOptions.Attributes)
            If Attributes <> "" Then
                For Each sAttribute As String In Attributes.Split(";")
                    If sAttribute = "" Then Continue For
                    ' Attribute
                    Headers = GetFieldCaption(sAttribute)
                    .Append(", NULL[" & Headers & "]")
                    sValues += "," & Headers
                Next

            End If

            .Append(" FROM ITEM WHERE 1=2")
            ' Bind Grid
            BuildView(DsBarcode.View1, s)
            ' Bind Filters
            BuildView(DsBarcode.View2, s.Replace("NULL", "''"))

        End With

        Customize()
        BindData()
        With GridView1
            Dim val As Integer = numUpDownFixedQty.Value
            .SetRowCellValue(-1, .Columns(colLabels), IIf(val = 0, 1, val))

            For Each attrow As System.Data.DataRow In dtATT.Rows
                Dim attvalue As String
                attvalue = attrow(0)
                .SetRowCellValue(-1, .Columns("HSN Code"), attvalue)
            Next
            RemoveLocalColumns(GridView1)
        End With

    End Sub

    ''' <summary>
    ''' Same column shape as the non-autogenerate batch loader, but the quantity is written into
    ''' each loaded row rather than through the single call used there.
    ''' </summary>
    Private Sub SetDatabaseForByPartNumberWithBatchesWithAutoGenerateBarcode(ByVal IsFirstTime As Boolean)
        If grd.Enabled = False Then Return

        Dim s As New System.Text.StringBuilder
        Dim Headers As String
        With s
            .Append("SELECT CAST(NULL AS BIT)[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]")

            ' Store sval
            sValues = "NULL[IsSelected], NULL[" & colSourceCode & "], NULL[" & colNoOfLabels & "], NULL[" & colLabels & "]"
            sHeaders = sValues

            If sViewQuery = "" Then
                sViewQuery = "SELECT [IsSelected], [" & colSourceCode & "],[" & colNoOfLabels & "] , [" & colLabels & "] " & sValues
            End If

            If DisplayOptions Is Nothing Then FillDisplayOptions()
            For Each sFields As String In DisplayOptions.DisplayFields.Split(";")
                If sFields <> "" Then
                    ' Fields
                    Headers = GetFieldCaption(sFields)

                    .Append(", " & sFields & " AS """ & Headers & """")
                End If
            Next

            .Append(" FROM ITEM WHERE 1=2")
            ' Bind Grid
            BuildView(DsBarcode.View1, s)
            ' Bind Filters
            BuildView(DsBarcode.View2, s.Replace("NULL", "''"))
        End With

        Customize()
        BindData()
        With GridView1
            Dim count As Integer = 0
            For Each Row As DataRow In DsBarcode.Tables("View1").Rows
                ' Row handles 0 to n−1 are visited once per row of View1, and the quantity is
                ' written as is, so 0 stays 0 here.
                .SetRowCellValue(count, .Columns(colLabels), numUpDownFixedQty.Value)

                count = count + 1
            Next

            RemoveLocalColumns(GridView1)
        End With
    End Sub

    ''' <summary>
    ''' Only re-enables the grid; neither argument is read.
    ''' </summary>
    Private Sub SetDatabaseForByPurchaseInvoiceOrOrders(ByVal sWhereQuery As String, ByVal IsFirstTime As Boolean)
        grd.Enabled = True
    End Sub

    '===================
    '  Others
    Private Sub FillLabelFormats()
        ' The list shows Row values, but cmbLabelFormat_SelectedIndexChanged picks its preset by
        ' index, not by these values.
        cmbLabelFormat.ValueMember = "Column"
        cmbLabelFormat.DisplayMember = "Row"
        Dim DtLabelFormat As New DataTable
        DtLabelFormat = AppConn.SQLExecuteDataset("SELECT Row, [Column] FROM Uom_Conversion")
        cmbLabelFormat.DataSource = DtLabelFormat
    End Sub
    Private Function GetFolderPath() As String
        Try
            ' Example: if the setup path resolves to "D:\Prog\app.exe" the result is
            ' "D:\Prog\Report"; any exception leaves the function returning Nothing.
            Return System.IO.Path.GetDirectoryName(Check4BackSlash(GetRegistrySetting(RegistryKey.Setup)("Path"))) & "\Report"
        Catch : End Try
    End Function
    Private Sub SetData()
        With DisplayOptions
            '  Record the grid label caption
            .LabelCaption = GetFieldCaption(DisplayOptions.LabelField)

        End With

    End Sub
    ''' <summary>
    ''' Reloads the items, lets the user pick a layout, reloads again, refills the formats and
    ''' reapplies the preset, then rebuilds the empty view shape with SetAllDatabases.
    ''' </summary>
    Private Sub LoadReportLayout()
        Show()
        GetData()
        grd.BeginUpdate()
        SetData()
        ShowDesigner()
        GetData()
        FillLabelFormats()
        cmbLabelFormat_SelectedIndexChanged(Nothing, Nothing)
        grd.EndUpdate()
        SetAllDatabases()
        Show()
    End Sub
    Private Sub ShowDesigner()
        Dim Path As String
        Dim sFiles As String
        Path = GetFolderPath()

        With DisplayOptions

            If DictNodes IsNot Nothing Then
                For Each x As Xml.XmlNode In DictNodes.Values
                    ' Path texts are joined with no separator between them before being passed to
                    ' PickReportLayout.
                    sFiles += x("Path").InnerText
                Next
            End If

            Dim sFileName As String = PickReportLayout(sFiles, Path)
            ' An empty result leaves ReportLayout unchanged and only shows the form again.
            If sFileName <> "" Then
                .ReportLayout = sFileName
            Else
                Show()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Starts the window's choices from the defaults when none were given.
    ''' </summary>
    Private Sub FillDisplayOptions()
        ' Gives DisplayOptions the defaults of BarCodeLabelOptions; the builders need it before
        ' they read DisplayFields.
        DisplayOptions = New BarCodeLabelOptions
    End Sub

End Class
