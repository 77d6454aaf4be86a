' Parses quantity text such as "12", "5 kg" or "4 percents of value" into a number and unit names.
' Validate tries a bare number, then a number with one unit, then two units joined by lowercase
' "of", and writes the first match into the shared fields. Those fields are common to all callers,
' and a failed call leaves them unchanged.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class UnitOfMeasure

    Private Const _unit As String = "(?<unit>\D+)?"
    Private Const _unit2 As String = "(?<unit2>\D+)?"
    Private Const _separator As String = "(?:\s+)?"
    Private Const _value As String = "(?<value>(-)?\d+(\.)?(\d+)?)"
    Private Const _value2 As String = "(?<value2>(-)?\d+(\.)?(\d+)?)"

    Public Shared Unit As String
    Public Shared Unit2 As String
    Public Shared Value As Decimal
    Public Shared Value2 As Decimal

    Public Shared Function Validate(ByVal sUserDate As String) As Boolean
        Dim pattern As String = "^" & _value & "$"
        If IsValid(sUserDate, pattern) Then
            Unit = "No"
            Dim match As Match = Regex.Match(sUserDate, pattern)
            ' Parsed with the invariant culture to agree with the regex, which accepts only '.' as
            ' the decimal point.
            Value = Decimal.Parse(match.Groups("value").Value, CultureInfo.InvariantCulture)
            Return True
        End If

        ' The lookahead rejects any lowercase "of" after the number, leaving such text to the
        ' third pattern; "5 kg" gives Value 5 and Unit "Kg".
        pattern = "^" & _value & _separator & "(?!.*of)" & _unit & "$"

        If IsValid(sUserDate, pattern) Then
            Dim match As Match = Regex.Match(sUserDate, pattern)
            Unit = CultureInfo.CurrentCulture.TextInfo.ToTitleCase(match.Groups("unit").Value)
            Value = Decimal.Parse(match.Groups("value").Value, CultureInfo.InvariantCulture)
            Return True
        End If

        'Case like 4PercentsOfValue i.e. Percents or Per Cents
        pattern = "^" & _value & _separator & _unit & "of" & _separator & _unit2 & "$"

        ' "4 percents of value" gives Value 4, Unit "Percents " with its trailing space, and Unit2
        ' "Value".
        If IsValid(sUserDate, pattern) Then
            Dim match As Match = Regex.Match(sUserDate, pattern)
            Unit = CultureInfo.CurrentCulture.TextInfo.ToTitleCase(match.Groups("unit").Value)
            Value = Decimal.Parse(match.Groups("value").Value, CultureInfo.InvariantCulture)
            Unit2 = CultureInfo.CurrentCulture.TextInfo.ToTitleCase(match.Groups("unit2").Value)
            Return True
        End If
        Return False
    End Function

    Private Shared Function IsValid(ByVal sInput As String, ByVal validationExpression As String) As Boolean
        ' Nothing or empty input fails before any regex runs.
        If sInput IsNot Nothing AndAlso sInput.Length > 0 Then
            Dim match As Match = Regex.Match(sInput, validationExpression)
            Return match.Success
        End If

        Return False
    End Function
End Class
