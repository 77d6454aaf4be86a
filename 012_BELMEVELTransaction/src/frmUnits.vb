' Gives IUnits callers a ParamUnits object stored in mUnit, which Parameters returns and replaces
' as given. SetData and GetUnit2ConversionDataTable take no arguments and work only on the form's
' own state.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Transaction
Imports System.Data.SqlTypes
Imports DRADEREL
Imports VSCSStartClass
Imports CSCode.vscs
Imports CommandMapper


Public Class frmUnits
    Implements IUnits


#Region "Form Variable"
    ''' <summary>
    ''' The only state the form keeps, shared between Parameters and SetData.
    ''' </summary>
    Private mUnit As ParamUnits
#End Region

#Region " Properties "
    Public Property Parameters() As ParamUnits Implements IUnits.Parameters
        'Property is defined to set the Field Object.
        Get
            Return mUnit
        End Get
        Set(ByVal Value As ParamUnits)
            mUnit = Value
        End Set
    End Property

#End Region

#Region "Get a list of Unit 2 from CFG_ConvertStockItem"

    Private Sub GetUnit2ConversionDataTable()

    End Sub

#End Region

    Public Sub SetData() Implements IUnits.SetData

    End Sub

End Class
