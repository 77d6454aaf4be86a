Partial Friend Class DlgSort

End Class
