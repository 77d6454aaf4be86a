' Exercises two upgrade helpers on databases created on the fixture's server. CopyTable reads a
' table through a SqlClient connection and writes it through an ADODB connection opened with
' GetDestinationProvider plus the target name. UpdateClosingStockForSQL reads the database named
' by the global gCompany. Run twice, it must leave exactly one XQRT_SQL_INVENTORY line linked to
' the single inventory line.
Imports System.Data.SqlClient

''' <summary>
''' Upgrade helpers on the database stand-in: a table copied from another company database,
''' and the closing-stock lines copied from the inventory lines.
''' </summary>
<Collection("Database")>
Public Class DatabaseUpgradeTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub CopyTableBringsTheSourceRowsIntoTheDestination()
        db.Execute("master", "CREATE DATABASE CopySource", "CREATE DATABASE CopyTarget")
        db.Execute("CopySource", "CREATE TABLE Units (Name NVARCHAR(20))", "INSERT INTO Units VALUES ('Nos')", "INSERT INTO Units VALUES ('Kg')")
        Dim target As New ADODB.Connection
        ' The provider prefix is joined directly to the database name, and the connection must be
        ' open before Copy uses it.
        target.Open(GetDestinationProvider() & "CopyTarget")
        Using source As New SqlConnection(db.ConnectionString("CopySource"))
            ' CopyTarget is given no Units table here, so the assert holds only if Copy creates
            ' the table as well as filling it.
            Call New CopyTable With {.SourceConnection = source, .DestinationConnection = target}.Copy("Units")
        End Using
        target.Close()

        ' ORDER BY fixes the order as Kg, Nos, whatever order the rows were inserted in.
        Assert.Equal({"Kg", "Nos"}, db.Query("CopyTarget", "SELECT Name FROM Units ORDER BY Name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub ClosingStockRunTwiceCopiesEachInventoryLineOnce()
        db.Execute("master", "CREATE DATABASE StockCo")
        db.Execute("StockCo",
            "CREATE TABLE SQL_COMMON (MNUMBER INT, FORM NVARCHAR(10), PRODUCTCODE NVARCHAR(10))",
            "CREATE TABLE SQL_INVENTORY (MNUMBER INT, OpeningRate REAL, OPENINGVALUE REAL, OPENINGQTY REAL)",
            "CREATE TABLE SQL_TRNINVENTORY (MNUMBER INT, LEDGER_MNO INT, VOUCHERTYPEID INT, COMP_VOUCHERNUMBER INT, NUMBER01 REAL, ITEMRATE REAL, ITEMAMOUNT REAL, ITEMPRIMARYMRP REAL)",
            "CREATE TABLE SQL_TRNACCOUNTS (COMP_VOUCHERNUMBER INT, LEDGER NVARCHAR(50), LEDGER_MNO INT, VOUCHERTYPENO INT, VOUCHERNO NVARCHAR(20), VOUCHERDATE DATETIME, VOUCHERTYPEABBR NVARCHAR(10), VOUCHERTYPEID INT)",
            "CREATE TABLE XQRT_SQL_INVENTORY (MNUMBER INT, SORDER INT, SQL_TRNINVENTORY_MNUMBER INT, ITEMNAME NVARCHAR(50), VOUCHERTYPENO INT, VOUCHERNO NVARCHAR(20), VOUCHERDATE DATETIME, VOUCHERTYPEABBR NVARCHAR(10), VOUCHERTYPEID INT, QTY REAL, RATE REAL, AMOUNT REAL, MRPRATE REAL)",
            "INSERT INTO SQL_COMMON VALUES (5, '" & CInt(eFormName.VoucherType) & "', 'P')",
            "INSERT INTO SQL_TRNINVENTORY VALUES (100, 10, 5, 1, 4, 25, 100, 30)",
            "INSERT INTO SQL_TRNACCOUNTS VALUES (1, 'Sales', 10, 1, 'S1', '2026-04-01', 'Sal', 5)",
            "INSERT INTO XQRT_SQL_INVENTORY (MNUMBER, SORDER) VALUES (10, 1)")
        ' Update takes its database from gCompany, so it is pointed at StockCo and reset in
        ' Finally; later tests in the collection then still reach the company database.
        gCompany.Database = "StockCo"
        Try
            For run As Integer = 1 To 2
                ' The second run is what checks that no line is copied twice.
                Call New UpdateClosingStockForSQL().Update("")
            Next
        Finally
            gCompany.Database = SqlServerFixture.CompanyDatabase
        End Try

        Assert.Equal(1, db.Query("StockCo", "SELECT * FROM XQRT_SQL_INVENTORY WHERE SQL_TRNINVENTORY_MNUMBER = 100").Rows.Count)
    End Sub
End Class
