Partial Class DlgCRForm27A

End Class
