' Drives frmWizard's non-public ImportFile through reflection, pointing txtMaster at a temporary
' file. A timer reads the text of the modal message the wizard shows and closes it. The single
' test runs two imports in order on one wizard: first a malformed file that must be refused with a
' message naming LEDGER and leave no ledger behind. Then a well-formed file must report "Update
' completed". Its stock category, price level and cost centre class, and the year-start date set
' on the form, are checked after the wizard is disposed.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Bridge
Imports Xunit

''' <summary>
''' The wizard's Update step: a master file that is not well-formed XML is refused with its
''' reason and writes nothing; a Tally master file brings its stock categories, price levels and
''' cost centre classes, and the year-start date becomes the company's financial year start.
''' </summary>
Public Class WizardImportTests
    Implements IClassFixture(Of CompanyDatabase)

    ''' <summary>
    ''' NonPublic is needed because ImportFile and the designer's controls are not public members.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Private ReadOnly mDb As CompanyDatabase

    Public Sub New(ByVal db As CompanyDatabase)
        mDb = db
    End Sub

    ''' <summary>Runs the wizard's update with that master file; returns the message it shows.</summary>
    Private Shared Function Update(ByVal wizard As frmWizard, ByVal masterXml As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "bridge-wizard-" & Guid.NewGuid().ToString("N") & ".xml")
        System.IO.File.WriteAllText(file, masterXml)
        ' Designer controls are reached as properties by name, and setting txtMaster's Text is how
        ' ImportFile is told which file to read.
        CType(GetType(frmWizard).GetProperty("txtMaster", Flags).GetValue(wizard), Control).Text = file
        Dim shown As String = Nothing
        ' ImportFile blocks on a modal message. A Windows Forms timer still ticks inside that
        ' modal loop, so its handler can capture the text and close the box. shown stays Nothing
        ' if no modal form ever appears.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' LastOrDefault takes the newest modal form; when none is open yet,
                               ' the handler just waits for the next tick.
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Return
                               ' The message is read from the dialog's non-public msgbox_text
                               ' field by name, so this works only with a message form that has
                               ' that field.
                               shown = CStr(f.GetType().GetField("msgbox_text", Flags).GetValue(f))
                               f.Close()
                           End Sub
        t.Start()
        Try
            GetType(frmWizard).GetMethod("ImportFile", Flags).Invoke(wizard, Nothing)
        Finally
            ' Disposing the timer stops it from closing later dialogs, and the file is deleted
            ' whether or not the import threw.
            t.Dispose()
            System.IO.File.Delete(file)
        End Try
        Return shown
    End Function

    <Fact>
    Public Sub AMalformedFileIsRefusedAndAWellFormedOneBringsItsMastersAndYearStart()
        Using wizard As New frmWizard
            wizard.Show()
            CType(GetType(frmWizard).GetProperty("txtDBPath", Flags).GetValue(wizard), Control).Text = CompanyDatabase.Name & ".mdb"
            ' The year start is set before either import; the final assert expects 1 April 2026 in
            ' CompanyFeatures.FinancialYearFrom.
            CType(GetType(frmWizard).GetProperty("dtYearStartDate", Flags).GetValue(wizard), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 4, 1)

            ' The PARENT element is never closed, so the XML is not well-formed; the message must
            ' name LEDGER, and the next check proves no Broken row was written.
            Assert.Contains("LEDGER", Update(wizard, "<ENVELOPE><BODY><LEDGER NAME=""Broken""><PARENT>Sundry Debtors</LEDGER></BODY>"))
            Assert.Equal(0, mDb.Query("SELECT * FROM LEDGER WHERE Name = 'Broken'").Rows.Count)

            Assert.Equal("Update completed", Update(wizard, "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA><TALLYMESSAGE xmlns:UDF=""TallyUDF"">" &
                "<STOCKCATEGORY NAME=""Stationery""/><PRICELEVEL NAME=""Wholesale""/><COSTCENTRECLASS NAME=""Branches""/>" &
                "</TALLYMESSAGE></REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>"))
        End Using

        ' Reads the first row of each table, in the same order as the three elements in the
        ' imported file.
        Assert.Equal({"Stationery", "Wholesale", "Branches"}, {CStr(mDb.Query("SELECT Name FROM tblStockCategory").Rows(0)(0)), CStr(mDb.Query("SELECT Name FROM tblPriceLevel").Rows(0)(0)), CStr(mDb.Query("SELECT Name FROM tblCostCentreClass").Rows(0)(0))})
        Assert.Equal(New Date(2026, 4, 1), CDate(mDb.Query("SELECT FinancialYearFrom FROM CompanyFeatures").Rows(0)(0)))
    End Sub
End Class
