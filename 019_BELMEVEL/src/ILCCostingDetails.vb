''' <summary>
''' Describes one costing row that sits under an LC master as a child entity. It holds twenty-two
''' Decimal charge amounts, running from opening and closing margin through duty, tax and commission
''' figures to transport, handling and jetty cost. It also exposes the View that holds all rows of
''' this kind.
''' </summary>
Public Interface ILCCostingDetails
    Inherits IBaseChildEntity

    Property OpeningMargin() As Decimal
    Property ClosingMargin() As Decimal
    Property BankCommission() As Decimal
    Property PNTCost() As Decimal
    Property FCCAmount() As Decimal
    Property BankInterest() As Decimal
    Property OthersCost() As Decimal
    Property AssessableValue() As Decimal
    Property CustomDuty() As Decimal
    Property VATAmount() As Decimal
    Property AITAmount() As Decimal
    Property IDSCAmount() As Decimal
    Property DFVAT() As Decimal
    Property SDAmount() As Decimal
    Property PSICharge() As Decimal
    Property MiscExpenses() As Decimal
    Property CFCommission() As Decimal
    Property CFLessCommission() As Decimal
    Property LCAmendmentCost() As Decimal
    Property TransportationCost() As Decimal
    Property HandlingCost() As Decimal
    Property JettyCost() As Decimal

    ReadOnly Property View() As ILCCostingDetailsView

End Interface
