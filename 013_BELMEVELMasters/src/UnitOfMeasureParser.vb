' Checks a two-part measure written as value, unit, an x, X or * sign, value and unit, and stores
' the parsed parts in shared fields. The first unit must be exactly "kg" or "Ltr", the second
' exactly "ltr" or "pcs", and each value must parse as a Decimal. The shared fields belong to
' every caller, and Unit and Value are stored before the second part is checked, so they can
' change even when the result is False.
Imports System.Text.RegularExpressions

#Region "object"
<Serializable()> _
Public Class UnitOfMeasureParser
    Public Shared Unit, Unit2 As String
    Public Shared Value, Value2 As Decimal
    Private Const _unit As String = "(?<unit>\D+)?"
    Private Const _unit2 As String = "(?<unit2>\D+)?"
    Private Const _separator As String = "(?:\s+)?"
    Private Const _value As String = "(?<value>(-)?(\d+)?(\.)?(\d+)?)"
    Private Const _value2 As String = "(?<value2>(-)?(\d+)?(\.)?(\d+)?)"

    Public Shared Function Validate(ByVal sUserDate As String) As Boolean
        ' For "2.5 kg x4 pcs" the groups hold "2.5", "kg " (trimmed to "kg"), "4" and "pcs", so
        ' Value becomes 2.5 and Value2 becomes 4.
        Return IsValid(sUserDate, _value + _separator + _unit + _separator + "[xX*]" + _value2 + _separator + _unit2)

    End Function

    Private Shared Function IsValid(ByVal sInput As String, ByVal validationExpression As String) As Boolean
        Dim bResult As Boolean
        Dim regex As New Regex(validationExpression)
        Dim validateMatch As Match = regex.Match(sInput)
        Dim sTempValue As String
        Dim sTempUnit As String

        bResult = validateMatch.Success

        If bResult = True Then
            With validateMatch.Groups
                sTempValue = .Item("value").Value.Trim
                sTempUnit = .Item("unit").Value.Trim
            End With

            If Not ((sTempUnit = "kg") Or (sTempUnit = "Ltr")) Then
                bResult = False
            End If

            If bResult = True Then
                Dim dTempValue As Decimal
                bResult = Decimal.TryParse(sTempValue, dTempValue)
                If bResult = True Then
                    Unit = sTempUnit
                    Value = dTempValue
                End If
            End If
            If bResult = True Then
                With validateMatch.Groups
                    sTempValue = .Item("value2").Value.Trim
                    sTempUnit = .Item("unit2").Value.Trim
                End With

                If Not ((sTempUnit = "ltr") Or (sTempUnit = "pcs")) Then
                    bResult = False
                End If

                If bResult = True Then
                    Dim dTempValue2 As Decimal
                    bResult = Decimal.TryParse(sTempValue, dTempValue2)
                    If bResult = True Then
                        Unit2 = sTempUnit
                        Value2 = dTempValue2
                    End If
                End If

            End If

        End If

        Return bResult
    End Function

End Class
#End Region
