' Plain serializable holder of calculation, percentage, rounding and zero-removal settings, as
' public fields without behaviour.
Imports System.Xml.XPath
Imports Microsoft.VisualBasic

<Serializable()>
Public Class AdditionalAccountingEntries
    Public TypeofCalculation As Integer
    Public valuePercent As Decimal
    Public RoundingMethod As Integer
    Public RoundingLimit As Decimal
    Public RemoveIfZero As Boolean
    Public UnitValueBasis As String
End Class
