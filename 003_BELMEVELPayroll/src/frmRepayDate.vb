''' <summary>
''' A Friend class with no members of its own, visible only within its assembly.
''' </summary>
Friend Class frmRepayDate

End Class
