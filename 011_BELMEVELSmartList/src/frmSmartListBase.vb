' Declares an empty class carrying the ColorScheme attribute set to Scheme_Tri.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns

<ColorScheme(ENUM_COLORSCHEME.Scheme_Tri)> Public Class frmSmartListBase

End Class
