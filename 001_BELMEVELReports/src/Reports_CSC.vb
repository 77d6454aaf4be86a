Imports System.Data.SqlClient
Imports BELMEVEL.Reports.Inventory

#Region "COLLECTION"

#Region "Working Paper"

''' <summary>
''' Home Page grid classed for Reports section
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class HomePageDataProvider

#Region "Constructor"


#End Region ' "Constructor"

#Region "Properties"


#End Region ' "Properties"

#Region "Functions"

    ''' <summary>
    ''' Due memorized documents
    ''' </summary>
    ''' <param name="IsNextWeekReminders"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DueMemorizedDocuments(ByVal IsNextWeekReminders As Boolean, _
                                    ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Reciveables/Payables which are considered to be due today
    ''' </summary>
    ''' <param name="IsBillsReceivables"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DueReceivablesOrPayablesToday(ByVal IsBillsReceivables As Boolean, _
                                            ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' All due bills receivables/payables
    ''' </summary>
    ''' <param name="IsBillsReceivables"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AllDueReceivablesOrPayables(ByVal IsBillsReceivables As Boolean) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Purchase/Sales order whose due date is today
    ''' </summary>
    ''' <param name="IsSalesOrder"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DuePurchaseSalesOrderToday(ByVal IsSalesOrder As Boolean, _
                                        ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Items which have ROL &lt; Quantity
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ReOrderStatus() As DataTable
        Dim Table As DataTable

        Return Table
    End Function

#End Region ' "Functions"

End Class


#End Region ' "Working Paper"

#Region "Letters"

''' <summary>
''' MS Word base generative class.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class BaseWordExport
    Implements ILetter
    ''' <summary>
    ''' Protected, so derived letters read and change the markup text directly rather than
    ''' through a property.
    ''' </summary>
    Protected WML As String

    'Namespace manager and XMLDocument helpers
    Public NamespaceManager As System.Xml.XmlNamespaceManager
    ''' <summary>
    ''' Prefixed XPath queries against WMLDoc need NamespaceManager; SelectNodes and
    ''' SelectSingleNode throw when a prefix is used without it.
    ''' </summary>
    Public WMLDoc As System.Xml.XmlDocument

#Region "Fields"

    Private mGenerateFile As Boolean
    Private mGeneratedFileName As String
    Private mOpenFileAfterGeneration As Boolean
    ''' <summary>
    ''' Typed as Object, so each letter must cast it back to the type it stored; a wrong type
    ''' fails only at run time.
    ''' </summary>
    Private mOptions As Object

#End Region ' Fields

#Region "Constructor"

    ''' <summary>
    ''' This is the only constructor, so every derived class must call MyBase.New with an
    ''' argument explicitly.
    ''' </summary>
    Sub New(ByVal fileName As String)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    ''' <summary>
    ''' Overridable, so a call through a BaseWordExport reference reaches the derived letter's
    ''' version.
    ''' </summary>
    Public Overridable ReadOnly Property HasData() As Boolean
        Get
        End Get
    End Property


    ''' <summary>
    ''' Gets or sets value indicating whether the letter(s) has/have generated
    ''' </summary>
    ''' <remarks></remarks>
    Public Property GenerateFile() As Boolean
        Get
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets value specifying name of the generated file
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Property GeneratedFileName() As String
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets value indicating whether the generated file is to be opened after its generation
    ''' </summary>
    ''' <remarks></remarks>
    Public Property OpenFileAfterGeneration() As Boolean
        Get
           
        End Get
        Set(ByVal Value As Boolean)
            
        End Set
    End Property


    ''' <summary>
    ''' Gets or sets the options for generation of the file
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Options() As Object
        Get
            
        End Get
        Set(ByVal Value As Object)
            
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so callers going through ILetter can read the document but not replace it.
    ''' </summary>
    Public ReadOnly Property Document() As System.Xml.XmlDocument Implements ILetter.Document
        Get
          
        End Get
    End Property


#End Region ' "Properties"

#Region "Methods"

    ''' <summary>
    ''' Main function to look for key phrases and merge it with required data
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Generate() Implements ILetter.Generate

    End Sub

    ''' <summary>
    ''' Replaces body tags with corresponding data
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub ReplaceBodyTags()
       
    End Sub

    ''' <summary>
    ''' Processes the repeating rows
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub ProcessRepeatingRows()
        
    End Sub

    ''' <summary>
    ''' Gets the TR node
    ''' </summary>
    ''' <remarks></remarks>
    Protected Function GetTRNode(ByVal node As System.Xml.XmlNode) As System.Xml.XmlNode
     
    End Function

    ''' <summary>
    ''' Replace value in XML document
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetXml(ByVal text As String) As String
        
    End Function

    ''' <summary>
    ''' Gets rid of the field tags in the document
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveFieldTags()
        
    End Sub

#Region " IDisposable Support "

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        
    End Sub


    ''' <summary>
    ''' Overloads is needed because Dispose(Boolean) shares the name; derived letters override
    ''' only that overload.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Runs after Dispose(True), so if cleanup throws, the object is still left for
        ' finalization.
        GC.SuppressFinalize(Me)
    End Sub

#End Region ' IDisposable Support

#End Region ' "Methods"

End Class ' BaseWordExport

''' <summary>
''' Confirmation Letter class for Letters section
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ConfirmationLetter
    Inherits BaseWordExport

#Region "Fields"

    ''' <summary>
    ''' Dim at class level makes these fields Private to ConfirmationLetter; derived classes
    ''' cannot reach them.
    ''' </summary>
    Dim data As Collection.DayBook.VoucherData
    Dim param As ParamDayBook

    Dim Address As String
    Dim LedgerName As String

    Dim NetDrAmount As Decimal
    Dim NetCrAmount As Decimal

#End Region ' "Fields"

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' An explicit base call is required because BaseWordExport has no parameterless
        ' constructor.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    Public Overrides ReadOnly Property HasData() As Boolean
        Get
            
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base property, so callers holding a BaseWordExport reference still get
    ''' this letter's file name.
    ''' </summary>
    Public Overrides Property GeneratedFileName() As String
        Get
            
        End Get
        Set(ByVal Value As String)
            
        End Set
    End Property

#End Region ' "Properties"

#Region "Methods"

    Private Sub LoadData()
    End Sub

    Protected Overrides Sub ReplaceBodyTags()
        ' The base replacement runs first; tags specific to this letter belong after this
        ' call.
        MyBase.ReplaceBodyTags()
    End Sub

    Private Function GetITPANNo(ByVal LedgerID As Integer) As String
        GetITPANNo = ("")
    End Function

    Private Sub GetCustomerDetails()
    End Sub

    Protected Overrides Sub ProcessRepeatingRows()
        ' The base processing runs before anything this letter adds here.
        MyBase.ProcessRepeatingRows()
    End Sub

#End Region ' "Methods"

End Class


''' <summary>
''' Outstanding Letter class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class OutstandingLetter
    Inherits BaseWordExport

#Region "Fields"

    ''' <summary>
    ''' As in ConfirmationLetter, these class-level Dim fields are Private to this class.
    ''' </summary>
    Dim data As Collection.OutStanding.OutStandingRow
    Dim param As ParamBillsReceivables

    Dim Address As String
    Dim LedgerName As String

#End Region ' "Fields"

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' An explicit base call is required here too, because the base constructor needs an
        ' argument.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    Public Overrides ReadOnly Property HasData() As Boolean
        Get
            
        End Get
    End Property

    Public Overrides Property GeneratedFileName() As String
        Get
          
        End Get
        Set(ByVal Value As String)
           
        End Set
    End Property

#End Region ' "Properties"

#Region "Methods"

    Private Sub LoadData()
    End Sub

    ''' <summary>
    ''' Same order as the other letters: shared replacement first, then this letter's own tags.
    ''' </summary>
    Protected Overrides Sub ReplaceBodyTags()
        MyBase.ReplaceBodyTags()
    End Sub

    Private Sub GetCustomerDetails()
    End Sub

    Protected Overrides Sub ProcessRepeatingRows()
        MyBase.ProcessRepeatingRows()
    End Sub

#End Region ' "Methods"

End Class

''' <summary>
''' Issue Sales Tax Forms Letter class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class IssueSalesTaxFormsLetter
    Inherits BaseWordExport

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    ''' <summary>
    ''' Virtual dispatch makes this override win even when called through a
    ''' PendingSalesTaxFormsLetter or BaseWordExport reference.
    ''' </summary>
    Public Overrides Property GeneratedFileName() As String
        Get
           
        End Get
        Set(ByVal Value As String)
           
        End Set
    End Property

#End Region ' "Properties"

End Class

#End Region ' "Letters"

#End Region ' "COLLECTION"
