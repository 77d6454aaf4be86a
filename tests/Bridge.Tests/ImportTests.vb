Imports System.IO
Imports BELMEVEL.Bridge
Imports Xunit

Public Class ImportTests
    Implements IClassFixture(Of CompanyDatabase)

    Private ReadOnly mDb As CompanyDatabase

    Public Sub New(ByVal db As CompanyDatabase)
        mDb = db
    End Sub

    <Fact>
    Public Sub MasterXmlPutsTheLedgersUnderTheirGroup()
        Dim xmlFile As String = Path.Combine(Path.GetTempPath(), "bridge-masters-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(xmlFile,
            "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><LEDGER NAME=""Ravi Traders""><PARENT>Pune Debtors</PARENT></LEDGER></TALLYMESSAGE>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><GROUP NAME=""Pune Debtors""><PARENT>Sundry Debtors</PARENT></GROUP></TALLYMESSAGE>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><LEDGER NAME=""Mehta &amp; Sons""><PARENT>Pune Debtors</PARENT></LEDGER></TALLYMESSAGE>" &
            "</REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>")
        Try
            Dim bridge As New ImportBridge(Path.Combine(Path.GetTempPath(), CompanyDatabase.Name & ".mdb"), xmlFile, "")
        Finally
            File.Delete(xmlFile)
        End Try

        Dim ledgers As DataTable = mDb.Query("SELECT l.Name FROM LEDGER l JOIN [Group] g ON g.GroupID = l.ParentID JOIN [Group] p ON p.GroupID = g.ParentID " &
                                             "WHERE g.Name = 'Pune Debtors' AND p.Name = 'Sundry Debtors' ORDER BY l.Name")
        Assert.Equal({"Mehta & Sons", "Ravi Traders"}, ledgers.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).ToArray())
    End Sub

End Class
