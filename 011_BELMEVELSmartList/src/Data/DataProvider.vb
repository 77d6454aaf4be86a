''' <summary>
''' The kind of database a DBManager talks to.
''' </summary>
Public Enum DataProvider
    SqlClient
    OleDb
End Enum
