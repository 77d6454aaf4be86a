' Small contracts used across the program: XML load and export, a window ID, and wizard pages with
' the controller that shows them. The last is a disposable year-end process that updates opening
' balances and features, with a source and a destination connection.
Imports System
Imports System.Data
Public Interface IXML
    Function LoadXML(ByVal doc As String) As Boolean
    Function GetXML() As String
    Function GetXElement() As System.Xml.Linq.XElement
End Interface

Public Interface IWindowID
    Function GetWindowID() As String
End Interface

Public Interface IWizardPage
    Function GetPageTitle() As String
    Function NextPage() As String
    Function PreviousPage() As String
    ''' <summary>
    ''' Called on the page when it becomes active.
    ''' </summary>
    Sub OnActivate()
    ''' <summary>The control the wizard docks in its body to show the page.</summary>
    ReadOnly Property PageControl() As System.Windows.Forms.Control
    ''' <summary>Hands the page the wizard that shows it.</summary>
    Sub Initialize(ByVal controller As IWizardController)

End Interface

Public Interface IWizardController

    ''' <summary>
    ''' Both take the Back button first and the Next button second. This one sets whether they can
    ''' be clicked, ButtonStateVisible whether they show.
    ''' </summary>
    Sub ButtonStateEnable(ByVal bBack As Boolean, ByVal bNext As Boolean)
    Sub ButtonStateVisible(ByVal bBack As Boolean, ByVal bNext As Boolean)
End Interface

''' <summary>
''' It inherits IDisposable, so it can sit in a Using block.
''' </summary>
Public Interface IYearEndProcess
    Inherits System.IDisposable
    Sub UpdateAllOpeningBalances()
    Sub UpdateFeatures()
    Sub UpdateLedgerOpeningBalances()
    Sub UpdateStockItemOpeningBalances()
    Sub UpdateDepreciationOpeningValue()
    Property DestinationConnection() As ADODB.ConnectionClass
    Property SourceConnection() As IDbConnection
End Interface
