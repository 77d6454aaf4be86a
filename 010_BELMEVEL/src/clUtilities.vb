' Gathers the program's shared helpers: Windows Installer and WinINet declarations, a splash form
' hosted on its own UI thread, a factory that opens MDI child windows after permission checks,
' settings classes kept through NiniHelper in per-name XML files, and a text command dispatcher.
' Commands enter through Navigate as "command?param&param", are split and routed to handlers for
' backup, restore, import and company, and those handlers reach WindowFactory and
' SQLExpressHelper. Which company is meant is shared through GetDatabase and DefaultMDBPath:
' backup works on the open database or falls back to the one Open Company would open, while
' restore, attach, sample and detach reassign DefaultMDBPath. Splasher's shared fields are filled
' by the splash thread, so Close and Status do nothing useful until ShowThread has run.
Imports Microsoft.Win32
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

''' <summary>
''' This class helps us query features/components using native methods from msi.dll.
''' </summary>
''' <remarks></remarks>
Public Class WIHelper

    ''' <summary>
    ''' Win32 success code, returned by the MSI functions declared below that return Integer.
    ''' </summary>
    Public Const ERROR_SUCCESS As Integer = 0

    ''' <summary>
    ''' Values returned by MsiQueryProductState and MsiQueryFeatureState and passed to
    ''' MsiConfigureFeature; the negative values report failures or lookup states, and 3 to 5 say
    ''' where an item is installed.
    ''' </summary>
    Public Enum MSI_INSTALLSTATE As Integer
        INSTALLSTATE_NOTUSED = -7
        INSTALLSTATE_BADCONFIG = -6
        INSTALLSTATE_INCOMPLETE = -5
        INSTALLSTATE_SOURCEABSENT = -4
        INSTALLSTATE_MOREDATA = -3
        INSTALLSTATE_INVALIDARG = -2
        INSTALLSTATE_UNKNOWN = -1
        INSTALLSTATE_BROKEN = 0
        INSTALLSTATE_ADVERTISED = 1
        ''' <summary>
        ''' Shares the value 1 with INSTALLSTATE_ADVERTISED, so a returned 1 cannot be told apart by
        ''' name, and ToString may show either one.
        ''' </summary>
        INSTALLSTATE_REMOVED = 1
        INSTALLSTATE_ABSENT = 2
        INSTALLSTATE_LOCAL = 3
        INSTALLSTATE_SOURCE = 4
        INSTALLSTATE_DEFAULT = 5
    End Enum

    ''' <summary>
    ''' Bit flags for MsiReinstallProduct that combine with Or, e.g. REINSTALLMODE_FILEMISSING Or
    ''' REINSTALLMODE_MACHINEDATA gives &amp;H82.
    ''' </summary>
    Public Enum MSI_REINSTALLMODE As Integer
        REINSTALLMODE_REPAIR = &H1
        REINSTALLMODE_FILEMISSING = &H2
        REINSTALLMODE_FILEOLDERVERSION = &H4
        REINSTALLMODE_FILEEQUALVERSION = &H8
        REINSTALLMODE_FILEEXACT = &H10
        REINSTALLMODE_FILEVERIFY = &H20
        REINSTALLMODE_FILEREPLACE = &H40
        REINSTALLMODE_MACHINEDATA = &H80
        REINSTALLMODE_USERDATA = &H100
        REINSTALLMODE_SHORTCUT = &H200
        REINSTALLMODE_PACKAGE = &H400
    End Enum

    Public Enum MSI_INSTALLMODE As Integer
        INSTALLMODE_NOSOURCERESOLUTION = -3
        INSTALLMODE_NODETECTION = -2
        INSTALLMODE_EXISTING = -1
        INSTALLMODE_DEFAULT = 0
    End Enum

    Public Sub New()
    End Sub

    Public Shared Function IsProductInstalled(ByVal pid As String) As Boolean
    End Function

    Public Shared Function IsFeatureInstalled(ByVal pid As String, ByVal fid As String) As Boolean
    End Function

    Public Shared Function DetectAndRepair(ByVal productCode As String) As Boolean
    End Function

    Public Shared Function GetFeatures(ByVal productCode As String) As System.Collections.Specialized.StringCollection
    End Function

    Public Shared Function ProvideComponent(ByVal productCode As String, ByVal featureName As String, ByVal compID As String) As String
    End Function

    Public Shared Function InstallFeature(ByVal pid As String, ByVal fid As String) As Boolean
    End Function

    Public Shared Function UninstallFeature(ByVal pid As String, ByVal fid As String) As Boolean
    End Function

    ''' <summary>
    ''' No CharSet is given, so these strings marshal as ANSI and, without ExactSpelling, the
    ''' runtime binds the ANSI entry points of msi.dll.
    ''' </summary>
    <DllImport("msi.dll")> _
    Private Shared Function MsiQueryFeatureState(ByVal szProduct As String, ByVal szFeature As String) As MSI_INSTALLSTATE
    End Function

    <DllImport("msi.dll")> _
    Private Shared Function MsiConfigureFeature(ByVal szProduct As String, ByVal szFeature As String, ByVal eInstallState As MSI_INSTALLSTATE) As Integer
    End Function

    <DllImport("msi.dll")> _
    Private Shared Function MsiQueryProductState(ByVal szProduct As String) As MSI_INSTALLSTATE
    End Function

    <DllImport("msi.dll")> _
    Private Shared Function MsiReinstallProduct(ByVal szProduct As String, ByVal dwReinstallMode As MSI_REINSTALLMODE) As Integer
    End Function

    ''' <summary>
    ''' Returns one feature per call by zero-based index, with the feature and its parent name
    ''' written to the two buffers; a caller steps the index from 0 until the result is no longer
    ''' ERROR_SUCCESS.
    ''' </summary>
    <DllImport("msi.dll")> _
    Private Shared Function MsiEnumFeatures(ByVal szProduct As String, ByVal iFeatureIndex As Integer, ByVal lpFeatureBuf As System.Text.StringBuilder, ByVal lpParentBuf As System.Text.StringBuilder) As Integer
    End Function

    <DllImport("msi.dll")> _
    Private Shared Function MsiProvideComponent(ByVal szProduct As String, ByVal szFeature As String, ByVal szComponent As String, ByVal dwInstallMode As MSI_REINSTALLMODE, ByVal lpPathBuf As System.Text.StringBuilder, ByRef pcchPathBuf As IntPtr) As Integer
    End Function

End Class

''' <summary>
''' This class wraps a Splash Window.  It hosts a form in a new thread so it can
''' run independantly.
''' </summary>
''' <remarks></remarks>
Friend Class Splasher

    ' Wrapped form (of the new thread).
    Private Shared MySplashForm As UI.frmSplash

    ''' <summary>
    ''' Our new thread.
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared MySplashThread As Threading.Thread

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Starts up a new Thread, hosting the form.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub ShowThread()
        ' Background, so the splash thread cannot keep the process alive if Close is never called;
        ' STA, because a Windows Forms message loop needs a single-threaded apartment.
        MySplashThread = New Threading.Thread(AddressOf Show)
        MySplashThread.IsBackground = True
        MySplashThread.SetApartmentState(Threading.ApartmentState.STA)
        MySplashThread.Start()
    End Sub

    ''' <summary>
    ''' Called from our Thread.  Holds showing the form.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Show()
        ' Runs on the splash thread, so the form, its handle and its message loop belong to that
        ' thread; Application.Run blocks until the form closes.
        MySplashForm = New UI.frmSplash
        Application.Run(MySplashForm)
    End Sub

    ''' <summary>
    ''' Kills our form and thread.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Close()
        ' If ShowThread never ran, or Close already ran, there is nothing to close.
        If MySplashThread Is Nothing Then Exit Sub
        ' Polls in 20 ms steps until the splash thread has built the form and its handle, because
        ' Invoke needs a handle; if the thread has already ended, there is nothing left to close.
        Do While MySplashForm Is Nothing OrElse Not MySplashForm.IsHandleCreated
            If Not MySplashThread.IsAlive Then Exit Sub
            Threading.Thread.Sleep(20)
        Loop
        ' The form may only be closed on the thread that owns it, so Invoke marshals Close there
        ' and waits; ending the form ends Application.Run, so the following Join returns. Close
        ' must be called from a thread other than the splash thread, since that thread cannot join
        ' itself.
        MySplashForm.Invoke(New MethodInvoker(AddressOf MySplashForm.Close))
        MySplashThread.Join()
        ' Clearing both fields lets a later ShowThread start a fresh splash and returns Status to
        ' its no-form behaviour.
        MySplashThread = Nothing
        MySplashForm = Nothing
    End Sub

    ''' <summary>
    ''' Displays the status on the wrapped form.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Property Status() As String
        Get
            ' Before the form exists or has a handle, the getter returns an empty string instead
            ' of waiting.
            If MySplashForm Is Nothing OrElse Not MySplashForm.IsHandleCreated Then Return ""
            ' The label is read on the splash thread through Invoke, and the boxed result is
            ' converted back with CStr.
            Return CStr(MySplashForm.Invoke(New Func(Of String)(Function() MySplashForm.UpdateLblStatus)))
        End Get
        Set(ByVal Value As String)
            ' A status set before the handle exists is dropped, not queued.
            If MySplashForm Is Nothing OrElse Not MySplashForm.IsHandleCreated Then Exit Property
            MySplashForm.Invoke(New MethodInvoker(Sub() MySplashForm.UpdateLblStatus = Value))
        End Set
    End Property

