Imports System.Windows.Forms
Imports BELMEVEL.Core
Imports System.Xml
Imports System.Xml.XPath
Imports System

''' <summary>
''' Imports a master XML file and a day-book transaction XML file into the company database.
''' </summary>
Public Class ImportBridge

    ''' <summary>
    ''' The master and transaction documents each get their own navigator and iterator, so
    ''' walking one never moves the other.
    ''' </summary>
    Private mainIterForMaster As XPathNodeIterator
    Private navForMaster As XPathNavigator
    Private mainIterForTransaction As XPathNodeIterator
    Private navForTransaction As XPathNavigator
    ''' <summary>
    ''' XPath queries that use namespace prefixes need those prefixes registered in this
    ''' manager.
    ''' </summary>
    Private nsmgr As XmlNamespaceManager

    Sub New(ByVal DatabasePath As String, ByVal MasterXMLPath As String, ByVal TransactionXMLPath As String)

    End Sub

    Private Sub UpdateFinancialYearDate()
    End Sub

    Sub LoadXMLforMaster(ByVal CurrentXMLPath As String)
    End Sub

    Private Sub InsertsMasterRecords()
    End Sub

    Private Sub UnitofMeasure()
    End Sub

    Private Sub Currency()
    End Sub
    Private Sub CostCategory()
    End Sub
    Private Sub CostCentre()
    End Sub
    <Obsolete> _
    Private Sub CostCentreClass()
    End Sub
    Private Sub Groups()
    End Sub
    Private Sub PriceLevel()
    End Sub
    Private Sub Ledgers()
    End Sub
    Private Sub Godowns()
    End Sub
    Private Sub StockCategory()
    End Sub
    Private Sub StockGroups()
    End Sub
    Private Sub VoucherTypes()
    End Sub
    Private Sub StockItems()

    End Sub
    Private Sub storeStockItem(s As String)

    End Sub
    Private Sub LoeadXMLforTransaction(ByVal CurrentXMLPath As String)

    End Sub
    Private Sub InsertDayBookRecords()
    End Sub

End Class
