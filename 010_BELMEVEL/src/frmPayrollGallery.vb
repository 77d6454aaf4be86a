Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.GridHelperClasses
Imports BELMEVEL.Transaction
Imports BELMEVEL.Payroll.MasterAgent
Imports BELMEVEL.Payroll.Enums

''' <summary>
''' Shows the shortcuts for one gallery at a time (masters, vouchers or reports), each caption
''' carrying its record count. The left panel switches between the galleries.
''' </summary>
<ColorSchemeAttribute(ENUM_COLORSCHEME.ecsBELMEVEL_Gallery)> _
Public Class frmPayrollGallery
    Inherits UI.BaseScreen
    Implements ITrackFeatures, IWindowID

    Dim rs As ADODB.Recordset
    Dim mGallery As Payroll.Enums.eGallery
    Private WithEvents tmrA2 As System.Windows.Forms.Timer
    Private selectedRow As Row

    ''' <summary>
    ''' Creates and returns a new instance of the <see cref="frmPayrollGallery"/>
    ''' </summary>
    Public Sub New(ByVal Gallery As Payroll.Enums.eGallery)
        MyBase.New()

        InitializeComponent()

        ' Turn these on to handle toolbar established actions
        CanDelete = True
        CanSave = True
        CanAddNew = False

        mGallery = Gallery
        DataDisplayAPI = True
    End Sub
    Public Property Gallery() As eGallery
        Get
            Return mGallery
        End Get
        Set(ByVal Value As eGallery)
            mGallery = Value
        End Set
    End Property

#Region "Events"
    ''' <summary>
    ''' Saves, deletes and a company switch change the counts, so each of these reloads the current
    ''' list.
    ''' </summary>
    Private Sub AfterMasterSave(ByVal e As MasterSaveEventArgs)
        RefreshGallery()
    End Sub
    Private Sub AfterMasterDelete()
        RefreshGallery()
    End Sub
    Private Sub AfterVoucherDelete()
        RefreshGallery()
    End Sub
    Private Sub AfterVoucherSave()
        RefreshGallery()
    End Sub

    Private Sub AfterActiveCompanyChanged()
        RefreshGallery()
    End Sub
#End Region

#Region "New Gallery Event"
    ''' <summary>
    ''' Reloads the items of the selected gallery.
    ''' <seealso cref="eGallery"/> for more information.
    ''' </summary>
    Private Sub RefreshGallery()

        ' Only one list loads. A value matching none of the three leaves the previous list on
        ' screen.
        If Gallery = eGallery.Masters Then LoadMasterItems()
        If Gallery = eGallery.DataEntry Then LoadDataEntryItems()
        If Gallery = eGallery.Reports Then LoadReportItems()

    End Sub
#End Region

#Region "New Gallery Related Procs"
    Private Sub LoadMasterItems()
        Dim G As New Stax.Group("MASTERS")

        If Has(Feature.Company) Then G.Add("Companies" & GetCount("tblCompany", ""), BELMEVEL.Windows.ACCOUNTS.Image, Stax.Item.DisplayStyle.ImageAndText, "Companies", New EventHandler(AddressOf MenuClicked), "Define companies")
        If Has(Feature.Employee) Then G.Add("Employees" & GetCount("tblEmployee", ""), BELMEVEL.Windows.READY_RECKONER.Image, Stax.Item.DisplayStyle.ImageAndText, "Employees", New EventHandler(AddressOf MenuClicked))
        If Has(Feature.Bank) Then G.Add("Banks" & GetCount("tblBank", ""), BELMEVEL.Windows.TABLE.Image, Stax.Item.DisplayStyle.ImageAndText, "Banks", New EventHandler(AddressOf MenuClicked))

        ' Clearing first makes each reload replace the list instead of stacking a second group.
        xpOptions.Groups.Clear()
        xpOptions.Groups.Add(G)

    End Sub

    ''' <summary>
    ''' Loads the report items of the gallery.
    ''' </summary>
    ''' <seealso cref="eGallery"/>
    Private Sub LoadReportItems()
        Dim G As New Stax.Group("REPORTS")

        If Has(Feature.Report_Bank) Then G.Add("Bank Statement", BELMEVEL.Windows.TABLE.Image, Stax.Item.DisplayStyle.Text, "Bank Statement", New EventHandler(AddressOf MenuClicked))

        xpOptions.Groups.Clear()
        xpOptions.Groups.Add(G)

    End Sub

    ''' <summary>
    ''' Loads the data entry items of the gallery.
    ''' </summary>
    ''' <seealso cref="eGallery"/>
    Private Sub LoadDataEntryItems()
        ' Each caption counts only its own voucher type. The constants sit inside quotes, so they
        ' must hold no single quote.
        Dim CreditWhereClause As String = "vType IN ('" & Common.GetConstant("PAYMENT") & "')"
        Dim DebitWhereClause As String = "vType IN ('" & Common.GetConstant("RECEIPT") & "')"

        Dim G As New Stax.Group("VOUCHERS")

        If Has(Feature.Payment) Then G.Add("Payments" & GetCount("tblVoucher", CreditWhereClause), BELMEVEL.Windows.GraphicSel22.Image, Stax.Item.DisplayStyle.Text, Common.GetConstant("PAYMENT"), New EventHandler(AddressOf MenuClicked), "Pay an Employee")
        If Has(Feature.Receipt) Then G.Add("Receipts" & GetCount("tblVoucher", DebitWhereClause), BELMEVEL.Windows.GraphicSel22.Image, Stax.Item.DisplayStyle.Text, Common.GetConstant("RECEIPT"), New EventHandler(AddressOf MenuClicked))
        If Has(Feature.Contra) Then G.Add("Contras" & GetCount("tblVoucher", "vType IN ('" & Common.GetConstant("CONTRA") & "')"), BELMEVEL.Windows.GraphicSel22.Image, Stax.Item.DisplayStyle.Text, Common.GetConstant("CONTRA"), New EventHandler(AddressOf MenuClicked))
        ' Journals get no count.
        If Has(Feature.Journal) Then G.Add("Journals", BELMEVEL.Windows.GraphicSel22.Image, Stax.Item.DisplayStyle.Text, Common.GetConstant("JOURNAL"), New EventHandler(AddressOf MenuClicked))

        xpOptions.Groups.Clear()
        xpOptions.Groups.Add(G)

    End Sub


    ''' <summary>
    ''' Returns the count of the record in specified table using specified where clause.
    ''' <seealso cref="eGallery"/>
    ''' </summary>
    ''' <param name="tableName">Table name on which the count is to be done</param>
    ''' <param name="whereClause">Filter the count based on where clause. Any condition applied on the where
    ''' clause will be considered when counting. So, only those records matching the condition are returned.
    ''' </param>
    Private Function GetCount(ByVal tableName As String, ByVal whereClause As String) As String
        ' Returns " (n)" only for a positive count. Zero, or a recordset that does not report
        ' exactly one row, returns an empty string, so the caption stays bare. With 12 rows,
        ' "Employees" becomes "Employees (12)". Errors are rethrown to the caller.
        Dim COUNT As String = ""
        Try
            ' The table name and filter are concatenated as given, so callers must pass fixed
            ' names and clauses only.
            Dim Sql As String = "SELECT COUNT(*) FROM " & tableName
            If Len(whereClause) > 0 Then Sql &= " WHERE " & whereClause
            Dim rsTmp As ADODB.Recordset = GetRecordSet(Sql)
            If rsTmp IsNot Nothing AndAlso rsTmp.RecordCount = 1 Then
                If CInt(ValueHandler.ConvertInteger(rsTmp.Fields(0).Value)) > 0 Then COUNT = " (" & rsTmp.Fields(0).Value & ")"
            End If
        Catch ex As Exception
            Throw
        End Try
        Return COUNT
    End Function

#End Region

    Private Sub frmPayrollGallery_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub rdoDataEntry_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDataEntry.CheckedChanged
        ' VB converts True to -1, so this gives 0 for Reports, -1 for Masters and 1 for Data
        ' Entry, and eGallery must use these values. Reading both buttons, not the sender, gives
        ' the same result whichever handler fires.
        mGallery = 1 + rdoReports.Checked * 1 + rdoMasters.Checked * 2
        DataDisplayAPI = False

        RefreshGallery()
    End Sub

    Private Sub rdoMasters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMasters.CheckedChanged
        mGallery = 1 + rdoReports.Checked * 1 + rdoMasters.Checked * 2
        DataDisplayAPI = True

        RefreshGallery()
    End Sub

    Private Sub rdoReports_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoReports.CheckedChanged
        mGallery = 1 + rdoReports.Checked * 1 + rdoMasters.Checked * 2
        DataDisplayAPI = True

        RefreshGallery()
    End Sub

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        ' Panel1 holds both the switch buttons and the item list, so without Write the whole left
        ' side is hidden.
        rdoMasters.Visible = Has(Feature.Write)
        Panel1.Visible = rdoMasters.Visible
        RefreshGallery()
    End Sub


    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return WINDOW_ID.PAYROLL_GALLERY
    End Function

    Private Sub grd_ItemClicked(ByVal sender As Object, ByVal e As RowClickEventArgs)
        selectedRow = e.Row
    End Sub

    Private bRequiresUpdate As Boolean
    Private Sub frmPayrollGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshGallery()
    End Sub

    ''' <summary>
    ''' The base call gives Tab, arrow, Enter and Escape keys their dialog handling on this
    ''' screen.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessDialogKey(keyData)
    End Function

End Class
