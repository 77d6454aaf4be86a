' A wizard form that either exports a working database (two pages) or imports master and export
' files into a company database (three pages). Choosing optExport rebuilds the page list with
' frmWizard_Creation, and choosing optImport does the same through Frmwizard_Import, which adds a
' third page. GoToStep, NextStep and PreviousStep then move currentStep through that list and
' switch Frame1 to Frame3. Next and Back act only while the working file exptop.mdb in FileName
' exists. Reaching step 3 in import mode runs ImportFile, which hands the chosen paths and year
' start to ImportBridge. Closing deletes the working file and may launch the setup program.
Imports System.IO

Partial Public Class frmWizard
    Inherits DevExpress.XtraEditors.XtraForm
    Private skinName As String
    ''' <summary>
    ''' Created anew on every Load; cmdNext_Click declares a local of the same name and type, which
    ''' hides this field inside that method.
    ''' </summary>
    Private serverSettings As SQLServerSettings
#Region "Declarations"
    '---------------------------------------------------
	Public FileName As String
    ''' <summary>
    ''' Tip balloon used by the Help button and by Notify; it stays Nothing if its construction
    ''' fails in Load.
    ''' </summary>
    Private balloon As BalloonCS.BalloonHelp
    '-- Page numbers are important as they control the order in which pages are displayed.
    '   These numbers are not actual like 1,n but arbitrary numbers...so make the spacing big
    Private WizardPageSequence As ArrayList
    ''' <summary>
    ''' 1-based, so step n reads item n - 1 of WizardPageSequence.
    ''' </summary>
    Private currentStep As Integer  ' The current step as the wizard is updated.
    Private isSql As Boolean
#End Region
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#Region "Event Handlers"
    '---------------------------------------------------
    Private Sub frmWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Returning here on a Windows shutdown skips the file removal, the setup launch and the
        ' run-state change.
        If e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        ' Removes the working database that Load pointed FileName at; File.Delete does nothing
        ' when the file is missing.
        File.Delete(IO.Path.Combine(Globals.WorkingDirectory, "exptop.mdb"))

        ' When conversion into multi-user was requested, the setup program starts from the
        ' application folder and Shell returns without waiting for it.
        If bConvertIntoMulti = True Then
            Shell(IO.Path.Combine(Globals.AppDirectory, "BridgeSetup.exe"), AppWinStyle.NormalFocus)
        End If

        ' WorkingDirectory is joined by plain concatenation here, so it must end in a separator
        ' for this check to find Bridge.exe; without Bridge.exe the run state becomes Exiting.
        If File.Exists(WorkingDirectory & "Bridge.exe") = False Then
            RunState = Studio_RunState.Exiting
        End If
    End Sub
    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixed on every load; Next, Back and GoToStep test this file's existence before allowing
        ' navigation.
        Me.FileName = IO.Path.Combine(Globals.WorkingDirectory, "exptop.mdb")
        Globals.ConversionFileName = IO.Path.Combine(Globals.WorkingDirectory, "conversion.mdb")
        serverSettings = New SQLServerSettings()
        Skinning(Me)
        ' A failure here is only reported so the form still opens, but the Help button and Notify
        ' both rely on balloon.
        Try
            balloon = New BalloonCS.BalloonHelp("Valvivex Tips")
        Catch ex As Exception
            Error_Msg(ex)
        End Try
        ' Starts in export mode: two pages, step 1 shown.
        frmwizard_Creation()
    End Sub
    ''' <summary>
    ''' End stops the whole program at once, so no further close handling runs.
    ''' </summary>
    Private Sub frmWizard_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        End
    End Sub
    ''' <summary>
    ''' Fills txtMaster with the master data file. When SQLSettings() is False, the dialog opens
    ''' read-only on DataBasePath and its DatabaseFile is copied back unless empty. Otherwise the
    ''' dialog's source-name box is seeded from txtMaster and read back unless blank. An empty
    ''' result leaves txtMaster unchanged.
    ''' </summary>
    Private Sub ButtonOfficeXP22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOfficeXP22.Click
        Dim importDialog As New frmImportFile
        If SQLSettings() = False Then
            importDialog.ReadOnly = True
            importDialog.DatabaseFile = Me.txtMaster.Text
            ' A trailing backslash is added once, so C:\Data becomes C:\Data\ while C:\Data\ stays
            ' as it is.
            If Not Strings.Right(DataBasePath, 1) = "\" Then
                DataBasePath = DataBasePath & "\"
            End If
            importDialog.FilePath = DataBasePath
            importDialog.ShowDialog()
            If Not importDialog.DatabaseFile = String.Empty Then
                Me.txtMaster.Text = importDialog.DatabaseFile
            End If
        Else
            importDialog.txtSourceFileName.Text = Me.txtMaster.Text
            importDialog.ShowDialog()
            If Not importDialog.txtSourceFileName.Text = "" Then
                Me.txtMaster.Text = importDialog.txtSourceFileName.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as the master picker above, but reads and fills txtDataFileName, the export file.
    ''' </summary>
    Private Sub ButtonOfficeXP21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOfficeXP21.Click
        Dim importDialog As New frmImportFile
        If SQLSettings() = False Then
            importDialog.ReadOnly = True
            importDialog.DatabaseFile = Me.txtDataFileName.Text
            If Not Strings.Right(DataBasePath, 1) = "\" Then
                DataBasePath = DataBasePath & "\"
            End If
            importDialog.FilePath = DataBasePath
            importDialog.ShowDialog()
            If Not importDialog.DatabaseFile = String.Empty Then
                Me.txtDataFileName.Text = importDialog.DatabaseFile
            End If
        Else
            importDialog.txtSourceFileName.Text = Me.txtDataFileName.Text
            importDialog.ShowDialog()
            If Not importDialog.txtSourceFileName.Text = "" Then
                Me.txtDataFileName.Text = importDialog.txtSourceFileName.Text
            End If
        End If
    End Sub
    Private Sub optExport_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optExport.CheckedChanged
        ' CheckedChanged also fires on the option being unchecked, so only the newly checked one
        ' rebuilds the wizard.
        If optExport.Checked Then
            frmWizard_Creation()
        End If
    End Sub
    Private Sub optImport_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optImport.CheckedChanged
        If optImport.Checked Then
            ' Rebuilds the export pages and step 1, then adds the third update page and shows the
            ' year-start date.
            Frmwizard_Import()
        End If
    End Sub
    Private Sub cmdFilePath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFilePath.Click
        ' The dialog result is not tested: the text box takes cdc.FileName as it stands after the
        ' dialog closes.
        cdc.Filter = "Exported Database Files (*.xml,*.ref,*.mdb)|*.xml; *.ref; *.mdb"
        cdc.ShowDialog()
        Me.txtDataFileName.Text = cdc.FileName
    End Sub
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim bIsMaster As Boolean = False

        ' Steps back only while the working file exists; bIsMaster does not affect the outcome.
        If IO.File.Exists(Me.FileName) Then

            If optExport.Checked Then
                PreviousStep()

                bIsMaster = True
            Else
                PreviousStep()
            End If
        End If
        ' In export mode Back's state is set again after PreviousStep, keyed on whether Frame1
        ' (step 1) is showing rather than on currentStep.
        If optExport.Checked = True Then
            If Frame1.Visible = True Then
                bIsMaster = True
                cmdBack.Enabled = False
            Else
                bIsMaster = True
                cmdBack.Enabled = True
            End If
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        ' Without the working file the click does nothing, and the same test also disables Next in
        ' GoToStep.
        If File.Exists(Me.FileName) = True Then
            Dim serverSettings As SQLServerSettings = New SQLServerSettings()
            If optExport.Checked = True Then
                NextStep()
            Else
                NextStep()
                ' The last import page (step 3) is the update itself.
                If currentStep = 3 Then ImportFile()
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub Picture1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
        Picture1.BackColor = Color.White
        ' The gradient spans Panel1's bounds from light steel blue to the skin colour and fills a
        ' strip Me.Width wide and 1000 high; the form caption is then drawn at (9, 18) in the
        ' question label's font.
        Dim Brush1 As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(Panel1.Bounds, Color.LightSteelBlue, EnterSkinColor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

        Dim g As Graphics = e.Graphics
        g.FillRectangle(Brush1, New Rectangle(0, 0, Me.Width, 1000))
        e.Graphics.DrawString(Me.Text, Me.lblQuestion.Font, Brushes.DarkBlue, 9, 18)
    End Sub
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Panel1.BackColor = Color.White
    End Sub
    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        ' Step 1 and step 2 describe the file choices, step 3 the update, and any other value
        ' gives a general hint.
        Select Case currentStep
            Case 1
                balloon.ShowHelp("Browse the exports files in the Bridge Folder directory.", Me.ButtonHelp, "Help")
            Case 2
                balloon.ShowHelp("Browse the Master Data in the Bridge Foldr directory;Browse the Exported data file if any import/export operations were performed on the original master data", Me.ButtonHelp, "Help")
            Case 3
                balloon.ShowHelp("The Bridge is updating the Database", Me.ButtonHelp, "Help")
            Case Else
                balloon.ShowHelp("Click here for more details of updates", Me.ButtonHelp, "Help")
        End Select
    End Sub
#End Region
#Region "Miscellaneous methods"
    '---------------------------------------------------
    Private Sub AfterUpdate()
        Dim mReplaceFile As String
        Me.lblDescription.Visible = False
        ' Progress moves through 25, 50 and 100; GoToStep checks for 100 when setting its first
        ' button states.
        Me.PrgBar.Value = 25
        ' Both version prefixes do the same thing: the named file is copied to exptop.mdb only
        ' when Dir finds no exptop.mdb in the working folder.
        Select Case Strings.Left(mReplaceFile, 4)
            Case "VC96", "VC00" 'Access 95, Access 97
                If Not CBool(InStr(Dir(WorkingDirectory & "exptop.mdb"), "exptop.mdb")) Then FileCopy(WorkingDirectory & Filename, WorkingDirectory & "exptop.mdb")
            Case "VC2K" 'Access 2000, Access 2002
                If Not CBool(InStr(Dir(WorkingDirectory & "exptop.mdb"), "exptop.mdb")) Then FileCopy(WorkingDirectory & Filename, WorkingDirectory & "exptop.mdb")
        End Select
        Me.PrgBar.Value = 50
        MsgBox("Update completed.", MsgBoxStyle.OkOnly, "Conversion")
        Me.lblUpdateWhat.Text = "The DataBase is updated"
        Me.PrgBar.Value = 100
        Me.cmdBack.Enabled = False
        Me.cmdNext.Enabled = False
    End Sub
    Private Sub CreateFileForMultiUser()
        Me.lblDescription.Visible = False
        ' Compacts the database at WorkingDirectory & Filename back onto the same path, starting
        ' from the database that mCheckDb returns.
        Compact(mCheckDb(WorkingDirectory & Filename), WorkingDirectory & Filename, , True)
    End Sub
#End Region
#Region "Export related Methods"
    '---------------------------------------------------
    Private Sub ExportFile()
        ' Filename and FileName are one field, since VB names ignore case, and this prefixing
        ' changes the path that Next, Back and GoToStep test for existence from here on.
        FileName = WorkingDirectory & FileName

        If File.Exists(FileName) Then
            ' An existing file at that path is deleted before the export structure is rebuilt.
            Kill(FileName)
        End If
        Dim cnReject As ADODB.Connection = New ADODB.Connection
        ExportDatabaseStructure()

        Me.PrgBar.Value = 60

        'NOTE: Always start with the master
        Filename = txtMaster.Text

        ' From here Filename names the master; for example, C:\Bridge\ with master.mdb gives
        ' C:\Bridge\master.mdb.
        Filename = WorkingDirectory & Filename
        '---------------------------
        ' Get the source file name.
        '---------------------------
        Dim masterDb As Object

        ' Errors are suppressed only around opening the master; on a failure a message is shown,
        ' the error is cleared and the export stops.
        On Error Resume Next
        masterDb = OpenDatabase(Filename)
        If Err.Number <> 0 Then
            masterDb.Close()
            MsgBox("Unable to open the master since an error was raised while accessing it", MsgBoxStyle.Information, "Check master data")
            Err.Clear()
            Exit Sub
        End If
        ' Normal error handling resumes, so later failures raise exceptions.
        On Error GoTo 0
        Me.PrgBar.Value = 70
        Me.lblDescription.Visible = False
        ' The master is backed up before any compacting writes to it.
        BackupExportFile(Filename)

        ' During a multi-user conversion the compact steps are skipped, and only the wizard reset
        ' and the completion message follow.
        If bConvertIntoMulti = False Then
            ' if data file is also not present give a warning and say that files are compatible.

            masterDb = OpenDatabase(Filename)


            ' Get the export file name
            If txtDataFileName.Text.Trim.Length = 0 Then
                ' With no export file named, only the master is compacted onto its own path before
                ' it is closed.
                Compact(masterDb, Filename,)
                ' So close the database
                masterDb.Close()
            Else
                ' An export file is processed only when the master's Company table has exactly 16
                ' fields; otherwise the export ends without a message or the completion steps.
                If Not masterDb.TableDefs("Company").Fields.Count = 16 Then ' For export to other ERP
                    masterDb.Close()
                    Exit Sub
                End If
                Filename = txtDataFileName.Text
                Filename = WorkingDirectory & Filename


                ' A leftover ExpData.mdb in the working folder is removed first.
                If File.Exists(WorkingDirectory & "ExpData.mdb") Then
                    Kill(WorkingDirectory & "ExpData.mdb")
                End If

                ' First compact the source into the master then close it.
                masterDb.Close()
                ' The export file is compacted onto its own path after the master is closed.
                Compact(Filename, Filename,)

            End If
        End If
        ' Resets to the export pages at step 1; Back is then turned off and progress is marked
        ' 100.
        frmwizard_Creation()
        cmdBack.Enabled = False
        Me.lblUpdateWhat.Text = "The DataBase is updated"
        Me.PrgBar.Value = 100
        MsgBox("Update completed.")
    End Sub
#End Region
#Region "Import related Methods"
    '---------------------------------------------------
    Private Sub ImportDaybookXMLFile()
        ' Removes the temporary database named by the stored Bridge/Import/File1 setting plus
        ' ~temp.mdb, if it exists.
        If System.IO.File.Exists(GetSetting("Bridge", "Import", "File1") & "~temp.mdb") Then
            System.IO.File.Delete(GetSetting("Bridge", "Import", "File1") & "~temp.mdb")
        End If
    End Sub
    Private Sub ImportFile()
        Dim bIsMaster As Boolean = False
        Dim bKill As Boolean = False

        If bKill = False Then
            ' Any exception from ImportXMLfile skips both the progress update and the success
            ' message.
            Try
                ImportXMLfile()
            Catch ex As Exception
                ' A file that cannot be read (not well-formed XML) is refused with its reason.
                Error_Msg(ex)
                Return
            End Try
            Me.PrgBar.Value = 50
            MsgBox("Update completed", MsgBoxStyle.OkOnly, "BELMEVEL.Bridge")
        Else
            MsgBox("Update can't be completed because Master and Export File are out of date", MsgBoxStyle.OkOnly, "BELMEVEL.Bridge")
        End If
    End Sub
    Private Sub ImportFrom7Onwards()
        Me.lblDescription.Visible = False
        Me.lblUpdateWhat.Text = "DataBase is being updated..."
        Me.PrgBar.Visible = True
        Me.PrgBar.Value = 0
        ' BackupTallyFile receives WorkingDirectory & Filename, so Filename must be relative to
        ' the working folder here.
        BackupTallyFile(WorkingDirectory & Filename)
        'Compact and Repair
        Me.lblUpdateWhat.Text = "Compacting database..."
        On Error GoTo errhandler
        On Error GoTo 0
        ' Resets the page list to the two export pages at step 1, whichever mode is selected.
        frmwizard_Creation()
        Me.PrgBar.Value = 25
        Me.lblUpdateWhat.Text = "DataBase Compacted Successfully..."
        Exit Sub
errhandler:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Compacting")
    End Sub
    Private Sub ImportMasterXMLFile()
    End Sub
    Private Sub ImportXMLfile()
        If System.IO.File.Exists(GetSetting("Bridge", "Import", "File1") & "~temp.mdb") Then
            System.IO.File.Delete(GetSetting("Bridge", "Import", "File1") & "~temp.mdb")
        End If
        ' Masters (Master Data) and the day book (Export File) into the company (Database Location).
        ' The company's financial year begins on the year-start date given with the Tally data
        ' (left empty, at its least value, the company's year stays).
        Dim yearStart As Date = If(Me.dtYearStartDate.DateTime > Me.dtYearStartDate.Properties.MinValue, Me.dtYearStartDate.DateTime, Nothing)
        ' Only the constructor is called, and the object is not kept after this method returns.
        Dim bridge As New ImportBridge(Me.txtDBPath.Text, Me.txtMaster.Text, Me.txtDataFileName.Text, yearStart)
    End Sub
#End Region
#Region "Wizard related Methods"
    '---------------------------------------------------

    Private Sub GoToStep(ByVal stepNumber As Integer)
        If Me.PrgBar.Value = 100 Then
            cmdBack.Enabled = False
            cmdNext.Enabled = False
            cmdClose.Enabled = True
        Else
            cmdBack.Enabled = True
            cmdNext.Enabled = True
            cmdClose.Enabled = True
        End If
        Me.currentStep = stepNumber
        ' Set the title, and question based on the step wanted
        Dim currentStepLabel As Label = CType(Me.WizardPageSequence(currentStep - 1), Label)
        Me.lblTitle.Text = currentStepLabel.Text
        Me.lblDescription.Text = "Your organization's master data file has to be converted to the latest version of Tally to continue usage of Bridge."
        Me.lblQuestion.Text = "Select the data to be updated"

        ' Build wizard panel based on the step wanted.

        If stepNumber = 1 Then
            If optExport.Checked = True Then
                cmdNext.Text = "&Next"
            End If
            Frame1.Visible = True
            Frame2.Visible = False
            Frame3.Visible = False
        Else
            ' frame1 and Frame1 are the same control.
            frame1.Visible = False
            Frame2.Visible = (stepNumber = 2)
            Frame3.Visible = (stepNumber = 3)
            cmdNext.Text = "&Next"
        End If
        ' UpDate the navigation buttons
        Me.cmdBack.Enabled = IIf(stepNumber = 1, False, True)
        Me.cmdNext.Enabled = IIf((stepNumber = Me.WizardPageSequence.Count) OrElse File.Exists(FileName) = False, False, True)
    End Sub
    Private Sub InsertStateCode()
    End Sub
    ''' <summary>
    ''' Sets the wizard up (export): creates the export database Next and Back need, lists the
    ''' pages' titles in order and shows the first page.
    ''' </summary>
    Private Sub frmWizard_Creation()
        ExportDatabaseStructure()
        ' A fresh list replaces the old one, so going back to export drops the import page.
        Me.WizardPageSequence = New ArrayList From {New Label With {.Text = "Convert Data"}, New Label With {.Text = "Select the data"}}
        Me.Label5.Visible = False
        ' Hiding the date editor keeps its value; ImportXMLfile still reads it.
        Me.dtYearStartDate.Visible = False
        GoToStep(1)
    End Sub
    ''' <summary>
    ''' Sets the wizard up for import: as for export, with the Tally year-start date shown and a
    ''' third page on which the data is updated.
    ''' </summary>
    Private Sub Frmwizard_Import()
        ' Order matters: frmWizard_Creation replaces WizardPageSequence, so the third page has to
        ' be added after it.
        frmWizard_Creation()
        Me.WizardPageSequence.Add(New Label With {.Text = "Update the data"})
        Me.Label5.Visible = True
        Me.dtYearStartDate.Visible = True
    End Sub
    Private Sub NextStep()
        Dim bIsMaster As Boolean = False

        GoToStep(currentStep + 1)

        ' A balloon announces step 2, and step 3 only in import mode.
        If Me.currentStep = 2 OrElse (Me.currentStep = 3 AndAlso Not Me.optExport.Checked) Then
            Me.Notify("Next Step", Me.lblDescription.Text, Me.lblUpdateWhat)
        End If

        bIsMaster = True

        ' UpDate the navigation buttons
        Me.cmdBack.Enabled = IIf(currentStep = 1, False, True)
        ' These lines set Next by step and Count only, replacing the file-existence test that
        ' GoToStep applied.
        Me.cmdNext.Enabled = IIf(currentStep = Me.WizardPageSequence.Count, False, True)
    End Sub
    Private Sub Notify(ByVal title As String, ByVal message As String, ByVal ctl As Control)
        Me.balloon.UseBalloon = True
        Me.balloon.BackColor = SystemColors.Info
        Me.balloon.ForeColor = SystemColors.InfoText
        ' The balloon body is always lblDescription's text, shown in info colours at the point
        ' (ctl.Width, ctl.Height).
        Me.balloon.ShowBalloon(title, Me.lblDescription.Text, ctl, New Point(ctl.Width, ctl.Height))
    End Sub
    Private Sub PreviousStep()
        Dim bIsMaster As Boolean = False
        ' Works like NextStep without the balloon; the closing lines again set the buttons by step
        ' and Count only.
        GoToStep(Me.currentStep - 1)

        ' UpDate the navigation buttons
        Me.cmdBack.Enabled = IIf(currentStep = 1, False, True)
        Me.cmdNext.Enabled = IIf(currentStep = Me.WizardPageSequence.Count, False, True)
    End Sub
    Private Function RemoveANY() As String
        Dim AnyPosn As Integer
        ' Finds the first ANY, ignoring case, and cuts LookupPath one character before it. For
        ' example, C:\Data\ANY has ANY at 9, and Left(…, 7) gives C:\Data. Without ANY, LookupPath
        ' is unchanged; ANY at position 1 gives Strings.Left a negative length, which raises an
        ' exception.
        AnyPosn = InStr(UCase(LookupPath), "ANY")

        If AnyPosn <> 0 Then
            LookupPath = Strings.Left(LookupPath, AnyPosn - 2)
        End If
    End Function
    Private Sub SaveLastVoucherEntryDate()
        Dim cnTally As New ADODB.Connection
        Dim CursorLastEntryDate As ADODB.Recordset

        CursorLastEntryDate = New ADODB.Recordset
        ' Max over TransactionExtract on cnExport gives the latest entry date, or Null when the
        ' table is empty, and that value is what gets written.
        CursorLastEntryDate.Open("Select Max(EntryDate) as LastDate from TransactionExtract ", cnExport, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Call cmddb(LookupPath)

        ' With no WHERE clause, every tblSettings row gets the date, through the shared cmd
        ' prepared by cmddb on LookupPath.
        cmd.CommandText = "Update tblSettings Set LastDate = ?"
        cmd.Parameters.Append(cmd.CreateParameter("LastDate", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, , CursorLastEntryDate("LastDate").Value))
        cmd.Execute()
    End Sub
    Private Function SetDatabaseConnection(ByVal bIsMaster As Boolean) As Boolean

    End Function
    Private Function SetDatabaseConnectionForSQL(ByVal bIsMaster As Boolean) As Boolean
    End Function
    <Obsolete()> Private Function AddProvider(ByVal connectionString As String) As String
        ' The Jet 4.0 provider is prefixed only when iCreateDataBase() is True and the string
        ' names no provider, checked case-insensitively; for example, Data Source=a.mdb becomes
        ' Provider=Microsoft.Jet.OLEDB.4.0;Data Source=a.mdb.
        If iCreateDataBase() Then
            If connectionString.ToUpper.IndexOf("PROVIDER") = -1 Then
                connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & connectionString
            End If
        End If

        Return connectionString
    End Function
    <Obsolete()> Private Sub UpdateTotalVoucherAmount()
    End Sub
#End Region
End Class
