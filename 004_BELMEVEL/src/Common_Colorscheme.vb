' Supplies drawing helpers for screens. ColorSchemeAttribute tags a class with one color scheme
' value, and FontStyles owns the two Verdana fonts. DrawingUtils paints onto the Graphics it is
' given, using the fonts of the global gFontStyles. A screen title call draws the title, then the
' down arrow unless it is suppressed, then the login date box at the top right. gFontStyles must
' therefore exist before any drawing and must not be disposed while screens still paint.
Imports System.ComponentModel

''' <summary>
''' AllowMultiple False means a class carries at most one color scheme; the value is fixed by the
''' constructor and read back through ClrScheme.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
Public NotInheritable Class ColorSchemeAttribute
    Inherits Attribute
    Private _clr As ENUM_COLORSCHEME
    Public ReadOnly Property ClrScheme() As ENUM_COLORSCHEME
        Get
            Return _clr
        End Get
    End Property
    Public Sub New(ByVal clr As ENUM_COLORSCHEME)
        _clr = clr
    End Sub

End Class

Public Class FontStyles
    Implements IDisposable

    Public ScreenTitle As Drawing.Font
    Public BalanceStyle As Drawing.Font

    Public Sub New()
        ScreenTitle = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        BalanceStyle = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    End Sub

    ''' <summary>
    ''' Disposes both fonts together; DrawingUtils calls made afterwards through gFontStyles would
    ''' then use disposed fonts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ScreenTitle.Dispose()
        BalanceStyle.Dispose()
    End Sub
End Class

Public Class DrawingUtils
    Public DC As Drawing.Graphics

    Public Sub New(ByVal g As Drawing.Graphics)
        DC = g
    End Sub

    Public Sub DrawDate()
        Dim drawingStr As String
        Dim dblBias As Double
        drawingStr = ""

        Dim dtmCurrentDate As Date
        Dim dtmCurrentTime As Date

        dtmCurrentTime = Get_Current_Time(dtmCurrentDate)

        ' A True Short_Time_Class formats the login time with Time_Str; False uses Short_Time_Str
        ' with the login bias.
        Select Case time_class.Short_Time_Class
            Case True
                drawingStr = "Date: " & Date_Str(gdtmLogin_Date & " " & Time_Str(gdtmLogin_Time))
            Case False
                dblBias = gdblLogin_Bias
                drawingStr = "Date: " & Date_Str(gdtmLogin_Date & " " & Short_Time_Str(gdtmLogin_Time, dblBias))
        End Select

        ' The cyan fill clears the box before the text is drawn into the same 128 by 18 rectangle,
        ' so a shorter new date leaves no old characters behind.
        DC.FillRectangle(Drawing.Brushes.Cyan, 953, 2, 128, 18)
        DC.DrawString(drawingStr, gFontStyles.BalanceStyle, Drawing.Brushes.Navy, New Drawing.RectangleF(953, 2, 128, 18))

    End Sub
    Public Sub DrawDownArrow(ByVal clrForecolor As Drawing.Color)

        Using pen As New Drawing.Pen(clrForecolor)
            DC.DrawLine(pen, 4, 20, 7, 20)
            DC.DrawLine(pen, 5, 21, 6, 21)
        End Using

    End Sub
    Public Sub DrawScreenTitle(ByVal title As String, ByVal clrForecolor As Drawing.Color, ByVal x As Integer, ByVal y As Integer)
        Using brush As New Drawing.SolidBrush(clrForecolor)
            DC.DrawString(title, gFontStyles.ScreenTitle, brush, x, y)
        End Using
    End Sub

    Public Sub DrawScreenTitle(ByVal sTitle As String, ByVal clrForecolor As Drawing.Color)
        DrawScreenTitle(sTitle, clrForecolor, True)
    End Sub

    Public Sub DrawScreenTitle(ByVal sTitle As String, ByVal clrForecolor As Drawing.Color, ByVal bNoArrow As Boolean)

        If bNoArrow Then
            ' Title x is 17 when the start page is News; otherwise it is 1 without the arrow, or
            ' 10 with it so the text starts right of the arrow drawn at x 4 to 7.
            DrawScreenTitle(sTitle, clrForecolor, IIf(vData.StartPage = "News", 17, 1), 14)
        Else
            DrawScreenTitle(sTitle, clrForecolor, IIf(vData.StartPage = "News", 17, 10), 14)
        End If

        If Not bNoArrow Then
            Me.DrawDownArrow(clrForecolor)
        End If

        Me.DrawDate()
    End Sub


End Class
