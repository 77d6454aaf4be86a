''' <summary>
''' Holds one export shipment's paperwork details as a flat, serializable record. It stores
''' reference numbers paired with their dates, bank, insurance and bond references, and the route
''' from place of receipt to destination country. Every property is a plain getter and setter over
''' one private field, and each implements the matching member of BELMEVEL.IExportDetails. Code
''' holding only the interface therefore reads and writes the same storage. No property validates,
''' converts or cross-checks values, and the order of setting them does not matter. An unset String
''' reads back as Nothing and an unset Date as Date.MinValue.
''' </summary>
<Serializable()> Public Class ExportDetails
	Implements BELMEVEL.IExportDetails

	''' <summary>
	''' Each ARE document is kept as a number string plus its own Date. The two halves are set
	''' independently, so a number can be present with an unset date, or the reverse.
	''' </summary>
	Private mExMfg_ARE1No As String
	Private mExMfg_ARE1Date As Date
	Private mExMfg_ARE2No As String
	Private mExMfg_ARE2Date As Date
	Private mExMfg_ARE3No As String
	Private mExMfg_ARE3Date As Date
	''' <summary>
	''' The ARE2C pair is stored separately from the ARE2 pair and has its own properties, so
	''' writing one never touches the other.
	''' </summary>
	Private mExMfg_ARE2CNo As String
	Private mExMfg_ARE2CDate As Date
	Private mExMfg_NotificationNo As String
	Private mExMfg_NotificationDate As Date
	Private mExMfg_RebateDisclaimerParty As String
	''' <summary>
	''' The BL/AWB number and date form another No/Date pair, each half set through its own
	''' property.
	''' </summary>
	Private mExMfg_BLAWBNo As String
	Private mExMfg_BLAWBDate As Date
	''' <summary>
	''' This date is stored apart from mShipVesselNo below and is read and written through an
	''' unrelated property, so keeping the date and the vessel number consistent is left to the
	''' caller.
	''' </summary>
	Private mExMfg_ShipVesselDate As Date
	Private mExMfg_BankName As String
	''' <summary>
	''' The proof-of-export and shipment dates are independent Date values. No ordering between
	''' them, or against the document dates, is enforced.
	''' </summary>
	Private mExMfg_ProofOfExportDate As Date
	Private mExMfg_ShipmentDate As Date
	Private mExMfg_CT3Date As Date
	Private mExMfg_CT3No As String
	Private mExMfg_InsurancePolicyNo As String
	Private mExMfg_PartyBondDate As Date
	Private mExMfg_PartyBondNo As String
	Private mExMfg_AR3ANo As String
	Private mExMfg_AR3ADate As Date
	''' <summary>
	''' The route and vessel fields carry no ExMfg_ prefix and hold free text; a Nothing value
	''' passes through unchanged.
	''' </summary>
	Private mDestinationCountry As String
	Private mPlaceOfReceipt As String
	Private mPortOfLoading As String
	Private mPortOfDischarge As String
	Private mShipVesselNo As String

	''' <summary>
	''' The Implements clause binds this property to the interface member, so
	''' IExportDetails.ExMfg_AR3ANo and this property share the single field mExMfg_AR3ANo.
	''' </summary>
	Public Property ExMfg_AR3ANo() As String Implements BELMEVEL.IExportDetails.ExMfg_AR3ANo
		Get
			Return Me.mExMfg_AR3ANo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_AR3ANo = Value
		End Set
	End Property

	''' <summary>
	''' Date is a value type, so reading before any set returns Date.MinValue rather than Nothing.
	''' Callers that need to detect "no date" must compare against that value.
	''' </summary>
	Public Property ExMfg_AR3ADate() As Date Implements BELMEVEL.IExportDetails.ExMfg_AR3ADate
		Get
			Return Me.mExMfg_AR3ADate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_AR3ADate = Value
		End Set
	End Property

	Public Property DestinationCountry() As String Implements BELMEVEL.IExportDetails.DestinationCountry
		Get
			Return Me.mDestinationCountry
		End Get
		Set(ByVal Value As String)
			Me.mDestinationCountry = Value
		End Set
	End Property

	Public Property PlaceOfReceipt() As String Implements BELMEVEL.IExportDetails.PlaceOfReceipt
		Get
			Return Me.mPlaceOfReceipt
		End Get
		Set(ByVal Value As String)
			Me.mPlaceOfReceipt = Value
		End Set
	End Property

	Public Property PortOfLoading() As String Implements BELMEVEL.IExportDetails.PortOfLoading
		Get
			Return Me.mPortOfLoading
		End Get
		Set(ByVal Value As String)
			Me.mPortOfLoading = Value
		End Set
	End Property

	Public Property PortOfDischarge() As String Implements BELMEVEL.IExportDetails.PortOfDischarge
		Get
			Return Me.mPortOfDischarge
		End Get
		Set(ByVal Value As String)
			Me.mPortOfDischarge = Value
		End Set
	End Property

	Public Property ShipVesselNo() As String Implements BELMEVEL.IExportDetails.ShipVesselNo
		Get
			Return Me.mShipVesselNo
		End Get
		Set(ByVal Value As String)
			Me.mShipVesselNo = Value
		End Set
	End Property


	''' <summary>
	''' The setter stores the value without trimming or checking, so any string, including Nothing,
	''' is returned later exactly as given.
	''' </summary>
	Public Property ExMfg_ARE1No() As String Implements BELMEVEL.IExportDetails.ExMfg_ARE1No
		Get
			Return Me.mExMfg_ARE1No
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_ARE1No = Value
		End Set
	End Property

	Public Property ExMfg_ARE1Date() As Date Implements BELMEVEL.IExportDetails.ExMfg_ARE1Date
		Get
			Return Me.mExMfg_ARE1Date
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ARE1Date = Value
		End Set
	End Property

	Public Property ExMfg_ARE2No() As String Implements BELMEVEL.IExportDetails.ExMfg_ARE2No
		Get
			Return Me.mExMfg_ARE2No
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_ARE2No = Value
		End Set
	End Property

	Public Property ExMfg_ARE2Date() As Date Implements BELMEVEL.IExportDetails.ExMfg_ARE2Date
		Get
			Return Me.mExMfg_ARE2Date
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ARE2Date = Value
		End Set
	End Property

	Public Property ExMfg_ARE3No() As String Implements BELMEVEL.IExportDetails.ExMfg_ARE3No
		Get
			Return Me.mExMfg_ARE3No
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_ARE3No = Value
		End Set
	End Property

	Public Property ExMfg_ARE3Date() As Date Implements BELMEVEL.IExportDetails.ExMfg_ARE3Date
		Get
			Return Me.mExMfg_ARE3Date
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ARE3Date = Value
		End Set
	End Property

	Public Property ExMfg_ARE2CNo() As String Implements BELMEVEL.IExportDetails.ExMfg_ARE2CNo
		Get
			Return Me.mExMfg_ARE2CNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_ARE2CNo = Value
		End Set
	End Property

	Public Property ExMfg_ARE2CDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_ARE2CDate
		Get
			Return Me.mExMfg_ARE2CDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ARE2CDate = Value
		End Set
	End Property

	Public Property ExMfg_NotificationNo() As String Implements BELMEVEL.IExportDetails.ExMfg_NotificationNo
		Get
			Return Me.mExMfg_NotificationNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_NotificationNo = Value
		End Set
	End Property

	Public Property ExMfg_NotificationDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_NotificationDate
		Get
			Return Me.mExMfg_NotificationDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_NotificationDate = Value
		End Set
	End Property

	''' <summary>
	''' This holds a party name as free text rather than a No/Date pair, and it has no companion
	''' date field.
	''' </summary>
	Public Property ExMfg_RebateDisclaimerParty() As String Implements BELMEVEL.IExportDetails.ExMfg_RebateDisclaimerParty
		Get
			Return Me.mExMfg_RebateDisclaimerParty
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_RebateDisclaimerParty = Value
		End Set
	End Property

	Public Property ExMfg_BLAWBNo() As String Implements BELMEVEL.IExportDetails.ExMfg_BLAWBNo
		Get
			Return Me.mExMfg_BLAWBNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_BLAWBNo = Value
		End Set
	End Property

	Public Property ExMfg_BLAWBDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_BLAWBDate
		Get
			Return Me.mExMfg_BLAWBDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_BLAWBDate = Value
		End Set
	End Property

	Public Property ExMfg_ShipVesselDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_ShipVesselDate
		Get
			Return Me.mExMfg_ShipVesselDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ShipVesselDate = Value
		End Set
	End Property

	''' <summary>
	''' The bank name is plain text with no link to any other record inside this class.
	''' </summary>
	Public Property ExMfg_BankName() As String Implements BELMEVEL.IExportDetails.ExMfg_BankName
		Get
			Return Me.mExMfg_BankName
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_BankName = Value
		End Set
	End Property

	Public Property ExMfg_ProofOfExportDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_ProofOfExportDate
		Get
			Return Me.mExMfg_ProofOfExportDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ProofOfExportDate = Value
		End Set
	End Property

	Public Property ExMfg_ShipmentDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_ShipmentDate
		Get
			Return Me.mExMfg_ShipmentDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_ShipmentDate = Value
		End Set
	End Property

	Public Property ExMfg_CT3Date() As Date Implements BELMEVEL.IExportDetails.ExMfg_CT3Date
		Get
			Return Me.mExMfg_CT3Date
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_CT3Date = Value
		End Set
	End Property

	Public Property ExMfg_CT3No() As String Implements BELMEVEL.IExportDetails.ExMfg_CT3No
		Get
			Return Me.mExMfg_CT3No
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_CT3No = Value
		End Set
	End Property

	Public Property ExMfg_InsurancePolicyNo() As String Implements BELMEVEL.IExportDetails.ExMfg_InsurancePolicyNo
		Get
			Return Me.mExMfg_InsurancePolicyNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_InsurancePolicyNo = Value
		End Set
	End Property

	Public Property ExMfg_PartyBondDate() As Date Implements BELMEVEL.IExportDetails.ExMfg_PartyBondDate
		Get
			Return Me.mExMfg_PartyBondDate
		End Get
		Set(ByVal Value As Date)
			Me.mExMfg_PartyBondDate = Value
		End Set
	End Property

	''' <summary>
	''' PartyBond is the last No/Date pair. Like the others, its number setter leaves
	''' mExMfg_PartyBondDate untouched.
	''' </summary>
	Public Property ExMfg_PartyBondNo() As String Implements BELMEVEL.IExportDetails.ExMfg_PartyBondNo
		Get
			Return Me.mExMfg_PartyBondNo
		End Get
		Set(ByVal Value As String)
			Me.mExMfg_PartyBondNo = Value
		End Set
	End Property

End Class