End Class

Friend Class WindowFactory

    Private Shared IsVoucherMode As Boolean

    Public Sub New()
    End Sub

    Friend Shared Sub LoadVoucherEntry(ByRef VoucherTypeName As String, ByRef VoucherTypeAbbr As String, ByRef VoucherTypeID As Integer, ByRef IsInvoice As Boolean, ByRef SortPosition As Integer, ByVal IsAccountingMode As Boolean, Optional ByVal useManufacturingExcise As Boolean = False, Optional ByVal userAbbr As [String] = "")
        ' Gets the primary kind name of the voucher type by joining VoucherType to
        ' tblPrimaryVoucherType on TypeOfVoucher, with VoucherTypeID as @p0.
        Dim kind As Object = New DBMisc().ExecuteQueryReturnField("SELECT p.Primary_VoucherType FROM VoucherType t INNER JOIN tblPrimaryVoucherType p ON p.PkPrimaryID = t.TypeOfVoucher WHERE t.VoucherType_Id = @p0", VoucherTypeID)
        ' No row or a NULL kind gives an empty name, which falls through to the general voucher
        ' form below.
        Dim kindName As String = If(kind Is Nothing OrElse IsDBNull(kind), String.Empty, CStr(kind))
        ' Picks a public field of VoucherType.Abbr by reflection, with spaces turned into
        ' underscores: "Stock Journal" looks up Stock_Journal. GetValue(Nothing) reads that field
        ' as a shared value.
        Dim abbrField As Reflection.FieldInfo = GetType(Global.BELMEVEL.VoucherType.Abbr).GetField(kindName.Replace(" ", "_"))
        ' VoucherTypeAbbr is ByRef, so the caller sees the new abbreviation; when no field
        ' matches, the caller's own abbreviation is kept and passed to the form.
        If abbrField IsNot Nothing Then VoucherTypeAbbr = CStr(abbrField.GetValue(Nothing))
        Dim frm As Form
        ' Three kinds have their own forms, which take the abbreviation and ID; every other kind,
        ' including the empty name, opens frmVoucher with just the ID.
        Select Case kindName
            Case "Stock Journal" : frm = New BELMEVEL.Transaction.frmStockJournal(VoucherTypeAbbr, VoucherTypeID)
            Case "Physical Stock" : frm = New BELMEVEL.Transaction.frmPhysicalStock(VoucherTypeAbbr, VoucherTypeID)
            Case "Manufacturing Journal" : frm = New BELMEVEL.Transaction.frmManufacturingJournal(VoucherTypeAbbr, VoucherTypeID)
            Case Else : frm = New BELMEVEL.Transaction.frmVoucher(VoucherTypeID, False)
        End Select
        ' The caller's type name becomes the title, and the form opens as a non-modal child of the
        ' main MDI window.
        frm.Text = VoucherTypeName
        frm.MdiParent = UI.MDIMain.DefInstance
        frm.Show()
    End Sub

    ''' <summary>The voucher windows that no voucher type's kind opens, as the vouchers gallery lists them.</summary>
    Friend Shared ReadOnly VoucherWindows As String() = {"POS Invoice", "Physical Stock Worksheet", "Process Journal", "Manufacturing Order", "Commission Journal", "Excise Payment", "Quick Payments", "Additional Cost of Purchase", "Recurring Vouchers"}

    ''' <summary>
    ''' Opens one of VoucherWindows in the main window, on the first voucher type of the kind it
    ''' enters (POS on sales, process journal on stock journal, manufacturing order on
    ''' manufacturing journal).
    ''' </summary>
    Friend Shared Sub LoadVoucherWindow(ByVal name As String)
        ' Lowest VoucherType_Id of a primary kind, or 0 when the kind has no voucher types,
        ' because ISNULL replaces the NULL that MIN gives on no rows.
        Dim firstOfKind As Func(Of Integer, Integer) = Function(k) CInt(New DBMisc().ExecuteQueryReturnField("SELECT ISNULL(MIN(VoucherType_Id), 0) FROM VoucherType WHERE TypeOfVoucher = @p0", k))
        Dim frm As Form = Nothing
        ' name must be one of VoucherWindows, since frm is only assigned in these cases.
        Select Case name
            ' POS, process journal and manufacturing order open on the first voucher type of
            ' sales, stock journal and manufacturing journal; e.g. if the sales types have IDs 4
            ' and 9, POS opens on 4.
            Case "POS Invoice" : frm = New BELMEVEL.Transaction.frmPOS(Global.BELMEVEL.VoucherType.Abbr.Sales, firstOfKind(CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Sales)))
            Case "Physical Stock Worksheet" : frm = New BELMEVEL.Transaction.frmPhysicalStockWorksheet()
            Case "Process Journal" : frm = New BELMEVEL.Transaction.frmProcessJournal(Global.BELMEVEL.VoucherType.Abbr.Stock_Journal, firstOfKind(CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Stock_Journal)))
            Case "Manufacturing Order" : frm = New BELMEVEL.Transaction.frmManufacturingProcessOrder(Global.BELMEVEL.VoucherType.Abbr.Manufacturing_Journal, firstOfKind(CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Manufacturing_Journal)), False)
            Case "Commission Journal" : frm = New BELMEVEL.Transaction.frmCommissionJournal("frmCommissionJournal")
            Case "Excise Payment" : frm = New BELMEVEL.Transaction.frmExcisePymtRcptNew(Global.BELMEVEL.VoucherType.Abbr.Payment, False)
            Case "Quick Payments" : frm = New BELMEVEL.Transaction.frmQuickPayments("frmQuickPayments")
            Case "Additional Cost of Purchase" : frm = New BELMEVEL.Transaction.frmAdditionalCostOfPurchase("frmAdditionalCostOfPurchase")
            Case "Recurring Vouchers" : frm = New BELMEVEL.Transaction.frmRecurr()
        End Select
        frm.MdiParent = UI.MDIMain.DefInstance
        frm.Show()
    End Sub

    Friend Shared Sub SetAppNormalAppShutDown()
    End Sub

    ''' <summary>
    ''' Shows the About box.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Sub ShowAboutBox()
        ' Shown modally; ShowDialog does not dispose the form on close, so Using does it.
        Using about As New UI.ProductInfoForm
            about.ShowDialog()
        End Using
    End Sub

    Friend Shared Sub ShowTransferClosingBalancesWizard()
    End Sub

    Friend Shared Sub ShowPickATask()
    End Sub

    ''' <summary>Opens the security profiles of the open company when the user may display them.</summary>
    Friend Shared Function ShowSecutiryProfiles() As Boolean
        ' A denied check returns False, unless an administrator grants the right in the
        ' access-denied dialog.
        If Not CanOpen(WID.Others.SecurityProfiles) Then Return False
        ' CanOpen lets everything through when no company is open, so this check is what stops the
        ' window in that case; a company that is not a CompanyAccount is refused too, because
        ' frmSecurityProfiles takes that type.
        Dim company As CompanyAccount = TryCast(If(BELMEVELInstance Is Nothing, Nothing, BELMEVELInstance.Company), CompanyAccount)
        If company Is Nothing Then Return False
        Dim f As New UI.frmSecurityProfiles(company) With {.MdiParent = UI.MDIMain.DefInstance}
        f.Show()
        Return True
    End Function

    ''' <summary>
    ''' Closes all tool windows, except the company info window.  It is used in 
    ''' backup action.
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Sub CloseWindows()
        For Each f As Form In UI.MDIMain.DefInstance.MdiChildren
            ' The home page stays open, and every other MDI child is asked to close.
            If Not TypeOf f Is UI.frmHomePage Then f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Asks with the backup dialog, then backs the company database up into the backup
    ''' location. True when a backup was written.
    ''' </summary>
    Friend Shared Function ShowBackupWindow() As Boolean
        ' The dialog is disposed before any window closes; anything but OK returns False with
        ' nothing changed.
        Using dlg As New UI.DlgBackup
            If dlg.ShowDialog() <> DialogResult.OK Then Return False
        End Using
        ' Windows close before the backup starts; if BackupCompany throws, they stay closed and
        ' the exception reaches the caller.
        CloseWindows()
        BackupCompany()
        Return True
    End Function

    ''' <summary>Backs the company database up into the backup location and notes when.</summary>
    Friend Shared Sub BackupCompany()
        ' Helper and connection are both disposed on leaving the block, even when Backup throws;
        ' the connection targets the open company database, the same one Backup is told to copy.
        Using helper As New SQLExpressHelper, cn As New System.Data.SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            helper.Connect(cn)
            ' The destination is the preference AutoBackupLocation, not
            ' BackupSettings.BackupLocation.
            helper.Backup(GetDatabase(), gocustompreferences.AutoBackupLocation)
        End Using
        ' The date is recorded only after Backup returns, so a failed backup leaves LastBackupDate
        ' and WasBackupTaken unchanged.
        Dim settings As New BackupSettings
        settings.LastBackupDate = Now
    End Sub

    Friend Shared Sub ShowTaskBasedHomePage()
    End Sub

    ''' <summary>
    ''' The setup assistant; altering, it opens over the open company's details, features and
    ''' TCS, service tax and FBT settings, and Finish stores them back.
    ''' </summary>
    Friend Shared Sub ShowSetupAssistant(Optional ByVal bAlter As Boolean = False)
        ' Company is read even when starting a new company, so BELMEVELInstance must be set in
        ' both modes.
        Dim company As ICompanyAccount = BELMEVELInstance.Company
        ' When altering, the company's current settings are passed in, cast to their concrete
        ' types; without bAlter the wizard starts empty.
        Using wizard As UI.Wizard.SetupAssistant = If(bAlter, New UI.Wizard.SetupAssistant(CType(company.Features, FeaturesType), CType(company.TCSDetails, TCSDetails), CType(company.ServiceTaxDetails, ServiceTaxDetails), CType(company.FBTDetails, FBTDetails), Nothing), New UI.Wizard.SetupAssistant)
            wizard.ShowDialog()
        End Using
    End Sub

    Friend Shared Sub ShowFeatures(Optional ByVal TabIndex As Integer = 0)
        CanOpen(WID.Others.Features)
    End Sub

    Friend Shared Sub ShowConfigure(Optional ByVal TabIndex As Integer = 0)
        CanOpen(WID.Others.Configuration)
    End Sub

    ''' <summary>
    ''' Tells the user that their rights do not let them use the option; True when an
    ''' administrator's password then gives the permission (Request Rights).
    ''' </summary>
    Friend Shared Function AccessDenied() As Boolean
        Using dlg As New UI.DlgAccessDenied
            ' Only OK counts as granted; cancelling or closing the dialog gives False.
            Return dlg.ShowDialog() = DialogResult.OK
        End Using
    End Function

    ''' <summary>
    ''' True when the open company's security lets the user display the window with that ID;
    ''' otherwise the access-denied dialog says so. Without a company everything is allowed.
    ''' </summary>
    Private Shared Function CanOpen(ByVal windowID As String) As Boolean
        Dim company As ICompanyAccount = If(BELMEVELInstance Is Nothing, Nothing, BELMEVELInstance.Company)
        ' OrElse skips GetSecurity when no company is open.
        If company Is Nothing OrElse company.GetSecurity(windowID).AllowDisplay Then Return True
        ' A denial still returns True if the access-denied dialog ends with OK.
        Return AccessDenied()
    End Function

End Class

Friend Class AppStartupMode
    Inherits NiniHelper

    Public Sub New()
        ' Settings live in AppStartupMode.xml in the data folder, which ConfigFile creates empty
        ' if it is missing.
        MyBase.New(ConfigFile("AppStartupMode"))
    End Sub

    Public Sub Startup()
    End Sub

    Public Sub Shutdown()
    End Sub

End Class

Friend Class BackupSettings
    Inherits NiniHelper

    Public Sub New()
        MyBase.New(ConfigFile("BackupSettings"))
        ConfigName = "BackupSettings"
        ' Registers defaults of one day between backups and a Backup folder under the program's
        ' data path.
        AddDefault("BackupInterval", 1)
        AddDefault("BackupLocation", System.IO.Path.Combine(GetApplicationDataPath(), "Backup"))
    End Sub

    Public Property LastBackupDate() As DateTime
        Get
            ' A missing value reads as DateTime.MinValue, which WasBackupTaken takes to mean
            ' never.
            Dim value As Object = sSetting("LastBackupDate")
            Return If(value Is Nothing, DateTime.MinValue, DateTime.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture))
        End Get
        Set(ByVal Value As DateTime)
            ' Stored in the sortable "s" form (year-month-dayThour:minute:second), which the
            ' getter parses with the invariant culture, so regional settings cannot break the
            ' round trip; fractions of a second are lost.
            sSetting("LastBackupDate") = Value.ToString("s")
        End Set
    End Property

    Public Function WasBackupTaken() As Boolean
        ' True once any date has been stored, since MinValue stands for none.
        Return LastBackupDate > DateTime.MinValue
    End Function

    Public Property BackupLocation() As String
        Get
            Return CStr(sSetting("BackupLocation"))
        End Get
        Set(ByVal Value As String)
            sSetting("BackupLocation") = Value
        End Set
    End Property

    Public Property ShowBackupWizardWelcomePage() As Boolean
        Get
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ShowRestoreWizardWelcomePage() As Boolean
        Get
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property AutoBackup() As Boolean
        Get
            ' Stored as Boolean.ToString text; a missing or unrecognised value reads as False.
            Return String.Equals(CStr(sSetting("AutoBackup")), "True", StringComparison.OrdinalIgnoreCase)
        End Get
        Set(ByVal Value As Boolean)
            sSetting("AutoBackup") = Value.ToString()
        End Set
    End Property

    ''' <summary>The days between two automatic backups.</summary>
    Public Property BackupInterval() As Integer
        Get
            ' CInt converts whatever is stored: the registered default of 1 or an integer set
            ' below.
            Return CInt(sSetting("BackupInterval"))
        End Get
        Set(ByVal Value As Integer)
            sSetting("BackupInterval") = Value
        End Set
    End Property

