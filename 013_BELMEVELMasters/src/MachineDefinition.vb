''' <summary>
''' Holds a machine definition record and writes it to the MACHINE_DEFINITION table. Each stored
''' column is an all-uppercase property of IMachineDefinition. INSERT_GENERIC_MASTER reads those
''' properties by reflection into one GENERIC_MASTER XML element. Save parses that element back to
''' build a parameterised UPDATE of the row keyed by MACHINE_DEFINITION_ID, and Delete removes the
''' row by the same key. INSERT_GENERIC_AUDIT builds a matching GENERIC_AUDIT element stamped with
''' the current time, and each entity keeps the view it was built with, which View and GetView both
''' return.
''' </summary>
<Serializable()> _
Public Class MachineDefinition
    Inherits BaseMasterEntity
    Implements IMachineDefinition

#Region "Constructor"
    ''' <summary>
    ''' Both view-taking constructors hand the view to the BaseMasterEntity constructor, and View
    ''' and GetView later return it as m_view.
    ''' </summary>
    Public Sub New(ByVal _view As MachineDefinitionView, ByVal row As System.Data.DataRow)
        MyBase.New(_view)
    End Sub
    Public Sub New(ByVal _view As MachineDefinitionView)
        MyBase.New(_view)
    End Sub
    ''' <summary>
    ''' Builds a definition by passing Nothing to the base constructor in place of a view.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Overloads the base View with the machine-specific interface type, returning the same m_view
    ''' that GetView returns as IBaseView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IMachineDefinitionView Implements IMachineDefinition.View
        Get
            Return Me.m_view
        End Get
    End Property


    Public Property Name As String Implements IMachineDefinition.Name
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property
    ''' <summary>
    ''' Description is kept in mDescription rather than in a column property, and its mixed-case
    ''' name fails the uppercase filter, so INSERT_GENERIC_MASTER and Save never write it.
    ''' </summary>
    Public Property Description As String Implements IMachineDefinition.Description
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property
    Private mDescription As String
    ''' <summary>The machine's key in the Machine table (what a sequence stores for it).</summary>
    Public Property XMachine As Integer
    Public Property Vendor As ILedger Implements IMachineDefinition.Vendor
        Get

        End Get
        Set(ByVal Value As ILedger)

        End Set
    End Property
    Public Property Warranty As IWarranty Implements IMachineDefinition.Warranty
        Get

        End Get
        Set(ByVal Value As IWarranty)

        End Set
    End Property
    Public Property Location() As IGodown Implements IMachineDefinition.Location
        Get

        End Get
        Set(ByVal value As IGodown)

        End Set
    End Property
    Public Property InstallationDate As Date Implements IMachineDefinition.InstallationDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property SerialNumber As String Implements IMachineDefinition.SerialNumber
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property ModelYear As Integer Implements IMachineDefinition.ModelYear
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
    Public ReadOnly Property RemoteID() As String Implements IMachineDefinition.RemoteID
        Get

        End Get
    End Property
    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

#Region " Maintenance Operating Info "
    Public Property MaintenanceProcedure As String Implements IMachineDefinition.MaintenanceProcedure
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property MaintenanceOperatingCost As Decimal Implements IMachineDefinition.MaintenanceOperatingCost
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property MaintenanceOperatingCostPer As eMaintenancePendingPeriod Implements IMachineDefinition.MaintenanceOperatingCostPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property MaintenanceOperatingEffectiveDate As Date Implements IMachineDefinition.MaintenanceOperatingEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property MaintenancePieceCost As Decimal Implements IMachineDefinition.MaintenancePieceCost
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property MaintenancePieceEffectiveDate As Date Implements IMachineDefinition.MaintenancePieceEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property MaintenanceFixedOverheadIsAmount As Boolean Implements IMachineDefinition.MaintenanceFixedOverheadIsAmount
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    Public Property MaintenanceFixedOverheadValue As Decimal Implements IMachineDefinition.MaintenanceFixedOverheadValue
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property MaintenanceFixedOverheadPer As eMaintenancePendingPeriod Implements IMachineDefinition.MaintenanceFixedOverheadPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property MaintenanceFixedOverheadEffectiveDate As Date Implements IMachineDefinition.MaintenanceFixedOverheadEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property MaintenanceVariableOverheadIsAmount As Boolean Implements IMachineDefinition.MaintenanceVariableOverheadIsAmount
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    Public Property MaintenanceVariableOverheadValue As Decimal Implements IMachineDefinition.MaintenanceVariableOverheadValue
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property MaintenanceVariableOverheadPer As eMaintenancePendingPeriod Implements IMachineDefinition.MaintenanceVariableOverheadPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property MaintenanceVariableOverheadEffectiveDate As Date Implements IMachineDefinition.MaintenanceVariableOverheadEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property

#End Region

#Region " Pending Maintenance Operating Info "

    Public Property PendingOperatingCost As Decimal Implements IMachineDefinition.PendingOperatingCost
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property PendingOperatingCostPer As eMaintenancePendingPeriod Implements IMachineDefinition.PendingOperatingCostPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property PendingOperatingEffectiveDate As Date Implements IMachineDefinition.PendingOperatingEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)
        End Set
    End Property
    Public Property PendingPieceCost As Decimal Implements IMachineDefinition.PendingPieceCost
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property PendingPieceEffectiveDate As Date Implements IMachineDefinition.PendingPieceEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property PendingFixedOverheadIsAmount As Boolean Implements IMachineDefinition.PendingFixedOverheadIsAmount
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    Public Property PendingFixedOverheadValue As Decimal Implements IMachineDefinition.PendingFixedOverheadValue
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property PendingFixedOverheadPer As eMaintenancePendingPeriod Implements IMachineDefinition.PendingFixedOverheadPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property PendingFixedOverheadEffectiveDate As Date Implements IMachineDefinition.PendingFixedOverheadEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    Public Property PendingVariableOverheadIsAmount As Boolean Implements IMachineDefinition.PendingVariableOverheadIsAmount
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    Public Property PendingVariableOverheadValue As Decimal Implements IMachineDefinition.PendingVariableOverheadValue
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property
    Public Property PendingVariableOverheadPer As eMaintenancePendingPeriod Implements IMachineDefinition.PendingVariableOverheadPer
        Get

        End Get
        Set(ByVal value As eMaintenancePendingPeriod)

        End Set
    End Property
    Public Property PendingVariableOverheadEffectiveDate As Date Implements IMachineDefinition.PendingVariableOverheadEffectiveDate
        Get

        End Get
        Set(ByVal value As Date)

        End Set
    End Property

#End Region

#End Region

#Region "Methods"

    ''' <summary>The definition's key in MACHINE_DEFINITION (0 until it is stored).</summary>
    Public Property MACHINE_DEFINITION_ID As Integer

    ''' <summary>Deletes the definition's row.</summary>
    Public Overrides Sub Delete()
        ' The key is bound as parameter @p0 rather than joined into the text. A definition whose
        ' key is still 0 matches only a row stored with key 0.
        CompanyConnect.execute("DELETE FROM MACHINE_DEFINITION WHERE MACHINE_DEFINITION_ID = @p0", MACHINE_DEFINITION_ID)
    End Sub
    Public Overrides Function IsValid() As Boolean

    End Function
    ''' <summary>Writes the definition's columns (those of its GENERIC_MASTER element) over its row.</summary>
    Public Overrides Sub Save()
        ' Takes the column attributes in the order INSERT_GENERIC_MASTER emitted them and drops
        ' the TABLE marker, so the attribute at index i names parameter @pi.
        Dim columns As List(Of XAttribute) = XElement.Parse(INSERT_GENERIC_MASTER()).Attributes().Where(Function(a) a.Name.LocalName <> "TABLE").ToList()
        ' An empty attribute value becomes DBNull, so a column property left as Nothing or set to
        ' an empty string is written as NULL. Integers and flags arrive as text such as "0" or
        ' "false" and are never nulled.
        Dim values As List(Of Object) = columns.Select(Function(a) If(a.Value = "", DBNull.Value, CObj(a.Value))).ToList()
        ' The key goes last, at index columns.Count, the one parameter number the SET list does
        ' not use.
        values.Add(MACHINE_DEFINITION_ID)
        ' With columns A, B and C the text is UPDATE MACHINE_DEFINITION SET A = @p0, B = @p1, C =
        ' @p2 WHERE MACHINE_DEFINITION_ID = @p3, matching the four values. Column names come only
        ' from property names, and values travel only as parameters.
        CompanyConnect.execute("UPDATE MACHINE_DEFINITION SET " & String.Join(", ", columns.Select(Function(a, i) a.Name.LocalName & " = @p" & i)) & " WHERE MACHINE_DEFINITION_ID = @p" & columns.Count, values.ToArray())
    End Sub
    Public Sub SaveAs(ByVal newName As String) Implements IMachineDefinition.SaveAs

    End Sub
    Private Sub HasPermissionToSave()

    End Sub
    Private Sub HasPermissionToDelete()

    End Sub

    Public Overrides Function GetXML() As String


    End Function
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function
    Private Function GetDateStringForSQL(ByVal dt As Date) As String

    End Function

    ''' <summary>
    ''' Gives the base class the same view object that the typed View property exposes.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

