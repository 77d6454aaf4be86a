' Declares parse state for a text master import: flags for list sections and scenarios, a text
' stream, a recordset, a bill number and prefix/suffix data. Both methods have empty bodies, so
' none of this state changes.
Imports DevExpress.XtraEditors
Imports BELMEVEL.Bridge.Module1
Imports BELMEVEL.Bridge.modMain
Imports BELMEVEL.Bridge.MapperModule
Imports ADODB
Imports Scripting
Imports BELMEVEL.Bridge.Mapper.CurrenciesMapper
Imports DevExpress.XtraEditors.SimpleButton
Imports DevExpress.XtraEditors.LabelControl
Imports BELMEVEL.Core

Friend Class Master_Txt
    Private sTemp As String
    Private bSecondTime As Boolean
    Private bStdCostList As Boolean
    Private ts As Scripting.TextStream
    Private rs As Recordset
    Private bSalesPurchaseListStarted As Boolean
    Private bComponentListStarted As Boolean
    Private sOldPattern As String
    Private MainName As Boolean
    Private lBillNo As Integer

    ''' <summary>
    ''' A Decimal constant of -99; when it is compared with the Integer lBillNo, lBillNo widens to
    ''' Decimal.
    ''' </summary>
    Private Const iFalseBillNo As Decimal = -99


    Private bScenario As Boolean
    Private IsJump As Boolean
    Private bPreSufListStarted As Boolean
    Private tPreSufData() As tPreSufList

    Friend Sub m()
    End Sub
    Private Sub CheckForMasterError(ByRef sFileName As String)
    End Sub
End Class
