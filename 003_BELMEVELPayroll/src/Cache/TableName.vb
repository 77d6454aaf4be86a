Namespace Cache.DMLCache

    ''' <summary>
    ''' Names of the tables and views the employee master reads and checks (the lists of its
    ''' combos, the attendance and class-detail rows), and the columns of each list. Guess: the
    ''' table names; a column is named by its member's name.
    ''' </summary>
    Public Class TableName

        Public Const EmployeeTable As String = "EmployeeMaster"
        Public Const AttendanceView As String = "AttendanceView"
        Public Const EmployeeClassDetailsTable As String = "EmployeeClassDetails"
        Public Const WeeklyOffTable As String = "WeeklyOff"
        Public Const CategoryTable As String = "Category"
        Public Const DepartmentTable As String = "Department"
        Public Const DesignationTable As String = "Designation"
        Public Const GradeTable As String = "Grade"
        Public Const LocationTable As String = "Location"

        Public Enum EmployeeTableField
            empFirst
        End Enum

        Public Enum WeeklyOffTableField
            DayName
        End Enum

        Public Enum CategoryTableField
            CategoryID
            Category
        End Enum

        Public Enum DepartmentTableField
            DeptID
            Department
        End Enum

        Public Enum DesignationTableField
            DesignationID
            Designation
        End Enum

        Public Enum GradeTableField
            GradeID
            Grade
        End Enum

        Public Enum LocationTableField
            LocationID
            Location
        End Enum

    End Class

End Namespace
