' Sort direction and grouping choices for report columns; Default and Date need brackets because
' they are Visual Basic keywords.
Imports System
Namespace Reports
Public Enum ColumnSortOrder
	None
	Ascending
	Descending
End Enum
Public Enum ColumnGroupInterval
	[Default]
	Value
	[Date]
	DateMonth
	DateYear
	DateRange
	Alphabetical
End Enum

End Namespace
