''' <summary>One named setting of a print template; Value is its text (or, for "voucher", the voucher).</summary>
Public Class TemplateSetting
    Public Property Value() As Object
End Class
