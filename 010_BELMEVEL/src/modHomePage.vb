' Supplies the names of the home page views and the classes behind them. GetHomePageViewNames
' lists Default, Basic and Accounts, and each of these matches a Homepage_<name>_View class. Those
' view classes and HomepageSettings inherit NiniHelper, and each keeps its settings in its own XML
' file, named after the class and obtained from ConfigFile. HomePage_PagesList implements
' IDisposable, so callers should hold it in a Using block.
Imports BELMEVEL.BridgeUtility
Imports BELMEVEL.SmartList

Public Module HomePageModule

    Friend Function GetHomePageViewNames() As String()
        ' Builds a new array on each call, so a caller may change it without affecting other
        ' callers; the order is Default, Basic, Accounts.
        Return New String() {"Default", "Basic", "Accounts"}
    End Function

End Module

''' <summary>
''' This class gets all the pages to list in homepage configuration.
''' </summary>
''' <remarks></remarks>
Public Class HomePage_PagesList
    Implements IDisposable

    Private PagesByID As Dictionary(Of String, String)
    Private PagesByName As Dictionary(Of String, String)

    Public Sub New()
    End Sub

    Public Function GetName(ByVal id As String) As String
    End Function

    Public Function GetID(ByVal name As String) As String
    End Function

    Public Function GetAllNames() As String()
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
#End Region

End Class

Friend Class HomePageViewFactory
    Public Shared Function CreateInstance(ByVal view As String) As IHomepageView
    End Function
End Class

#Region " Views "
Friend Class Homepage_Default_View
    Inherits NiniHelper
    Implements IHomepageView

    Private defaultValue As String

    Public Sub New()
        ' Settings file Homepage_Default_View.xml, which ConfigFile creates empty the first time.
        MyBase.New(ConfigFile("Homepage_Default_View"))
    End Sub

    Public Property ArrangeOrder() As String Implements IHomepageView.ArrangeOrder
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Sub Reset() Implements IHomepageView.Reset
    End Sub

End Class

Friend Class Homepage_Basic_View
    Inherits NiniHelper
    Implements IHomepageView

    Private defaultValue As String

    Public Sub New()
        ' Settings file Homepage_Basic_View.xml, which ConfigFile creates empty the first time.
        MyBase.New(ConfigFile("Homepage_Basic_View"))
    End Sub

    Public Property ArrangeOrder() As String Implements IHomepageView.ArrangeOrder
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Sub Reset() Implements IHomepageView.Reset
    End Sub

End Class

Friend Class Homepage_Accounts_View
    Inherits NiniHelper
    Implements IHomepageView

    Private defaultValue As String

    Public Sub New()
        ' Settings file Homepage_Accounts_View.xml, which ConfigFile creates empty the first time.
        MyBase.New(ConfigFile("Homepage_Accounts_View"))
    End Sub

    Public Property ArrangeOrder() As String Implements IHomepageView.ArrangeOrder
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Sub Reset() Implements IHomepageView.Reset
    End Sub

End Class

#End Region

''' <summary>
''' Stores the current active homepage view. This configures our homepage view.
''' </summary>
''' <remarks></remarks>
Friend Class HomepageSettings
    Inherits NiniHelper

    Public Sub New()
        ' The chosen view is kept in HomepageSettings.xml in the data folder.
        MyBase.New(ConfigFile("HomepageSettings"))
    End Sub

    Public Property View() As String
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

End Class
