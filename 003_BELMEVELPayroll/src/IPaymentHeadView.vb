Imports System.Data.OleDb
Imports BELMEVEL.BaseMasterView


''' <summary>
''' Master view over payment heads. CreatePaymentHeads is its factory for new entities.
''' </summary>
Public Interface IPaymentHeadView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreatePaymentHeads() As IPaymentHead
    Function GetXML() As String
    ''' <summary>Saves the payment heads held in the view to the database.</summary>
    Sub Save()
    ''' <summary>The connection the view reads and writes through.</summary>
    ReadOnly Property Connection() As PayrollConnection

#End Region

End Interface
