' Writes a one-ledger Tally masters envelope to a uniquely named temporary file and runs an
' ImportBridge over it against the fixture's company database in the temp folder. It then reads
' the ledger row back through the fixture. The sign is flipped on the way in: OPENINGBALANCE
' -500.00 in the file is expected as 500 in LEDGER.OpeningBalance.
Imports System.IO
Imports BELMEVEL.Bridge
Imports Xunit

''' <summary>A Tally ledger's OPENINGBALANCE arrives as the ledger's opening balance (Dr positive).</summary>
Public Class LedgerOpeningBalanceImportTests
    Implements IClassFixture(Of CompanyDatabase)

    Private ReadOnly mDb As CompanyDatabase

    Public Sub New(ByVal db As CompanyDatabase)
        mDb = db
    End Sub

    <Fact>
    Public Sub MasterXmlBringsTheLedgersOpeningBalance()
        ' The Guid in the name keeps concurrent runs from writing the same file.
        Dim xmlFile As String = Path.Combine(Path.GetTempPath(), "bridge-opening-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(xmlFile, "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA><TALLYMESSAGE xmlns:UDF=""TallyUDF"">" &
            "<LEDGER NAME=""Nova Mart""><PARENT>Sundry Debtors</PARENT><OPENINGBALANCE>-500.00</OPENINGBALANCE></LEDGER>" &
            "</TALLYMESSAGE></REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>")
        Try
            ' Constructing the bridge is what runs the import, so the query below sees its result
            ' once this returns.
            Dim bridge As New ImportBridge(Path.Combine(Path.GetTempPath(), CompanyDatabase.Name & ".mdb"), xmlFile, "")
        Finally
            ' The temporary file goes even if the import throws, and the assert runs only after
            ' the cleanup.
            File.Delete(xmlFile)
        End Try

        ' Tally's -500 is a debit balance: 500 Dr on the ledger screen.
        Assert.Equal(500D, CDec(mDb.Query("SELECT OpeningBalance FROM LEDGER WHERE Name = 'Nova Mart'").Rows(0)(0)))
    End Sub
End Class
