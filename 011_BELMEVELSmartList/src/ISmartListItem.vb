' use this to contain the data for the smart list.. the visible columns is a string array with the column headers present in the excel file 

Public Interface ISmartListItem
    Function Name() As String
    Function Section() As String
    Function UniqueIdentifier() As String
    Property VisibleColumns() As List(Of String)
    ReadOnly Property SortedColumns() As List(Of String)
    ReadOnly Property GroupedColumns() As List(Of String)
    ''' <summary>
    ''' frmView reads only Tables(0), and its tree looks for columns that normalize to
    ''' REPORT_TITLE or COMPANY.
    ''' </summary>
    ReadOnly Property DataSet() As DataSet
End Interface
