' Defines the Syncfusion cell model that pairs with the multi-line link-label renderer. The grid
' asks the model for a renderer per control, and each one gets a fresh LinkLabelCellRenderer bound
' to that control and this model.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Compression
Imports Syncfusion.Collections
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid

Namespace GridLinkLabel

#Region "LinkLabel Cell - Model"
    Public Class LinkLabelCellModel
        Inherits GridCellModelBase

        ''' <summary>
        ''' The serialization constructor reads nothing from info, so a deserialized model starts
        ''' with no grid attached.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(Nothing)
        End Sub

        Public Sub New(ByVal grid As GridModel)
            MyBase.New(grid)
        End Sub

        Public Overrides Function CreateRenderer(ByVal control As Syncfusion.Windows.Forms.Grid.GridControlBase) As Syncfusion.Windows.Forms.Grid.GridCellRendererBase
            ' Passing Me lets the renderer reach the model that created it through its base class.
            Return New LinkLabelCellRenderer(control, Me)
        End Function

    End Class
#End Region

End Namespace
