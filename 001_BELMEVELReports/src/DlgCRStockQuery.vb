' Edits a ParamStockQuery for a stock query report. On load, three combo boxes are filled from
' database queries: stock items, account names and item names in the application. UpdateControls
' copies a saved parameter object into the combos and checkboxes, and UpdateReportParameters
' writes the chosen item name and the ticked options back into it. DisplayOptions is the shared
' state: UpdateControls replaces it, UpdateReportParameters changes it, and GetObjectToSerialize
' returns it alongside the window ID passed to the constructor. Two private helpers refill one
' combo, filtered by the text typed in another.
<Serializable()> Partial Public Class DlgCRStockQuery
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog
    ''' <summary>
    ''' Holds the same object reference that UpdateControls receives, so edits made here are seen by
    ''' whoever holds that parameter object.
    ''' </summary>
    Public DisplayOptions As ParamStockQuery
    Sub New(ByVal prop As ParamStockQuery, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.SelectedIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        ' The base class gets the font, chart and date-range settings straight from the parameter
        ' object.
        MyBase.New(False, False, False, eTabIndex.SelectedIndex, prop.gtextFont, prop.chartSetting, prop.dateRangeSetting, iUserTabIndex, selectControl)
        InitializeComponent()

        DisplayOptions = prop : sWindowID = strWindowID
    End Sub
    Private sWindowID As String

    Public Overrides Sub UpdateControls(ByVal prop As Object)
        ' The Object argument is converted implicitly, so anything other than a ParamStockQuery
        ' fails here.
        Dim param As ParamStockQuery = prop '> 1) Convert Properties object to UserControl's properties type
        DisplayOptions = param 'Update this Properties object which would be 
        '>                   used for updating report
        With param '> 2) Update the UI Controls with data from Properties object
            ' An empty or Nothing saved value leaves the combo's current selection as it is.
            If .cboStockItem <> vbNullString Then
                Call MiscGUI.setSearchonDisplayMember(cboStockItem, param.cboStockItem)
            End If
            If .cboAppName <> vbNullString Then
                Call MiscGUI.setSearchonDisplayMember(cboAppName, param.cboAppName)
            End If
            If .cboStkItemName <> vbNullString Then
                Call MiscGUI.setSearchonDisplayMember(cboAppStkItemName, param.cboStkItemName)
            End If
            ' A Boolean compared with Nothing is compared with False, so each box is set only when
            ' its stored flag is True; a False flag leaves the box unchanged.
            If .IsShowItemOfSameGroup <> Nothing Then
                chkShowItemOfSameGroup.Checked = .IsShowItemOfSameGroup
            End If
            If .IsShowAliasesOfStockItem <> Nothing Then
                chkShowAliasesofItem.Checked = .IsShowAliasesOfStockItem
            End If
            If .IsShowRemarks <> Nothing Then
                chkShowRemarks.Checked = .IsShowRemarks
            End If

        End With
    End Sub
    ''' <summary>The item chosen (by name), items of the same group and remarks as ticked.</summary>
    Public Overrides Sub UpdateReportParameters()
        ' With a blank combo, the previous item name and ID stay in DisplayOptions.
        If cboStockItem.Text <> "" Then
            DisplayOptions.cboStockItem = cboStockItem.Text
            DisplayOptions.StockItemName = cboStockItem.Text
            ' Resetting the ID to 0 means the report identifies the item by the name just stored
            ' rather than by an earlier ID.
            DisplayOptions.StockItemID = 0
        End If
        ' Each option is written to two properties of the parameter object, and both always get
        ' the same checkbox value.
        DisplayOptions.IsShowItemOfSameGroup = chkShowItemOfSameGroup.Checked
        DisplayOptions.IsRelatedItemsOfSameGroup = chkShowItemOfSameGroup.Checked
        DisplayOptions.IsShowRemarks = chkShowRemarks.Checked
        DisplayOptions.ShowRemarks = chkShowRemarks.Checked
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '> Stock Item Name
        If TypeOf cboStockItem Is UI.Controls.AutoCompleteCombo Then
            cboStockItem._kwlType = UI.Controls.AutoCompleteCombo.eKeywordListType.STK_ITEM
        End If
        ' Each combo's keyword list type is set before its items are loaded, and the three combos
        ' are loaded in the same way.
        MiscGUI.FillListUT(cboStockItem.Items, gCon, SQLStatement.USERTABLE1.gSQL_LoadStocks)
        '> Account Name
        If TypeOf cboAppName Is UI.Controls.AutoCompleteCombo Then
            cboAppName._kwlType = UI.Controls.AutoCompleteCombo.eKeywordListType.ACC_NAME
        End If
        MiscGUI.FillListUT(cboAppName.Items, gCon, SQLAppData.gSQLLoadAccountNames)
        '> Stock Item Name in Application
        If TypeOf cboAppStkItemName Is UI.Controls.AutoCompleteCombo Then
            cboAppStkItemName._kwlType = UI.Controls.AutoCompleteCombo.eKeywordListType.APP_ITEM
        End If
        MiscGUI.FillListUT(cboAppStkItemName.Items, gCon, SQLAppData.gSQL_LoadStockItemNames)

    End Sub

    ''' <summary>
    ''' Returns the live parameter object, so it includes any changes made by
    ''' UpdateReportParameters.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions
    End Function
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function


    Private Sub FillAppStockItemName()
        If TypeOf cboAppName Is UI.Controls.AutoCompleteCombo Then
            cboAppName._kwlType = UI.Controls.AutoCompleteCombo.eKeywordListType.STK_ITEM
        End If
        With cboAppName
            ' With no account typed, every stock item name is loaded; otherwise only the names
            ' tied to that account.
            If .Text = vbNullString Then
                MiscGUI.FillListUT(.Items, gCon, SQLAppData.gSQL_LoadStockItemNames)
            Else
                ' Single quotes in the typed text are doubled so the name stays inside the SQL
                ' string literal.
                MiscGUI.FillListUT(.Items, gCon, SQLAppData.gSQL_LoadStockItemNames_ForAcc & " WHERE ac.iDisplayName='" & _
                                    cboAppName.Text.Replace("'", "''") & "'")
            End If
        End With
    End Sub

    Private Sub FillAppName()
        If TypeOf cboAppStkItemName Is UI.Controls.AutoCompleteCombo Then
            cboAppStkItemName._kwlType = UI.Controls.AutoCompleteCombo.eKeywordListType.ACC_NAME
        End If
        With cboAppStkItemName
            If .Text = vbNullString Then
                MiscGUI.FillListUT(.Items, gCon, SQLAppData.gSQLLoadAccountNames)
            Else
                ' Filters account names by the stock item name typed in cboAppStkItemName, with
                ' quotes doubled as in FillAppStockItemName.
                MiscGUI.FillListUT(.Items, gCon, SQLAppData.gSQLLoadAccountNames_ForStkI & " WHERE sti.sDisplayName='" & _
                                    cboAppStkItemName.Text.Replace("'", "''") & "'")
            End If
        End With
    End Sub
End Class
