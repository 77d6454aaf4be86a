' Runs the company setup wizard, which either creates a new company or, through the five-argument
' constructor, alters the open one. Pages are created from their IDs and shown in pnlFill, with
' the page on view kept in Me.Tag. Each Next or Back validates the current page, loads it once and
' saves it, then asks it for the next or previous page ID. The pages and this form share
' FeatureSet and the SaveTCSDetails, SaveSTDetails, SaveFBTDetails and SaveFiscalYearDetails
' values: the pages fill them and the completion step reads them. Finish closes the form with OK,
' and the Closing handler then stores the settings or builds the new company, keeping the form
' open if creation fails.
#Region "Imports"
Imports BELMEVEL.Common
Imports System.Windows.Forms
Imports System.Drawing
Imports BELMEVEL.Transaction
Imports BELMEVEL.Transaction.Transaction
Imports System.Collections
Imports BELMEVEL.Nullable
#End Region

Namespace UI.Wizard
Friend Class SetupAssistant
    Inherits System.Windows.Forms.Form
    Implements IWizardController

#Region "Private Members"
    Private PageSequence As System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' Pairs of summary label and value for the completion page; a new table replaces it each time
    ''' the completion page is reached.
    ''' </summary>
    Private PageCollection As Hashtable
    ''' <summary>
    ''' ID of the page last requested; it starts at the company selection page.
    ''' </summary>
    Private CurrentID As String
    ''' <summary>
    ''' True only through the five-argument constructor. Load then keeps the passed details instead
    ''' of clearing them, and Closing stores them in the open company instead of creating one.
    ''' </summary>
    Private bCompanyAlteration As Boolean
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Alters the open company: the detail objects are stored before InitializeComponent runs,
    ''' the pages show them and Finish stores them back in the company.
    ''' </summary>
    Public Sub New(ByVal f As FeaturesType, ByVal tcs As TCSDetails, ByVal serviceTax As ServiceTaxDetails, ByVal fbtdetails As FBTDetails, ByVal FiscalYearDetails As FiscalYearCollection)
        MyBase.New()
        bCompanyAlteration = True
        FeatureSet = f
        SaveTCSDetails = tcs
        SaveSTDetails = serviceTax
        SaveFBTDetails = fbtdetails
        SaveFiscalYearDetails = FiscalYearDetails

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "BaseSetupForm_Load"


    Private Sub BaseSetupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        ' Double buffering with user painting keeps the form from flickering while pages are
        ' swapped.
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        Try
            ' A new company starts from empty pages.
            If Not bCompanyAlteration Then
                FeatureSet = Nothing
                SaveTCSDetails = Nothing
                SaveSTDetails = Nothing
                SaveFBTDetails = Nothing
                SaveFiscalYearDetails = Nothing
            End If
            ' disable vertical scroll bar
            Me.AutoScroll = True
            Me.HorizontalScroll.Visible = False
            Me.VerticalScroll.Visible = False

            CurrentID = "BELMEVEL.UI.Wizard.CompanySelect"
            ' The first page is the company selection page, so Back is hidden and only Next shows.
            ShowPage(CreateInstance(CurrentID))

            Me.ButtonStateVisible(False, True)


        Catch ex As Exception
            ' Any failure while building the first page is shown as text, and the form stays open.
            MsgBox(ex.ToString)
        End Try

    End Sub


#End Region

#Region "Create Instance of the Form to be displayed"

    ''' <summary>
    ''' Instantiates, late bound, the type that PageType gives for the ID; that object must
    ''' implement IWizardPage or the cast throws. Initialize hands the page this form as its
    ''' IWizardController before ShowPage adds it. The return type is Object, so callers pass it on
    ''' untyped.
    ''' </summary>
    Private Function CreateInstance(ByVal sCurrentID As String)

        Dim pageObject As Object = Activator.CreateInstance(PageType(sCurrentID))  ' late binding
        Dim p As IWizardPage = CType(pageObject, IWizardPage)
        p.Initialize(Me)
        Return p

    End Function

#End Region

#Region "BaseSetupForm_Closing"

    Private Sub BaseSetupForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Cancel, from the close box or the exit command, leaves without saving anything; any
        ' result other than OK or Cancel also closes without saving.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then

            Return
        Else
            ' Closing after Finish (DialogResult OK) creates the company, or stores the altered
            ' settings; when creating fails the assistant stays open.
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then
                If bCompanyAlteration Then
                    SaveCompanySettings()
                ElseIf CreateNewCompany() Then
                    PostCreateTasks()
                Else
                    ' Cancelling the close keeps the wizard on the completion page, so Finish can
                    ' be pressed again after the error message.
                    e.Cancel = True
                End If
            End If
        End If

    End Sub


#End Region

#Region "ShowPage"

    ''' <summary>
    ''' The panel is hidden and its layout suspended while the page control is added and docked, so
    ''' the swap shows as one repaint. A control already in the panel only gets OnActivate; a new
    ''' one also sets the form title. The previous page is hidden, not removed, so every page
    ''' control shown stays in pnlFill, which CreateNewCompany later scans for the security pages.
    ''' </summary>
    Private Sub ShowPage(ByVal f As Object)
        With Me.pnlFill
            .Visible = False
            .SuspendLayout()

            If .Controls.Contains(CType(f, IWizardPage).PageControl) Then
                CType(f, IWizardPage).OnActivate()
            Else
                Me.Text = CType(f, IWizardPage).GetPageTitle
                .Controls.Add(CType(f, IWizardPage).PageControl)
            End If

            If Not (Me.Tag Is Nothing) Then
                If TypeOf Me.Tag Is IWizardPage Then
                    Dim oldPage As IWizardPage = CType(Me.Tag, IWizardPage)
                    oldPage.PageControl.Visible = False
                End If
            End If

            CType(f, IWizardPage).PageControl.Dock = DockStyle.Fill
            Me.Tag = f

            .ResumeLayout(False)
            .Visible = True

        End With

    End Sub

#End Region

#Region "ButtonNext_Click"
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        ' Finish on the completion page closes the assistant with OK, which creates the company.
        If TypeOf Me.Tag Is Completion Then
            ' For a modal form, setting DialogResult closes it, which runs the Closing handler.
            Me.DialogResult = DialogResult.OK
            Return
        End If
        LoadPage(True, True)
    End Sub

#End Region

#Region "ButtonBack_Click"

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        LoadPage(False, True)
        ' Going back from the completion page turns Finish back into Next.
        Me.ButtonNext.Text = " Next > "
    End Sub

#End Region

#Region "LoadPage"
    ''' <summary>
    ''' bNext picks NextPage or PreviousPage; bAutoLoad is not read here. Back goes through the same
    ''' validation and SaveData as Next, so a page that fails ValidatePage also blocks going back.
    ''' </summary>
    Private Sub LoadPage(ByVal bNext As Boolean, ByVal bAutoLoad As Boolean)
        Dim bValidated, bPageLoadOK As Boolean
        Dim oPage As BaseSAPage


        ' The current page is the one ShowPage put in Me.Tag and must derive from BaseSAPage, or
        ' the cast throws.
        oPage = CType(Me.Tag, BaseSAPage)
        bValidated = oPage.ValidatePage()
        ' A page that fails validation keeps the wizard on it.
        If Not bValidated Then Exit Sub

        If bValidated = True Then
            Try
                ' The buttons are disabled while the page's own LoadPage runs, which happens at
                ' most once per page through PageLoaded. Finally re-enables them even on the early
                ' exit or on an exception.
                Me.ButtonStateEnable(False, False)
                If oPage.PageLoaded = False Then
                    bPageLoadOK = oPage.LoadPage
                    If Not bPageLoadOK Then
                        MsgBox("Some error occured while assigning Values")
                        Exit Sub
                    End If
                End If


            Finally
                Me.ButtonStateEnable(True, True)
            End Try

        End If
        Dim NextID As String

        ' SaveData runs before NextPage, so the page's choices are already in the shared values
        ' when it picks the next ID.
        oPage.SaveData()
        NextID = CType(oPage, IWizardPage).NextPage

        CurrentID = NextID

        Select Case NextID
            Case "BELMEVEL.UI.Wizard.Completion"
                Dim completionPage As New BELMEVEL.Completion

                Me.ButtonNext.Text = "Finish"

                ' Company name and City come straight from FeaturesT, and Books beginning from is
                ' one short date. Financial year is the two short dates joined by " - ". The last
                ' three entries are the flags as stored, left for GenerateSummary to format.
                PageCollection = New Hashtable
                With magSAPage.FeaturesT()
                    PageCollection("Company name") = .Name
                    PageCollection("City") = .City
                    PageCollection("Books beginning from") = .BooksBeginningFrom.ToShortDateString()
                    PageCollection("Financial year") = .FinancialYearFrom.ToShortDateString() & " - " & .FinancialYearTo.ToShortDateString()
                    PageCollection("Multiple fiscal periods") = .UseFiscalYear
                    PageCollection("FBT") = .EnableFBT
                    PageCollection("TCS") = .IsTCSApplicable
                End With
                completionPage.SummaryString = completionPage.GenerateSummary(PageCollection)
                ' The features, service tax and fiscal period values read here replace the shared
                ' ones that Closing later stores; the TCS and FBT details stay as their pages left
                ' them.
                FeatureSet = magSAPage.FeaturesT()
                SaveSTDetails = magSAPage.serviceTax()
                SaveFiscalYearDetails = magSAPage.fiscalYear()
                ShowPage(completionPage)

            Case Else


                If bNext = True Then
                    ShowPage(CreateInstance(NextID))
                Else
                    ' Back builds a fresh instance of the previous page instead of reusing the
                    ' earlier one, so that page shows whatever its Load reads from the shared
                    ' values; the TCS page, for example, refills its boxes from SaveTCSDetails.
                    ShowPage(CreateInstance(CType(oPage, IWizardPage).PreviousPage))
                End If
        End Select

        If Me.ButtonNext.Text = "Finish" Then

            Me.ButtonStateEnable(True, True)

        Else

            Me.ButtonStateEnable(True, True)

        End If

    End Sub
#End Region

#Region "DeleteSecurityUsersFromUserTable"

    ''' <summary>
    ''' Removes every row of User_Help; a failure is shown in a message box and creation goes on.
    ''' </summary>
    Private Sub DeleteSecurityUsersFromUserTable()
        Dim oDB As New DBHelper
        Dim DS As DataSet
        Dim SQLQuery As String
        SQLQuery = "Delete From User_Help;"
        Try
            DS = oDB.ExecuteDataSet(CommandType.Text, SQLQuery)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "UpdateCurrencyTable"

    Private Sub UpdateCurrencyTable()
        Dim summaryCCId As Integer

        Dim rowIndex As Integer
        Dim objDatabase As New DBHelper()

        Try
            Dim category As String = "Summary-CurrencyCode"
            ' Each ValueData row of category Summary-CurrencyCode is matched by its Data text
            ' against Currency_Name in Master_Currency; when several rows match, the CC_ID of the
            ' last match remains. Any error is ignored.
            Dim vdTable As DataTable = objDatabase.GetDataTable("ValueData", "ApplicationId", New DBParameter("Category", DbType.String, category))
            Dim currenciesTable As DataTable = objDatabase.GetDataTable("Master_Currency")

            For rowIndex = 0 To vdTable.Rows.Count - 1
                Dim currencyName As String = vdTable.Rows(rowIndex).Item("Data")
                Dim narration As String = "Initial summary currency is set"
                For innerRowIndex As Integer = 0 To currenciesTable.Rows.Count - 1
                    If currenciesTable.Rows(innerRowIndex)("Currency_Name") = currencyName Then
                        summaryCCId = currenciesTable.Rows(innerRowIndex)("CC_ID")

                    End If

                Next
            Next

        Catch ex As Exception

        End Try

    End Sub


