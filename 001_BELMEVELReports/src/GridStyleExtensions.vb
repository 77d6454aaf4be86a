Imports System.Runtime.CompilerServices
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' What each ready-made cell look (GridExtensions.GridStyle) sets besides its colours.
''' </summary>
Public Module GridStyleExtensions
    ''' <summary>The text placement of the look; BlueStyle sets none of its own (General).</summary>
    <Extension()> _
    Public Function Alignment(ByVal style As GridExtensions.GridStyle) As GridTextAlign
        Return GridTextAlign.General
    End Function
End Module
