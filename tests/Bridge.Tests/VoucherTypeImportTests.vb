' Imports one Tally VOUCHERTYPE whose PARENT is Sales from a temporary masters file, then joins
' VoucherType to VoucherTypes on VoucherTypesID to find the row by the imported name. The test
' expects the Sales parent to decide the kind, stored as TypeOfVoucher 20.
Imports System.IO
Imports BELMEVEL.Bridge
Imports Xunit

''' <summary>Voucher types the bridge imports from a Tally masters file (009 ImportBridge.VoucherTypes).</summary>
Public Class VoucherTypeImportTests
    Implements IClassFixture(Of CompanyDatabase)

    Private ReadOnly mDb As CompanyDatabase

    Public Sub New(ByVal db As CompanyDatabase)
        mDb = db
    End Sub

    <Fact>
    Public Sub ImportedVoucherTypeIsAVoucherTypeOfItsKind()
        Dim xmlFile As String = Path.Combine(Path.GetTempPath(), "bridge-vchtypes-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(xmlFile,
            "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><VOUCHERTYPE NAME=""Tally Sales""><PARENT>Sales</PARENT><ABBR>TSal</ABBR></VOUCHERTYPE></TALLYMESSAGE>" &
            "</REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>")
        Try
            ' As in the ledger import, the constructor alone performs the import into the
            ' fixture's .mdb in the temp folder.
            Dim bridge As New ImportBridge(Path.Combine(Path.GetTempPath(), CompanyDatabase.Name & ".mdb"), xmlFile, "")
        Finally
            File.Delete(xmlFile)
        End Try

        ' Rows(0) throws if the import wrote no joined row, so a missing voucher type fails here
        ' rather than at the asserts.
        Dim row As DataRow = mDb.Query("SELECT v.Name, v.TypeOfVoucher FROM VoucherType v JOIN VoucherTypes t ON t.VoucherTypesID = v.VoucherType_Id WHERE t.Name = 'Tally Sales'").Rows(0)
        Assert.Equal("Tally Sales", CStr(row("Name")))
        Assert.Equal(20, CInt(row("TypeOfVoucher")))
    End Sub
End Class
