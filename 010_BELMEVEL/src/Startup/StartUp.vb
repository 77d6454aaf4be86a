Imports System.Threading

''' <summary>
''' The program's start: splash, the start screen (open or create a company), the setup
''' assistant for a new company, the company opened and its user logged in, then the main
''' window.
''' </summary>
Friend Module StartUp
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' The program's log file, beside its settings (Email Log File sends it).
        Dim logFile As New log4net.Appender.FileAppender With {.File = System.IO.Path.Combine(GetApplicationDataPath(), "BELMEVEL.log"), .Layout = New log4net.Layout.PatternLayout("%date %-5level %logger - %message%newline%exception"), .LockingModel = New log4net.Appender.FileAppender.MinimalLock}
        logFile.ActivateOptions()
        log4net.Config.BasicConfigurator.Configure(logFile)
        LogManager.Log = log4net.LogManager.GetLogger("BELMEVEL")

        Splasher.ShowThread()
        Splasher.Status = "Starting..."
        Dim mode As New AppStartupMode
        mode.Startup()
        Dim companies As New CompanyCollection
        BELMEVELApplication = TPlusPlusApplication.GetInstance()
        BELMEVELInstance = New TPlusPlusInstance(companies)
        Thread.Sleep(800)
        Splasher.Close()

        Do
            ' File > New and File > Open of the main window choose the next screen themselves.
            If StartUpWizard.NextScreen Is Nothing OrElse StartUpWizard.NextScreen.Type Is GetType(UI.frmPickATask) Then
                StartUpWizard.NextScreen = Nothing
                Using pick As New UI.frmPickATask
                    StartUpWizard.CurrentScreen = pick
                    pick.ShowDialog()
                End Using
            End If
            Dim nextScreen As ScreenItem = StartUpWizard.NextScreen
            StartUpWizard.NextScreen = Nothing
            If nextScreen Is Nothing Then Exit Do

            If nextScreen.Type Is GetType(UI.frmNMTaskWiz) Then
                Using wizard As New UI.frmNMTaskWiz
                    If wizard.ShowDialog() <> DialogResult.OK Then Continue Do
                End Using
            End If

            Dim opened As eOpenCompanyResult = companies.OpenCompany()
            If opened = eOpenCompanyResult.eOCR_MISSING_PATH Then MessageBox.Show("There is no company to open.", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If opened <> eOpenCompanyResult.eOCR_OPENED Then Continue Do
            Using login As New UI.DlgLogin
                If login.ShowDialog() <> DialogResult.OK Then
                    companies.ShutDown(companies.ActiveCompany, True)
                    Continue Do
                End If
            End Using

            Dim main As UI.MDIMain = UI.MDIMain.DefInstance
            TPPUI.MDIForm = main
            main.LoadScheduledTasks()
            Events.NotifyLogon()
            Application.Run(main)
            If StartUpWizard.NextScreen Is Nothing Then Exit Do
        Loop
        mode.Shutdown()
    End Sub
End Module