#End Region

#Region "Columns"
    ''' <summary>
    ''' Only these all-uppercase names pass the filter in INSERT_GENERIC_MASTER, so a new saved
    ''' column needs an uppercase property declared on IMachineDefinition. MACHINE_DEFINITION_ID is
    ''' not an interface member and so never appears in the SET list.
    ''' </summary>
    Public Property MACHINE_DEFINITION As String Implements IMachineDefinition.MACHINE_DEFINITION
    Public Property MACHINE_CATEGORY_ID As Integer Implements IMachineDefinition.MACHINE_CATEGORY_ID
    Public Property LOCATION_ID As Integer Implements IMachineDefinition.LOCATION_ID
    Public Property VENDOR_ID As Integer Implements IMachineDefinition.VENDOR_ID
    Public Property WARRANTY_PERIOD_ID As Integer Implements IMachineDefinition.WARRANTY_PERIOD_ID
    ''' <summary>
    ''' Dates, numbers and periods in these columns are strings written as given, and an empty
    ''' string is saved as NULL.
    ''' </summary>
    Public Property INSTALLATION_DATE As String Implements IMachineDefinition.INSTALLATION_DATE
    Public Property SERIAL_NUMBER As String Implements IMachineDefinition.SERIAL_NUMBER
    Public Property MODEL_YEAR As String Implements IMachineDefinition.MODEL_YEAR
    Public Property MAINTENANCE_PROCEDURE As String Implements IMachineDefinition.MAINTENANCE_PROCEDURE
    Public Property MAINTENANCE_OP_COST As String Implements IMachineDefinition.MAINTENANCE_OP_COST
    Public Property MAINTENANCE_OP_COST_PER As String Implements IMachineDefinition.MAINTENANCE_OP_COST_PER
    Public Property MAINTENANCE_OP_COST_EFFECTIVE_DATE As String Implements IMachineDefinition.MAINTENANCE_OP_COST_EFFECTIVE_DATE
    Public Property MAINTENANCE_PIECE_COST As String Implements IMachineDefinition.MAINTENANCE_PIECE_COST
    Public Property MAINTENANCE_PIECE_COST_EFFECTIVE_DATE As String Implements IMachineDefinition.MAINTENANCE_PIECE_COST_EFFECTIVE_DATE
    ''' <summary>
    ''' Each flag of an AMOUNT/PERCENTAGE pair is its own column, written as the text true or false.
    ''' </summary>
    Public Property MAINTENANCE_FIXED_OH_AMOUNT As Boolean Implements IMachineDefinition.MAINTENANCE_FIXED_OH_AMOUNT
    Public Property MAINTENANCE_FIXED_OH_PERCENTAGE As Boolean Implements IMachineDefinition.MAINTENANCE_FIXED_OH_PERCENTAGE
    Public Property MAINTENANCE_FIXED_OH_VALUE As String Implements IMachineDefinition.MAINTENANCE_FIXED_OH_VALUE
    Public Property MAINTENANCE_FIXED_OH_PER As String Implements IMachineDefinition.MAINTENANCE_FIXED_OH_PER
    Public Property MAINTENANCE_FIXED_OH_EFFECTIVE_DATE As String Implements IMachineDefinition.MAINTENANCE_FIXED_OH_EFFECTIVE_DATE
    Public Property MAINTENANCE_VARIABLE_OH_AMOUNT As Boolean Implements IMachineDefinition.MAINTENANCE_VARIABLE_OH_AMOUNT
    Public Property MAINTENANCE_VARIABLE_OH_PERCENTAGE As Boolean Implements IMachineDefinition.MAINTENANCE_VARIABLE_OH_PERCENTAGE
    Public Property MAINTENANCE_VARIABLE_OH_VALUE As String Implements IMachineDefinition.MAINTENANCE_VARIABLE_OH_VALUE
    Public Property MAINTENANCE_VARIABLE_OH_PER As String Implements IMachineDefinition.MAINTENANCE_VARIABLE_OH_PER
    Public Property MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE As String Implements IMachineDefinition.MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE

    ''' <summary>The machine's columns as one GENERIC_MASTER element (the column values as attributes).</summary>
    Public Function INSERT_GENERIC_MASTER() As String Implements IMachineDefinition.INSERT_GENERIC_MASTER
        ' The TABLE attribute names the target table, and Save strips it out again before building
        ' SQL.
        Dim x As New XElement("GENERIC_MASTER", New XAttribute("TABLE", "MACHINE_DEFINITION"))
        ' GetProperties on the interface type yields only IMachineDefinition's properties, so a
        ' property declared only on the class never reaches the element.
        For Each p As Reflection.PropertyInfo In GetType(IMachineDefinition).GetProperties()
            ' Keeps only names that upper-casing leaves unchanged: SERIAL_NUMBER passes, while
            ' SerialNumber and RemoteID do not. A Nothing value becomes an empty attribute, and an
            ' Integer of 0 becomes "0".
            If p.Name.ToUpperInvariant() = p.Name Then x.Add(New XAttribute(p.Name, If(p.GetValue(Me, Nothing), "")))
        Next
        Return x.ToString()
    End Function

    ''' <summary>The audit element for the machine: which row and when.</summary>
    Public Function INSERT_GENERIC_AUDIT() As String Implements IMachineDefinition.INSERT_GENERIC_AUDIT
        ' DATE is local time in the sortable "s" pattern yyyy-MM-ddTHH:mm:ss. A Nothing
        ' MACHINE_DEFINITION gives an empty attribute rather than an error.
        Return New XElement("GENERIC_AUDIT", New XAttribute("TABLE", "MACHINE_DEFINITION"), New XAttribute("MACHINE_DEFINITION", If(MACHINE_DEFINITION, "")), New XAttribute("DATE", Date.Now.ToString("s"))).ToString()
    End Function
#End Region

End Class

<Serializable()> _
Public Class MachineDefinitionView
    Inherits BaseMasterView
    Implements IMachineDefinitionView


#Region "Constructor"

    ''' <summary>
    ''' Every view constructor passes Nothing for both arguments of the BaseMasterView constructor.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing)
    End Sub
    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub
    Public Sub New(ByVal sFilter As String)
        MyBase.New(Nothing, Nothing)
    End Sub

#End Region

#Region "Methods"
    Public Function CreateMachineDefinition() As IMachineDefinition Implements IMachineDefinitionView.CreateMachineDefinition

    End Function
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity Implements IMachineDefinitionView.GetByPrimaryKey

    End Function
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IMachineDefinitionView.GetByRemoteID

    End Function
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity

    End Function
    Public Function GetXML() As String

    End Function

#End Region

End Class
