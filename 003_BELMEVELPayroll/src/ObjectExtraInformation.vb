' Defines XtraItem, which holds a name, a text value and a destination column number. Also defines
' ObjectExtraInformation, a WebBrowser control that keeps a list of such items and an XSL file
' name. Refresh is overridden without calling the base, so it does not run the WebBrowser refresh.
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports System.Xml.Xsl

Friend Class XtraItem
    Private mDestinationColumn As Integer
    Private mName As String
    Private mValue As String

    Public Property DestinationColumn() As Integer
        Get
            Return mDestinationColumn
        End Get
        Set(ByVal value As Integer)
            mDestinationColumn = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Public Property Value() As String
        Get
            Return mValue
        End Get
        Set(ByVal value As String)
            mValue = value
        End Set
    End Property

End Class

Friend Class ObjectExtraInformation
    Inherits WebBrowser

    Private mItems As List(Of XtraItem)
    Private mXSLFileName As String
    Private xslCT As XslCompiledTransform

    ''' <summary>Colours the designer gives the panel; looks only, kept as given.</summary>
    Public ReadOnly Property Appearance() As New DevExpress.Utils.AppearanceObject

    ''' <summary>
    ''' Creates the list on first read, so Items never returns Nothing and every caller adds to the
    ''' same list.
    ''' </summary>
    Public ReadOnly Property Items() As List(Of XtraItem)
        Get
            If mItems Is Nothing Then mItems = New List(Of XtraItem)
            Return mItems
        End Get
    End Property

    Public Property XSLFileName() As String
        Get
            Return mXSLFileName
        End Get
        Set(ByVal value As String)
            mXSLFileName = value
        End Set
    End Property


    Public Overrides Sub Refresh()

    End Sub

End Class
