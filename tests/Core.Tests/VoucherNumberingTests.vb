' Checks that renumbering one voucher type rewrites its vouchers' numbers in date order using that
' type's prefix, zero-padded width and suffix, and leaves another type's numbers unchanged. The
' test creates VoucherTypes and Vouchers in the shared company database and runs NumberingVoucher
' for type 1 on the current company's connection string. Numbers then reads every voucher back as
' ID=number pairs.
Imports System.Data.SqlClient

''' <summary>
''' Voucher renumbering: a voucher type's vouchers numbered afresh in date order with the
''' type's prefix, width and suffix.
''' </summary>
<Collection("Database")>
Public Class VoucherNumberingTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
        ' xUnit runs the constructor before each test, so every test starts pointed at the shared
        ' database.
        gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    <Fact>
    Public Sub RenumberingGivesConsecutiveNumbersInDateOrderAndLeavesOtherTypesAlone()
        ' Type 1 starts with a repeated number and numbers out of date order; type 2 has no prefix
        ' or suffix and width 0.
        db.Execute(SqlServerFixture.CompanyDatabase,
            "CREATE TABLE VoucherTypes (VoucherTypesID INT PRIMARY KEY, Name NVARCHAR(100), Prefix NVARCHAR(20), Suffix NVARCHAR(20), WidthOfNumber INT, BeginningNumber INT)",
            "CREATE TABLE Vouchers (VouchersID INT PRIMARY KEY, VoucherTypesID INT, VoucherDate DATETIME, VoucherNumber NVARCHAR(50))",
            "INSERT INTO VoucherTypes VALUES (1, 'Sales', 'INV/', '/26', 3, 1)",
            "INSERT INTO VoucherTypes VALUES (2, 'Receipt', NULL, NULL, 0, 1)",
            "INSERT INTO Vouchers VALUES (10, 1, '2026-05-03', 'INV/007/26')",
            "INSERT INTO Vouchers VALUES (11, 1, '2026-05-01', 'INV/002/26')",
            "INSERT INTO Vouchers VALUES (12, 2, '2026-05-01', '9')",
            "INSERT INTO Vouchers VALUES (13, 1, '2026-05-02', 'INV/002/26')")

        ' Disposal at End Using completes before Numbers opens its own connection to read the
        ' results.
        Using numbering As New NumberingVoucher(CurrentCompany.GetConnectionString, True)
            numbering.setPrefixPadleftSuffixAndVoucherNumbers(1)
        End Using

        ' Type 1 sorted by date is 11, 13, 10, so they become INV/001/26, INV/002/26 and
        ' INV/003/26, counting from BeginningNumber 1; type 2's voucher 12 keeps 9.
        Assert.Equal({"11=INV/001/26", "13=INV/002/26", "10=INV/003/26", "12=9"}, Numbers())
    End Sub

    Private Function Numbers() As String()
        Dim result As New List(Of String)
        Using cn As New SqlConnection(SqlClientConnectionString(SqlServerFixture.CompanyDatabase))
            cn.Open()
            ' Sorting by type and then by date gives the same order as the expected array.
            Using r = New SqlCommand("SELECT VouchersID, VoucherNumber FROM Vouchers ORDER BY VoucherTypesID, VoucherDate", cn).ExecuteReader()
                While r.Read()
                    result.Add(r(0).ToString & "=" & r(1).ToString)
                End While
            End Using
        End Using
        Return result.ToArray()
    End Function
End Class
