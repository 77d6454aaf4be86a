''' <summary>
''' The running program as the reports see it: its main window (handed in by the program, which
''' lets report grids take the data-grid customization and switches its right-click menu), the
''' open company's period and the user logged in.
''' </summary>
Public NotInheritable Class App
    Private Sub New()
    End Sub

    ''' <summary>The program's main window; the program sets it when it opens.</summary>
    Public Shared Property MainForm() As Object

    ''' <summary>The first and last day of the period the reports cover (the open company's period
    ''' until a report sets its own).</summary>
    Public Shared Property DTFrom() As Date = gFromDate
    Public Shared Property DTTo() As Date = gToDate

    ''' <summary>The logged-in user's rights to the activities reports offer.</summary>
    Public Shared ReadOnly Property UserActivityDetails() As New UserActivityDetails
    ''' <summary>The open company's stock group names by ID.</summary>
    Public Shared ReadOnly Property StockGroup() As New MasterNameLookup("StockGroup", "StockGroupID")

    ''' <summary>The open company's godown names by ID.</summary>
    Public Shared ReadOnly Property Godown() As New MasterNameLookup("tblGodown", "ID")

    ''' <summary>The name the user logged in with.</summary>
    Public Shared ReadOnly Property LoginID() As String
        Get
            Return gUser.FullName
        End Get
    End Property
End Class
