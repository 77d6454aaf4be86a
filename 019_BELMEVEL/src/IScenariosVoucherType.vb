''' <summary>
''' Child row, created by IScenario.CreateScenariosVoucherType, that pairs a voucher type with an
''' Include flag.
''' </summary>
Public Interface IScenariosVoucherType
    Inherits IBaseChildEntity
#Region "Properties"
    Property VoucherType() As IVoucherType
    Property Include() As Boolean
#End Region

#Region "View"
    ReadOnly Property View() As IScenariosVoucherTypeView
#End Region

#Region "Methods"
    ''' <summary>
    ''' Keyed by a Boolean, not by an ID.
    ''' </summary>
    Function Contains(ByVal Include As Boolean) As Boolean
#End Region
End Interface
