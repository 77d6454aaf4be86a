''' <summary>
''' A machine master record: name, description, vendor ledger, warranty, location godown,
''' installation date, serial number and model year. It carries two cost schedules, maintenance and
''' pending operations, each with operating, piece, fixed-overhead and variable-overhead costs and
''' their periods and effective dates. A second set of upper-case properties holds the same machine
''' as column values: Integer IDs for picked lists and Strings for most other values. Two functions
''' return the XML messages for inserting it as a generic master row and its audit row.
''' </summary>
Public Interface IMachineDefinition
    Inherits IBaseMasterEntity

#Region "Properties"

    Property Name() As String

    Property Description() As String

    Property Vendor() As ILedger

    Property Warranty() As IWarranty

    Property Location() As IGodown

    Property InstallationDate() As Date

    Property SerialNumber() As String

    Property ModelYear() As Integer
#End Region

    ' New Procedure for Maintenance Master From Here.........

#Region "Properties"
    Property MaintenanceProcedure() As String


    Property MaintenanceOperatingCost() As Decimal
    ''' <summary>
    ''' Both schedules take their periods from the one eMaintenancePendingPeriod enum, for operating
    ''' cost and for both overheads.
    ''' </summary>
    Property MaintenanceOperatingCostPer() As eMaintenancePendingPeriod
    Property MaintenanceOperatingEffectiveDate() As Date
    Property MaintenancePieceCost() As Decimal
    Property MaintenancePieceEffectiveDate() As Date
    ''' <summary>
    ''' The typed form keeps one IsAmount flag per overhead, while the column form below has both an
    ''' _AMOUNT and a _PERCENTAGE Boolean for the same overhead.
    ''' </summary>
    Property MaintenanceFixedOverheadIsAmount() As Boolean
    Property MaintenanceFixedOverheadValue() As Decimal
    Property MaintenanceFixedOverheadPer() As eMaintenancePendingPeriod
    Property MaintenanceFixedOverheadEffectiveDate() As Date
    Property MaintenanceVariableOverheadIsAmount() As Boolean
    Property MaintenanceVariableOverheadValue() As Decimal
    Property MaintenanceVariableOverheadPer() As eMaintenancePendingPeriod
    Property MaintenanceVariableOverheadEffectiveDate() As Date


#End Region

    '*****New Procedure for Pending Operations Master From Here........

#Region "Properties"
    ''' <summary>
    ''' The pending-operations schedule mirrors the maintenance one property for property, except
    ''' that it has no procedure text.
    ''' </summary>
    Property PendingOperatingCost() As Decimal
    Property PendingOperatingCostPer() As eMaintenancePendingPeriod
    Property PendingOperatingEffectiveDate() As Date
    Property PendingPieceCost() As Decimal
    Property PendingPieceEffectiveDate() As Date
    Property PendingFixedOverheadIsAmount() As Boolean
    Property PendingFixedOverheadValue() As Decimal
    Property PendingFixedOverheadPer() As eMaintenancePendingPeriod
    Property PendingFixedOverheadEffectiveDate() As Date
    Property PendingVariableOverheadIsAmount() As Boolean
    Property PendingVariableOverheadValue() As Decimal
    Property PendingVariableOverheadPer() As eMaintenancePendingPeriod
    Property PendingVariableOverheadEffectiveDate() As Date
#End Region

    ReadOnly Property RemoteID() As String

#Region "Views"
    ReadOnly Property View() As IMachineDefinitionView
    Sub SaveAs(ByVal newName As String)

#End Region

    ''' <summary>The machine's columns as the screen writes them (IDs of the picked lists, dates as GetDateString text).</summary>
    Property MACHINE_DEFINITION() As String
    ''' <summary>
    ''' Picked lists are held here as Integer IDs (category, location, vendor, warranty period),
    ''' whereas the typed properties above hold the objects themselves. MACHINE_CATEGORY_ID has no
    ''' typed counterpart above.
    ''' </summary>
    Property MACHINE_CATEGORY_ID() As Integer
    Property LOCATION_ID() As Integer
    Property VENDOR_ID() As Integer
    Property WARRANTY_PERIOD_ID() As Integer
    Property INSTALLATION_DATE() As String
    Property SERIAL_NUMBER() As String
    ''' <summary>
    ''' MODEL_YEAR is a String, while ModelYear above is an Integer.
    ''' </summary>
    Property MODEL_YEAR() As String
    Property MAINTENANCE_PROCEDURE() As String
    ''' <summary>
    ''' Costs and periods are Strings in this form, against Decimal and eMaintenancePendingPeriod
    ''' above, so callers convert when moving values between the two forms.
    ''' </summary>
    Property MAINTENANCE_OP_COST() As String
    Property MAINTENANCE_OP_COST_PER() As String
    Property MAINTENANCE_OP_COST_EFFECTIVE_DATE() As String
    Property MAINTENANCE_PIECE_COST() As String
    Property MAINTENANCE_PIECE_COST_EFFECTIVE_DATE() As String
    Property MAINTENANCE_FIXED_OH_AMOUNT() As Boolean
    Property MAINTENANCE_FIXED_OH_PERCENTAGE() As Boolean
    Property MAINTENANCE_FIXED_OH_VALUE() As String
    Property MAINTENANCE_FIXED_OH_PER() As String
    Property MAINTENANCE_FIXED_OH_EFFECTIVE_DATE() As String
    Property MAINTENANCE_VARIABLE_OH_AMOUNT() As Boolean
    Property MAINTENANCE_VARIABLE_OH_PERCENTAGE() As Boolean
    Property MAINTENANCE_VARIABLE_OH_VALUE() As String
    Property MAINTENANCE_VARIABLE_OH_PER() As String
    Property MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE() As String
    ''' <summary>The XML message that inserts the machine as a generic master row.</summary>
    Function INSERT_GENERIC_MASTER() As String
    ''' <summary>The XML message of the audit row that goes with INSERT_GENERIC_MASTER.</summary>
    Function INSERT_GENERIC_AUDIT() As String
End Interface

''' <summary>
''' The collection view for machines; new ones come from CreateMachineDefinition.
''' </summary>
Public Interface IMachineDefinitionView
    Inherits IBaseMasterView

    Function CreateMachineDefinition() As IMachineDefinition
End Interface
