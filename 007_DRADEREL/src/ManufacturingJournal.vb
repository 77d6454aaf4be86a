' A stock journal adding no members; all behaviour is inherited from StockJournal.
Imports System.Xml.XPath

<Serializable()> _
Public Class ManufacturingJournal
    Inherits StockJournal


#Region "Variables"

#End Region

#Region "Properties"

#End Region

#Region "Methods"

#End Region

End Class
