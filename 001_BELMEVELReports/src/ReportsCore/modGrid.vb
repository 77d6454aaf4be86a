' Grid-row and combo helpers in a public module. Option Strict Off lets the Object-typed form
' parameters be used late-bound. The module-level sSQL and Rs exist once for the whole process, so
' any member that uses them shares the same query text and ADODB recordset.
Option Strict Off
Option Explicit On

Imports BELMEVEL.Reports.ReportsCore
Imports DBOperations
Imports DBOperations.Enumerators

Namespace ReportsCore
Public Module ModGrid

    #Region " Get FullName functions "
    ''' <summary>
    ''' Only gs_Ledger has an explicit value, so the rest number on from it, gs_Item as 1 through
    ''' gs_CostCentreClass as 6; inserting a member shifts every member after it.
    ''' </summary>
    Public Enum eGetCode
        gs_Ledger = 0
        gs_Item
        gs_Godown
        gs_CostCategory
        gs_CostCentre
        gs_VoucherClass
        gs_CostCentreClass
    End Enum


    Private sSQL As String
    Private Rs As ADODB.Recordset

    Public Function GetCode(ByRef m_Name As String, ByRef m_Table As eGetCode) As Integer

    End Function

    #End Region

    Public Sub DeleteVoucherCreateRows(ByVal dRow As Double, ByRef frmName As Object)

    End Sub

    Public Function FillCombo(ByRef msql As String, ByRef m_Field As String) As String

    End Function

    Public Function FillComboText(ByRef msql As String, ByRef m_Field As String) As String

    End Function

    Public Function FillPendingBills() As String

    End Function

    Public Function RowsDelete(ByRef nRow As Double, ByRef SRow As Double, ByRef Form_Name As Object, ByRef mCol As Double) As Decimal

    End Function

    Public Function GetFullName(ByRef m_Name As String, ByRef AliasTable As String, ByRef MainTable As String, ByRef m_Field As String) As String

    End Function

End Module
End Namespace
