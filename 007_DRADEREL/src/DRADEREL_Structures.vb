' Declares plain value types used across the program: file content with its name, extension and
' display flag, a currency conversion record, and an internal bundle of bill, balance, rounding
' and interest fields.
Imports BELMEVEL
Imports System.Xml.XPath

Public Structure FileDetails
    ''' <summary>
    ''' Arrays are reference types, so copying a FileDetails value copies the array reference, not
    ''' the bytes.
    ''' </summary>
    Public Data() As Byte
    Public FileName As String
    Public Extension As String
    Public IsDisplayImage As Boolean
End Structure

Public Module Structures

    ''' <summary>
    ''' Pairs an amount in one currency with its amount in the base currency and the factor between
    ''' them, for a given unit.
    ''' </summary>
    <Serializable()> Public Structure ConversionRate
        Public UnitID As Integer
        Public UserCurID As Integer
        Public UserAmount As Decimal
        Public BaseCurID As Integer
        Public BaseAmount As Decimal
        Public ConversionFactor As Decimal
    End Structure

    <Serializable()> Friend Structure SubDetails
        Dim sType As String
        Dim sName As String
        Dim sBillDate As String
        Dim sBillCreditPeriod As String
        Dim cAmount As Decimal
        Dim cClassRate As String
        Dim bIsAdvance As Boolean
        Dim dOpeningBalance As Decimal
        Dim sOpeningBalanceString As String
        Dim iRoundType As eRoundingMethods
        ''' <summary>
        ''' Go by the declared types here: dRoundLimit and iInterestApplFrom hold strings, while
        ''' iInterestStyle, iInterestFromType, iInterestBalanceType and iBillNo hold Decimal values.
        ''' </summary>
        Dim dRoundLimit As String
        Dim dInterestRate As Decimal
        Dim iInterestStyle As Decimal
        Dim sInterestApplOn As String
        Dim iInterestApplFrom As String
        Dim sInterestFromDate As String
        Dim sInterestToDate As String
        Dim iInterestFromType As Decimal
        Dim iInterestBalanceType As Decimal
        Dim iBillNo As Decimal
    End Structure

End Module
