''' <summary>
''' Partial with its designer file, which declares its members.
''' </summary>
Partial Public Class DlgConfigureCheque

End Class
