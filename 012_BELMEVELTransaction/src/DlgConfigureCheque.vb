Partial Class DlgConfigureCheque

End Class
