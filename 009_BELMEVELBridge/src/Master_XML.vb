' Declares the state of an MSXML-based master import (a saved flag, unit data, group name
' patterns, a counter and maximum, alias names) and a routine for each kind of master. Every
' routine has an empty body or returns its type's default (False, 0 or Nothing). So none reads a
' node, opens a file or writes a recordset, and no call order matters.
Imports BELMEVEL.Bridge.Module1
Imports System
Imports ADODB
Imports MSXML2
Imports DevExpress.XtraEditors
Imports BELMEVEL.Bridge.modMain
Imports BELMEVEL.Bridge.MapperModule
Imports BELMEVEL.Bridge.Mapper.CurrenciesMapper
Imports BELMEVEL.Core
Public Class Master_Xml
    Private bRecordSaved As Boolean
    Private tUnitData() As UnitData
    Private sPrimaryGroupPattern As String
    Private sOtherGroupPattern As String
    ''' <summary>
    ''' iCnt is Decimal while iMax is Integer, so comparing them widens iMax to Decimal.
    ''' </summary>
    Private iCnt As Decimal
    Private iMax As Integer
    Private sAliasArray() As String

#Region "Common Procedure : Start of Code"

    Private Sub CommonProc(ByVal lid As Integer, ByVal cVal As String, _
                           ByRef rsRecordSet As Recordset, ByVal oNodeArray As IXMLDOMNodeList, ByRef bExRate As Boolean, ByVal sUserSymbol As String)
    End Sub

    ''' <summary>
    ''' Returns False for every node list and unit argument; the optional AddlUnit, Denominator and
    ''' Conversion default to 0, so a caller may omit them.
    ''' </summary>
    Private Function CommonSaveProc(ByVal oNodeList As IXMLDOMNodeList, ByVal lMainId As Integer, ByVal sType As String,
                           ByVal lUnitID As Integer, Optional ByVal AddlUnit As Integer = 0, Optional ByVal Denominator As Decimal = 0,
                           Optional ByVal Conversion As Decimal = 0) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing, which for a Decimal result is 0, whatever units and ratios are passed;
    ''' nothing is divided by Denominator, so a zero Denominator raises no error.
    ''' </summary>
    Private Function ConvertUnitsToBaseUnits(ByVal stdUnit As String, ByVal BaseUnits As Integer, ByVal AddlUnits As Integer,
                           ByVal Conversion As Decimal, ByVal Denominator As Decimal) As Decimal
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives 0 for every UnitID, base unit or not.
    ''' </summary>
    Private Function GetBaseUnitID(UnitID As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Like the other Get lookups below, maps any text to 0, including an empty or unknown name.
    ''' </summary>
    Private Function GetCodeforTaxClassification(Name As String) As Integer
        Return 0
    End Function


    Private Function GetExciseDuties(TypeOfDuty As String) As Integer
        Return 0
    End Function


    Private Function GetExciseMethodOfCalc(Method As String) As Integer
        Return 0
    End Function

    Private Function GetExciseNatureOfPurchase(Nature As String) As Integer
        Return 0
    End Function

    Private Function GetPositionIndex(GroupID As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Returns False for every unit ID, so no unit is ever reported as a base unit.
    ''' </summary>
    Private Function isBaseUnit(UnitID As Integer) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Returns False without opening strFilename; LoadXmlFile below does the same for sFileName, so
    ''' both report a failed load even for an existing file.
    ''' </summary>
    Private Function LoadDocument(ByVal strFilename As String) As Boolean
        Return False
    End Function

    Private Function LoadXmlFile(ByVal sFileName As String) As Boolean
        Return False
    End Function
    Public Sub n()
    End Sub

    Private Sub ShowError(e As ErrObject)
    End Sub


#End Region

    Private Sub SaveAlias(ByRef rsRecordSet As Recordset, ByVal lid As Integer, ByVal sValue As String)
    End Sub

    ''' <summary>
    ''' unit defaults to Nothing, so a price list can be passed without a UnitRatio; the body
    ''' ignores all three arguments.
    ''' </summary>
    Private Sub SavePriceList(ByVal oNode As IXMLDOMNode, ByVal lStockItemId As Integer,
                          Optional ByVal unit As UnitRatio = Nothing)
    End Sub

    Private Sub SaveScenariosList(ByVal sType As String, _
                            ByVal oNode As IXMLDOMNode, ByVal lParentId As Integer, ByRef rsSave As Recordset)
    End Sub

    Private Sub StoreAllocation(ByVal sType As String, ByVal oNode As MSXML2.IXMLDOMNode, ByVal lParentId As Integer, _
                            ByVal rsSave As ADODB.Recordset, ByVal bBudgetDtl As Boolean)
    End Sub

    Private Sub StoreBudget(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    ''' <summary>
    ''' This and the other Store routines take an IXMLDOMNodeList, plus bIsParent for tree masters,
    ''' and leave both the list and the database untouched.
    ''' </summary>
    Private Sub StoreCostCategory(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreCostCentre(ByVal oNodeList As IXMLDOMNodeList, ByVal bIsParent As Boolean)
    End Sub
    Private Sub StoreCurrencyData(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreGodownData(ByVal oNodeList As IXMLDOMNodeList, ByVal bIsParent As Boolean)
    End Sub


    Private Sub StoreGroupData(ByVal oNodeList As IXMLDOMNodeList, ByVal bIsParent As Boolean)
    End Sub
    Private Sub StoreIncludeExcludeList(ByVal oNode As MSXML2.IXMLDOMNode, ByVal lVoucherClassID As Integer,
                                   ByVal sType As String, ByVal rsTemp As ADODB.Recordset)

    End Sub



    Private Sub StoreInterestAllocation(ByVal oNode As MSXML2.IXMLDOMNode,
                                         ByVal rsRecordSet As ADODB.Recordset, ByVal iLedgerId As Decimal, ByVal ilBillAllocNumber As Decimal)
    End Sub
    Private Sub StoreLedgerData(ByVal oNodeList As IXMLDOMNodeList, ByVal bIsParent As Boolean)
    End Sub

    Private Function GetCommissionMethod(ByVal CommissionMethod As String) As Integer
        Return 0
    End Function

    Private Sub StorePrefixSuffixList(ByVal oNode As MSXML2.IXMLDOMNode, ByVal rsRecordSet As ADODB.Recordset, ByVal lVoucherTypeID As Integer, ByVal sType As String)
    End Sub
    Private Sub StoreScenario(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreStockCategory(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreStockGroup(ByVal oNodeList As IXMLDOMNodeList, ByVal bIsParent As Boolean)
    End Sub
    Private Sub StoreStockItems(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreToVoucherClassLedgerList(ByVal oNode As MSXML2.IXMLDOMNode, _
                                    ByVal bIsDefault As Boolean, ByVal lVoucherClassID As Integer, ByVal rsRecordSet As ADODB.Recordset)

    End Sub
    Private Sub StoreUnitData(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub StoreVoucherType(ByVal oNodeList As IXMLDOMNodeList)
    End Sub
    Private Sub UpdateCurrencyTableAsPerLicense()
    End Sub


    ''' <summary>
    ''' Marked Obsolete without a message, so each use draws a build warning; it returns Nothing, a
    ''' null string rather than an empty one.
    ''' </summary>
    <Obsolete> _
    Private Function ExtractUnit(value As String) As String
        Return Nothing
    End Function
End Class
