' Checks the payroll module against the shared company database. It saves a designation through
' its entry screen and shows that the payroll typed datasets keep their rows and table classes
' through binary and XML serialization. It also checks that master tables number new rows and find
' them by ID. For the serialization checks, Filled must run before a round trip so there are rows
' to compare, and Rows turns a dataset into text that matches another's only when the table
' classes and counts agree.
Imports System.Data
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>The payroll screens on the open company (the "Company" fixture).</summary>
<Collection("Company")>
Public Class PayrollTests
    ''' <summary>
    ''' Set once by the constructor and used to query the company database after a screen has saved.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    ''' <summary>
    ''' xUnit passes in the one fixture shared by the "Company" collection.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub DesignationMasterSavesTheDesignationAsARow()
        Dim t As Type = Type.GetType("BELMEVEL.Payroll.frmDesignationMaster, BELMEVEL.Payroll", True)
        ' The messages the screen shows are answered (closed) and kept.
        Dim shown As New List(Of String)
        ' A forms timer still ticks while a modal box runs its own message loop, so every 200 ms
        ' it closes whatever modal form is open; without it Save would stay on its message.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        shown.Add(f.Text)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        ' True allows the screen's non-public constructor to be used.
        Using screen As Form = CType(Activator.CreateInstance(t, True), Form)
            screen.Show()
            Application.DoEvents()
            ' TxtName is a non-public instance property, so it is reached by reflection.
            CType(t.GetProperty("TxtName", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(screen), Control).Text = "Site Engineer"
            CType(screen, BELMEVEL.IDataEntry).Save()
            closer.Stop()
        End Using
        Assert.Equal("Designation Master", shown.First())
        Assert.Equal(1, db.Query("HomeCo", "SELECT DesignationID FROM Designation WHERE Designation = 'Site Engineer'").Rows.Count)
    End Sub

    ''' <summary>Each table of ds gets one row, each plain column (not auto-numbered) holding 1 or today.</summary>
    Friend Shared Function Filled(Of T As DataSet)(ByVal ds As T) As T
        ' Every table gets a dummy row with the same values, which could break keys and relations
        ' between tables; turning constraints off lets the rows in.
        ds.EnforceConstraints = False
        For Each table As DataTable In ds.Tables
            Dim row As DataRow = table.NewRow()
            ' Auto-numbered columns number themselves, and only IConvertible types can be produced
            ' by Convert.ChangeType below.
            For Each column As DataColumn In table.Columns.Cast(Of DataColumn)().Where(Function(c) Not c.AutoIncrement AndAlso GetType(IConvertible).IsAssignableFrom(c.DataType))
                ' Date columns get today and all others get 1 converted, so a string column holds
                ' "1" and a Boolean one holds True.
                row(column) = Convert.ChangeType(If(column.DataType Is GetType(Date), CObj(Today), CObj(1)), column.DataType)
            Next
            table.Rows.Add(row)
        Next
        Return ds
    End Function

    ''' <summary>graph written by the binary formatter and read back.</summary>
    Friend Shared Function RoundTrip(Of T)(ByVal graph As T) As T
        Using stream As New IO.MemoryStream
            Dim formatter As New BinaryFormatter
            formatter.Serialize(stream, graph)
            ' Rewound so the deserializer reads from the start of what was just written.
            stream.Position = 0
            Return CType(formatter.Deserialize(stream), T)
        End Using
    End Function

    ''' <summary>ds written by the XML serializer and read back.</summary>
    Friend Shared Function XmlRoundTrip(ByVal ds As DataSet) As DataSet
        Dim serializer As New Xml.Serialization.XmlSerializer(ds.GetType())
        Dim text As New IO.StringWriter
        serializer.Serialize(text, ds)
        Return CType(serializer.Deserialize(New IO.StringReader(text.ToString())), DataSet)
    End Function

    ''' <summary>Each table's class and row count.</summary>
    Friend Shared Function Rows(ByVal ds As DataSet) As String
        ' Because the class name is part of the text, a table read back as a plain DataTable would
        ' not match its typed original.
        Return String.Join(", ", ds.Tables.Cast(Of DataTable)().Select(Function(t) t.GetType().Name & " " & t.Rows.Count))
    End Function

    <Fact>
    Public Sub PayrollDatasetsKeepTheirRowsThroughSerialization()
        ' Binary remoting (the datasets whose columns Mono can write so), then the XML form, which
        ' carries the schema, through the binary formatter and through the XML serializer.
        For Each ds As DataSet In New DataSet() {New BELMEVEL.Payroll.AttendanceLedgerDataset, New BELMEVEL.Payroll.PaySheetDataset, New BELMEVEL.Payroll.HolidayDataset}
            ' Filled returns the same dataset, so this line fills ds and switches it to binary
            ' remoting before its rows are listed and compared with its copy.
            Filled(ds).RemotingFormat = SerializationFormat.Binary
            Assert.Equal(Rows(ds), Rows(RoundTrip(ds)))
        Next
        For Each ds As DataSet In New DataSet() {New BELMEVEL.Payroll.EmployeeDataset, New BELMEVEL.Payroll.GradeDataset, New BELMEVEL.Payroll.HolidayDataset, New BELMEVEL.Payroll.dsAttendanceProductionTypeMaster, New BELMEVEL.Payroll.CategoryDataset}
            ' Arguments run left to right, so ds is filled before RoundTrip copies it, and the XML
            ' check then reuses the same filled dataset.
            Assert.Equal(Rows(Filled(ds)), Rows(RoundTrip(ds)))
            Assert.Equal(Rows(ds), Rows(XmlRoundTrip(ds)))
        Next
        ' A typed table read back alone binds its columns.
        Dim types As BELMEVEL.Payroll.dsAttendanceProductionTypeMaster = Filled(New BELMEVEL.Payroll.dsAttendanceProductionTypeMaster)
        ' Each typed table is serialized without its dataset, and its typed row must still expose
        ' its columns; "1" is the text that Filled put in.
        Assert.Equal("1", RoundTrip(types.PayRoll_AttendanceProductionTypeMaster)(0).Name)
        Assert.Equal("1", RoundTrip(types.PayRoll_UnitsMaster)(0).Symbol)
    End Sub

    <Fact>
    Public Sub MasterTablesNumberNewRowsAndFindThemByID()
        ' The Add call returns the row it appended, and FindByID must give back that very instance
        ' by its ID, for categories, holidays and locations alike.
        Dim categories As BELMEVEL.Payroll.CategoryDataset.PayRoll_CategoryMasterTableDataTable = New BELMEVEL.Payroll.CategoryDataset().PayRoll_CategoryMasterTable
        Dim category As BELMEVEL.Payroll.CategoryDataset.PayRoll_CategoryMasterTableRow = categories.AddPayRoll_CategoryMasterTableRow("Staff", "STAFF", 0, "", Today, 1)
        Assert.Same(category, categories.FindByID(category.ID))
        Dim holidays As BELMEVEL.Payroll.HolidayDataset.PayRoll_HolidayMasterTableDataTable = New BELMEVEL.Payroll.HolidayDataset().PayRoll_HolidayMasterTable
        Dim holiday As BELMEVEL.Payroll.HolidayDataset.PayRoll_HolidayMasterTableRow = holidays.AddPayRoll_HolidayMasterTableRow("Diwali", "DIWALI", Today, Today, 1, True, 0, "", Today, 1)
        Assert.Same(holiday, holidays.FindByID(holiday.ID))
        Dim locations As BELMEVEL.Payroll.LocationDataset.PayRoll_LocationMasterTableDataTable = New BELMEVEL.Payroll.LocationDataset().PayRoll_LocationMasterTable
        Dim location As BELMEVEL.Payroll.LocationDataset.PayRoll_LocationMasterTableRow = locations.AddPayRoll_LocationMasterTableRow("Pune", "PUNE", 0, "", Today, 1)
        Assert.Same(location, locations.FindByID(location.ID))
    End Sub
End Class
