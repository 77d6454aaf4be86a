''' <summary>Guess: an account book (series of vouchers) a voucher screen posts to: its id and the screen's.</summary>
Public Class AccountBook
    Public Property ID As Integer
    Public Property FormID As Integer
End Class
