' Creates throwaway databases on the SqlServerFixture's server and exercises SQLExpressHelper. A
' backup, a later change and a restore must bring back the old balance. A backup file copied under
' an .mdf name must attach as a database that a new connection can read. The Database collection
' keeps these tests from running in parallel with the other tests that share the server.
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Backup and restore of a company database through SQLExpressHelper (SMO) on the server the
''' program's setting names.
''' </summary>
<Collection("Database")>
Public Class BackupRestoreTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
    End Sub

    Private Shared Function Balance(ByVal cn As SqlConnection) As Decimal
        ' CDec of ExecuteScalar fails if there is no Cash row, because the scalar is then Nothing.
        Return CDec(New SqlCommand("SELECT Balance FROM LEDGER WHERE Name = 'Cash'", cn).ExecuteScalar())
    End Function

    <Fact>
    Public Sub RestoringABackupUndoesLaterChanges()
        db.Execute("master", "CREATE DATABASE BackupCo")
        db.Execute("BackupCo", "CREATE TABLE LEDGER (Name NVARCHAR(100), Balance DECIMAL(18,2))", "INSERT INTO LEDGER VALUES ('Cash', 500)")
        Dim folder As String = Path.Combine(db.DataFolder, "backups")

        Using helper As New SQLExpressHelper, cn As New SqlConnection(SqlClientConnectionString("BackupCo"))
            ' The helper is connected through a connection that is still closed; the test opens cn
            ' itself only later.
            helper.Connect(cn)
            ' Backup returns a file name that is relative to folder; it is joined back with "\"
            ' for the restore.
            Dim file As String = helper.Backup("BackupCo", folder)

            cn.Open()
            Call New SqlCommand("UPDATE LEDGER SET Balance = 20 WHERE Name = 'Cash'", cn).ExecuteNonQuery()
            Assert.Equal(20D, Balance(cn))
            ' Closing and clearing all pools drops pooled sessions that would keep BackupCo in use
            ' and stop the restore.
            cn.Close()
            SqlConnection.ClearAllPools()

            helper.Restore(folder & "\" & file, "BackupCo")
            cn.Open()
            ' 500 rather than 20 shows that the restore replaced the changed data.
            Assert.Equal(500D, Balance(cn))
        End Using
    End Sub

    <Fact>
    Public Sub AttachingADatabaseFileGoesToTheConfiguredServer()
        db.Execute("master", "CREATE DATABASE AttachSource")
        db.Execute("AttachSource", "CREATE TABLE LEDGER (Name NVARCHAR(100), Balance DECIMAL(18,2))", "INSERT INTO LEDGER VALUES ('Cash', 75)")
        Dim folder As String = Path.Combine(db.DataFolder, "attach")

        Using helper As New SQLExpressHelper, source As New SqlConnection(SqlClientConnectionString("AttachSource"))
            helper.Connect(source)
            ' The backup is written as Shop_Data.mdf, yet the attach is given Shop.mdf and must
            ' still yield the database holding 75.
            File.Copy(Path.Combine(folder, helper.Backup("AttachSource", folder)), Path.Combine(folder, "Shop_Data.mdf"))

            ' AttachDatabase returns the attached database's name, and the connection string is
            ' built from it.
            Dim name As String = helper.AttachDatabase(Path.Combine(folder, "Shop.mdf"))
            Using cn As New SqlConnection(SqlClientConnectionString(name))
                cn.Open()
                Assert.Equal(75D, Balance(cn))
            End Using
        End Using
    End Sub
End Class
