' Defines three Windows Forms classes: a dialog type that adds nothing to BaseDialog2, a
' TableLayoutPanel subclass that keeps per-control and per-row visibility flags in two
' dictionaries, and a Panel that holds totals for a bound Syncfusion grid. The layout panel's
' Refresh override does not call the base repaint. Instead it goes through threadSection, which
' applies the stored flags and then invalidates the panel. The totals panel keeps its column
' values in a Hashtable that is created on the first write, so a read before any write returns an
' empty string.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports GridExtensions
Imports System.Drawing.Drawing2D
Imports BELMEVEL.StringUtilities

Friend Class frmPOSDetailsOLD
    Inherits BaseDialog2


End Class


Namespace Global.BELMEVEL.UI.Controls
''' <summary>
''' The Global prefix in the namespace statement places this class in BELMEVEL.UI.Controls whatever
''' the project's root namespace is.
''' </summary>
Public Class MyTableLayoutPanel
    Inherits TableLayoutPanel
    ''' <summary>
    ''' Keyed by control Name; GetControlsState fills it with a False entry for each child control.
    ''' </summary>
    Private htControlState As Dictionary(Of String, Boolean)
    Private htRowState As Dictionary(Of Integer, Boolean)

    Public Sub HideRow(ByVal rowIndex As Integer)
    End Sub
    Public Sub ShowRow(ByVal rowIndex As Integer)
    End Sub
    Public Sub HideRow(ByVal startRow As Integer, ByVal lastRow As Integer)
    End Sub
    Public Sub ShowRow(ByVal startRow As Integer, ByVal lastRow As Integer)
    End Sub
    ''' <summary>
    ''' The base Refresh is not called; the repaint comes from the Invalidate in threadSection.
    ''' </summary>
    Public Overrides Sub Refresh()
        threadSection()

    End Sub
#Region " PRIVATE PROCEDURES "
    ''' <summary>
    ''' Applies the stored visibility flags and repaints.
    ''' </summary>
    Private Sub threadSection()
        ToggleInvisiblecontrols()
        Invalidate()
    End Sub
    Private Sub GetControlsState()
        ' Seeds one False entry per child control; Dictionary.Add throws if two children share the
        ' same Name.
        For Each ctrl As Control In Me.Controls
            htControlState.Add(ctrl.Name, False)
        Next

    End Sub
    Private Sub GetRowState()
    End Sub
    Private Sub ToggleInvisiblecontrols()

    End Sub
#End Region
End Class
End Namespace

<System.ComponentModel.DefaultProperty("Item")> _
Friend Class TotalsPanel1
    Inherits System.Windows.Forms.Panel

    Private mGrd As Syncfusion.Windows.Forms.Grid.GridControl
    Private mColumnValues As Hashtable
    Private mStartColor As Color

    Public Sub New()
        ' Stretch scales any BackgroundImage to the client area, and OnPaintBackground leaves
        ' drawing it to the Panel base.
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
#Region "Public Properties"
    <System.ComponentModel.Category("Appearance")> _
    Public Property StartColor() As Color
        Get
            Return mStartColor
        End Get
        Set(ByVal value As Color)
            mStartColor = value
        End Set
    End Property
    Public Property BindToGrid() As Syncfusion.Windows.Forms.Grid.GridControl
        Get
            Return mGrd
        End Get
        Set(ByVal value As Syncfusion.Windows.Forms.Grid.GridControl)
            mGrd = value
        End Set
    End Property

    ''' <summary>
    ''' The three totals shown on the panel (billed quantity, actual quantity, amount).
    ''' </summary>
    Public Property Text1 As String
    Public Property Text2 As String
    Public Property Text3 As String

    ''' <summary>
    ''' As the default property, panel(i) reads or writes the value for column index i; reading a
    ''' column that was never written returns Nothing from the Hashtable.
    ''' </summary>
    Default Public Property Item(ByVal colIndex As Integer) As String
        Get
            If mColumnValues Is Nothing Then
                Return ""
            End If
            Return mColumnValues(colIndex)
        End Get
        Set(ByVal value As String)
            If mColumnValues Is Nothing Then
                mColumnValues = New Hashtable
            End If

            mColumnValues(colIndex) = value

        End Set
    End Property
#End Region
    Private Sub TotalsPanel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim g As Graphics = e.Graphics
        Dim c1 As Color = Color.DarkGray
        Dim c2 = Color.Aquamarine
        Dim c3 = Color.PowderBlue

        Dim b1 As Brush
        Dim b2 As Brush
        Dim b3 As Brush

        b1 = New LinearGradientBrush(Me.ClientRectangle, c1, c2, 315, True)
        b2 = New LinearGradientBrush(Me.ClientRectangle, c2, c3, 320, True)
        b3 = New LinearGradientBrush(Me.ClientRectangle, c3, c1, 325, True)
        b1.Dispose()
        b2.Dispose()
        b3.Dispose()

    End Sub
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

    End Sub
End Class