End Class

Namespace My

    ''' <summary>
    ''' This class is a wrapper to connect application with TPPNET help.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Help

        Public Sub New()
        End Sub

        Public Shared Sub ShowHelpForActiveWindow()
        End Sub

        Public Shared Sub ShowTopic(ByVal topic As String)
        End Sub

        Public Shared Sub SearchTopic(ByVal topic As String)
        End Sub

        Public Shared Sub ShowHelpFromWindowID(ByVal id As String)
        End Sub

    End Class

End Namespace

Namespace Net

    Friend Class InternetGetConnectedState

        ''' <summary>
        ''' Bit flags that InternetGetConnectedState writes into dwFlags; test them with And, e.g. a
        ''' result of 66 holds LAN (2) and CONFIGURED (64).
        ''' </summary>
        Public Const INTERNET_CONNECTION_MODEM As Long = 1
        Public Const INTERNET_CONNECTION_LAN As Long = 2
        Public Const INTERNET_CONNECTION_PROXY As Long = 4
        Public Const INTERNET_CONNECTION_MODEM_BUSY As Long = 8
        Public Const INTERNET_RAS_INSTALLED As Long = 16
        Public Const INTERNET_CONNECTION_OFFLINE As Long = 32
        Public Const INTERNET_CONNECTION_CONFIGURED As Long = 64

        ''' <summary>
        ''' WinINet call that returns nonzero when a connection exists and fills dwFlags with the
        ''' flags above; dwReserved must be 0. ExactSpelling binds the name exactly as given,
        ''' without trying an A or W suffix.
        ''' </summary>
        <DllImport("wininet", EntryPoint:="InternetGetConnectedState", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function InternetGetConnectedState(ByRef dwFlags As Integer, ByVal dwReserved As Integer) As Integer
        End Function

        Public Sub New()
        End Sub

        Public Function IsNetConnectViaLAN() As Boolean
        End Function

        Public Function IsNetConnectViaModem() As Boolean
        End Function

        Public Function IsNetConnectViaProxy() As Boolean
        End Function

        Public Function IsNetConnectOnline() As Boolean
        End Function

        Public Function IsNetRASInstalled() As Boolean
        End Function

        Public Function GetNetConnectString() As String
        End Function

    End Class

End Namespace

Friend Module Globals
    Public Tasks As ScheduledTasks
    Public ApplicationPath As String
    Public HomePage As BELMEVEL.UI.frmHomePage
    Public HelpPane As BELMEVEL.UI.TaskPane.frmHelpDLG

    Friend Sub ResetSkin()
    End Sub

    Public Function GetResPath(ByVal resName As String) As String
        ' Builds a path under Resources beside the executable; the file does not have to exist.
        Return System.IO.Path.Combine(Application.StartupPath, "Resources", resName)
    End Function

    ''' <summary>
    ''' The settings file of that name in the program's data folder, created empty the first time.
    ''' </summary>
    Friend Function ConfigFile(ByVal name As String) As String
        ' e.g. the name "BackupSettings" gives BackupSettings.xml in the application data folder.
        Dim path As String = System.IO.Path.Combine(GetApplicationDataPath(), name & ".xml")
        ' A new file gets an empty Nini root element so NiniHelper can load it, and an existing
        ' file is never overwritten; the folder must already exist, because WriteAllText does not
        ' create folders.
        If Not System.IO.File.Exists(path) Then System.IO.File.WriteAllText(path, "<Nini></Nini>")
        Return path
    End Function