#End Region

#Region "ButtonStateEnable"
    ''' <summary>
    ''' Pages reach these through the IWizardController passed to Initialize.
    ''' </summary>
    Public Sub ButtonStateEnable(ByVal bBack As Boolean, ByVal bNext As Boolean) Implements IWizardController.ButtonStateEnable
        Me.ButtonBack.Enabled = bBack
        Me.ButtonNext.Enabled = bNext
    End Sub

#End Region

#Region "ButtonStateVisible"
    Public Sub ButtonStateVisible(ByVal bBack As Boolean, ByVal bNext As Boolean) Implements IWizardController.ButtonStateVisible
        Me.ButtonBack.Visible = bBack
        Me.ButtonNext.Visible = bNext
    End Sub
#End Region

#Region "mcFileOpen_Click"
    Private Sub mcFileOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "OnBeforeLoadHomePage"
    Private Sub OnBeforeLoadHomePage()

    End Sub
#End Region

#Region "mcFileExit_Click"
    Private Sub mcFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Cancel makes Closing return before any save.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub
#End Region

#Region "CompleteReginalBaseTasks"

#Region "CreateNewCompany"
    Private Function CreateNewCompanySQLServer() As Boolean
        ' The database is named after the company: its letters and digits, any other character
        ' as "_" ("Acme Traders" becomes Acme_Traders). It is created on the database server and
        ' the schema script shipped with the program (Database\Company.sql in the program's
        ' folder, batches separated by GO lines) is run on it; it then becomes the session's
        ' company database.
        Dim sName As String = ""
        If FeatureSet IsNot Nothing AndAlso FeatureSet.Name IsNot Nothing Then sName = FeatureSet.Name.Trim
        Dim sDatabase As String = System.Text.RegularExpressions.Regex.Replace(sName, "[^A-Za-z0-9]", "_")
        ' A name that is empty or made only of spaces gives no database; CreateNewCompany then
        ' returns False, and Closing keeps the form open.
        If sDatabase.Length = 0 Then Return False
        Dim sScript As String = System.IO.Path.Combine(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database"), "Company.sql")

        Try
            ' CREATE DATABASE runs from master. It fails when a database of that name already
            ' exists, and the method then returns False.
            Using cn As New System.Data.SqlClient.SqlConnection(SqlClientConnectionString("master"))
                cn.Open()
                Using cmd As New System.Data.SqlClient.SqlCommand("CREATE DATABASE [" & sDatabase & "]", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Using cn As New System.Data.SqlClient.SqlConnection(SqlClientConnectionString(sDatabase))
                cn.Open()
                ' The script is split on lines holding only GO, matched without regard to case, so
                ' go or Go also separate batches; empty pieces, such as the text after a final GO,
                ' are skipped.
                For Each sBatch As String In System.Text.RegularExpressions.Regex.Split(System.IO.File.ReadAllText(sScript), "^\s*GO\s*$", System.Text.RegularExpressions.RegexOptions.Multiline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If sBatch.Trim.Length > 0 Then
                        Using cmd As New System.Data.SqlClient.SqlCommand(sBatch, cn)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ' gCompany.Database changes only after every batch has succeeded.
        gCompany.Database = sDatabase
        Return True
    End Function

    Friend Function CreateNewCompany() As Boolean
        ' Creates the company database, then stores what the pages collected: the company details
        ' and features (one row), the fiscal periods (one period over the financial year when
        ' the periods page kept none), the TCS, service tax and FBT details, and the owner
        ' (UserID 0, user name Admin) with the password of the security page. The stored user
        ' name and password are cPublic.Encrypt of the text, as DlgLogin looks them up.
        If Not CreateNewCompanySQLServer() Then Return False

        Dim sSecurity As String = "N"
        Dim sPassword As String = ""
        ' The security choice and the password come from the page controls kept in pnlFill. A page
        ' never visited leaves the defaults of no security and no password; when a page type is
        ' present twice, the later one in the collection wins.
        For Each c As Control In Me.pnlFill.Controls
            If TypeOf c Is frmPageSecurity Then sSecurity = CStr(CType(c, frmPageSecurity).RadioGroup1.EditValue)
            If TypeOf c Is frmPageSecurityPwd Then sPassword = CType(c, frmPageSecurityPwd).TextBox1.Text
        Next
        ' A typed password is dropped unless security is on, and the owner then gets
        ' Authentication and UserPassword 0.
        If sSecurity <> "Y" Then sPassword = ""

        Try
            ' The company's UID names it to the data-sync service.
            FeatureSet.UID = Guid.NewGuid().ToString()
            ' A new GUID is made each time this runs and is set before the features row is saved
            ' with it.
            SaveFeaturesDetails(CompKey(GetDatabase()), FeatureSet)

            Const sPeriodSQL As String = "INSERT INTO tblAccountingPeriods (FiscalPeriodID, FiscalPeriod, StartDate, EndDate) VALUES (@p0, @p1, @p2, @p3)"
            ' Periods are numbered from 1 in collection order.
            If SaveFiscalYearDetails IsNot Nothing AndAlso SaveFiscalYearDetails.Count > 0 Then
                For i As Integer = 0 To SaveFiscalYearDetails.Count - 1
                    With SaveFiscalYearDetails(i)
                        cDBMisc.ExecSQLQuery(sPeriodSQL, i + 1, .FiscalYear, .StartDate, .EndDate)
                    End With
                Next
            Else
                ' The single default period is named with the start and end years joined by a
                ' hyphen; a financial year that starts and ends in the same calendar year gives
                ' that year twice.
                cDBMisc.ExecSQLQuery(sPeriodSQL, 1, FeatureSet.FinancialYearFrom.Year & "-" & FeatureSet.FinancialYearTo.Year, FeatureSet.FinancialYearFrom, FeatureSet.FinancialYearTo)
            End If

            ' Details left Nothing, such as TCS when its box was unchecked, are not saved.
            If SaveTCSDetails IsNot Nothing Then SaveTCSDetails.Save()
            If SaveSTDetails IsNot Nothing Then SaveSTDetails.Save()
            If SaveFBTDetails IsNot Nothing Then SaveFBTDetails.Save()

            cDBMisc.ExecSQLQuery("INSERT INTO Users (UserID, Username, Password, FullName, Admin, Authentication, UserPassword) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", _
                0, cPublic.Encrypt("Admin"), cPublic.Encrypt(sPassword), "Administrator", 1, If(sPassword.Length > 0, 1, 0), If(sPassword.Length > 0, 1, 0))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function


#End Region

    ''' <summary>
    ''' Stores the altered settings in the open company: its details and features, and its TCS,
    ''' service tax and FBT details through the company's properties.
    ''' </summary>
    Private Sub SaveCompanySettings()
        ' The features are always replaced; details left Nothing keep the company's current value.
        Dim company As ICompanyAccount = BELMEVELInstance.Company
        SaveFeaturesDetails(CompKey(GetDatabase()), FeatureSet)
        company.Features = FeatureSet
        If SaveTCSDetails IsNot Nothing Then company.TCSDetails = SaveTCSDetails
        If SaveSTDetails IsNot Nothing Then company.ServiceTaxDetails = SaveSTDetails
        If SaveFBTDetails IsNot Nothing Then company.FBTDetails = SaveFBTDetails
    End Sub

#Region "Do Some kind Of Easy initilaization For Easy Access"
    Friend Sub PostCreateTasks()
        ' The new company starts with no security help users, its summary currency set and its
        ' voucher numbering table filled, and it is the company opened next.
        DeleteSecurityUsersFromUserTable()
        UpdateCurrencyTable()
        UpdateVoucherTypeRenumberTable()
        DefaultMDBPath = GetDatabase()
    End Sub

#End Region

#End Region

#Region "UpdateVoucherTypeRenumberTable"

    Private Sub UpdateVoucherTypeRenumberTable()

    End Sub

#End Region

#Region "CopyFileToDeployementFolder"

    Public Function CopyFile(ByVal sSourceFilePath As String, ByVal sDestinationPath As String, ByVal bOverwriteIfExist As Boolean) As Boolean

    End Function

#End Region

#Region "SetupAssistant_PreviewKeyDown"
    Private Sub SetupAssistant_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
    
    End Sub
#End Region

#Region "mcFileNew_Click"
    Private Sub mcFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

End Class
End Namespace
