Partial Friend Class frmColumnSettings

End Class