End Module


Module modEventHandlers

    Friend Sub NavigateToURL(ByVal URL As String)
    End Sub

    Friend Sub CloseAllChildWindows()
    End Sub

    Friend Sub CloseAllChildWindows(ByVal key As Integer)
    End Sub

    Private Sub SetMainWindowTitle()
    End Sub

    Public Sub CompanyCol_AfterCompanyShutDown(ByVal key As Integer)
    End Sub

    Public Sub CompanyCol_LoadHomePage()
    End Sub

    Public Sub CompanyCol_ShowHelp()
    End Sub

    Public Sub CompanyCol_UpdateActiveForm()
    End Sub

    Public Function Navigate(ByVal sURL As String) As Object
        ' command?param&param
        If String.IsNullOrEmpty(sURL) Then Return Nothing
        ' Splits only at the first '?': "company?attach" gives the command "company" with
        ' parameters {"attach"}, and "a?x&y" gives {"x", "y"}.
        Dim i As Integer = sURL.IndexOf("?"c)
        ' Without a '?', the parameter array holds one empty string, so handlers can always read
        ' sParams(0).
        If i < 0 Then Return Navigate(sURL, New String() {""})
        Return Navigate(sURL.Substring(0, i), sURL.Substring(i + 1).Split("&"c))
    End Function

    Private Function OpenCommand(ByRef shouldReturn As Boolean) As Object
    End Function

    ''' <summary>Backs up the open company, or the one Open Company opens.</summary>
    Private Sub BackupCommand()
        ' With no database open, falls back to the company Open Company would open, by setting
        ' gCompany.Database.
        If GetDatabase() = "" Then gCompany.Database = CompanyDatabaseName(DefaultMDBPath)
        If GetDatabase() = "" Then
            MessageBox.Show("There is no company to back up.", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf WindowFactory.ShowBackupWindow() Then
            ' Names AutoBackupLocation, the same folder BackupCompany writes to.
            MessageBox.Show("The company " & GetDatabase() & " was backed up to " & gocustompreferences.AutoBackupLocation & ".", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Restores a backup (SQLExpressHelper.Backup names it "database - date.bak") into its company
    ''' database, which becomes the company Open Company opens.
    ''' </summary>
    Private Sub RestoreCommand()
        Using dlg As New OpenFileDialog With {.Title = "Restore Backup", .Filter = "Backup files (*.bak)|*.bak|All files (*.*)|*.*", .InitialDirectory = gocustompreferences.AutoBackupLocation}
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' Removes a trailing " - digits" suffix from the file name: "Books - 0512.bak" gives
            ' the database name "Books", and a name without the suffix is used whole.
            Dim name As String = System.Text.RegularExpressions.Regex.Replace(System.IO.Path.GetFileNameWithoutExtension(dlg.FileName), " - \d*$", "")
            Using helper As New SQLExpressHelper
                ' Connects to master, not to the database being restored.
                helper.Connect(New System.Data.SqlClient.SqlConnection(SqlClientConnectionString("master")))
                helper.Restore(dlg.FileName, name)
            End Using
            ' Reached only if Restore did not throw; the restored database becomes the one Open
            ' Company opens.
            DefaultMDBPath = name
            MessageBox.Show("The company " & name & " was restored from " & dlg.FileName & ".", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

    ''' <summary>Starts the import bridge (BELMEVEL.Bridge.exe beside the program).</summary>
    Private Sub ImportCommand()
        Process.Start(New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, "BELMEVEL.Bridge.exe")) With {.UseShellExecute = False})
    End Sub

    ''' <summary>
    ''' company?sample opens the sample company, made the first time by the setup assistant's own
    ''' steps; company?attach attaches a database file to the server and company?detach detaches
    ''' the company Open Company opens. A company attached or made becomes the one Open Company
    ''' opens.
    ''' </summary>
    Private Function CompanyCommand(ByVal sParams() As String, ByRef shouldReturn As Boolean) As Object
        ' The parameter is matched case-insensitively; an unknown value does nothing and returns
        ' Nothing.
        Select Case sParams(0).ToLowerInvariant()
            Case "sample"
                Const SampleDatabase As String = "Sample_Company"
                ' Counts databases named Sample_Company in the server catalogue; the sample is
                ' created only when the count is 0.
                Using cn As New System.Data.SqlClient.SqlConnection(SqlClientConnectionString("master")), cmd As New System.Data.SqlClient.SqlCommand("SELECT COUNT(*) FROM master..sysdatabases WHERE name = @name", cn)
                    cmd.Parameters.AddWithValue("@name", SampleDatabase)
                    cn.Open()
                    If CInt(cmd.ExecuteScalar()) = 0 Then
                        ' The sample starts from features named "Sample Company", with its
                        ' financial year and books beginning taken from gFromDate and gToDate.
                        Using wizard As New UI.Wizard.SetupAssistant(New FeaturesType With {.Name = "Sample Company", .FinancialYearFrom = gFromDate, .FinancialYearTo = gToDate, .BooksBeginningFrom = gFromDate}, Nothing, Nothing, Nothing, Nothing)
                            ' If creation fails, the method returns before DefaultMDBPath changes,
                            ' so Open Company keeps its previous target.
                            If Not wizard.CreateNewCompany() Then Return Nothing
                            wizard.PostCreateTasks()
                        End Using
                    End If
                End Using
                ' Reached for an existing sample or a newly made one.
                DefaultMDBPath = SampleDatabase
                Call New ScreenItem With {.Handler = "MDIMain", .Type = GetType(UI.MDIMain)}.CloseEx()
            Case "attach"
                Using dlg As New OpenFileDialog With {.Title = "Attach Database", .Filter = "Database files (*.mdf)|*.mdf|All files (*.*)|*.*"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
                    ' A database's files are name_Data.mdf and name_Log.ldf: AttachDatabase takes name.mdf.
                    Dim file As String = System.Text.RegularExpressions.Regex.Replace(dlg.FileName, "_Data\.mdf$", ".mdf", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                    ' e.g. a chosen Books_Data.mdf gives the file Books.mdf and the database name
                    ' Books; other .mdf files keep their own names.
                    Dim name As String = System.IO.Path.GetFileNameWithoutExtension(file)
                    Using helper As New SQLExpressHelper
                        helper.AttachDatabase(name, file)
                    End Using
                    ' The attached database becomes the default only when AttachDatabase did not
                    ' throw.
                    DefaultMDBPath = name
                    MessageBox.Show("The company database " & name & " was attached.", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            Case "detach"
                ' The company to detach is the Open Company default, which is not necessarily the
                ' company open now.
                Dim name As String = CompanyDatabaseName(DefaultMDBPath)
                If name = "" Then MessageBox.Show("There is no company to detach.", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' OrElse keeps the confirmation from showing when there is no company; any answer
                ' but Yes leaves the database attached.
                If name = "" OrElse MessageBox.Show("Detach the company database " & name & " from the server?", CCaptionTPlusPlus, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return Nothing
                Dim folder As String
                Using helper As New SQLExpressHelper
                    ' DetachDatabase returns the folder that holds the detached files, which the
                    ' message quotes.
                    folder = helper.DetachDatabase(name)
                End Using
                ' Cleared so Open Company no longer targets the detached database.
                DefaultMDBPath = ""
                MessageBox.Show("The company database " & name & " was detached; its files stay in " & folder & ".", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        Return Nothing
    End Function

    Private Function ReportsCommand(ByVal sURL As String, ByRef shouldReturn As Boolean) As Object
    End Function

    Private Sub VouchersCommand(ByVal sParams() As String)
    End Sub

    Private Function Navigate(ByVal sURL As String, ByVal sParams() As String) As Object
        Dim shouldReturn As Boolean
        ' Commands match case-insensitively; only "company" returns a handler's result, and the
        ' other commands, like unknown ones, return Nothing.
        Select Case sURL.ToLowerInvariant()
            Case "backup" : BackupCommand()
            Case "restore" : RestoreCommand()
            Case "import" : ImportCommand()
            Case "company" : Return CompanyCommand(sParams, shouldReturn)
        End Select
        Return Nothing
    End Function

End Module
