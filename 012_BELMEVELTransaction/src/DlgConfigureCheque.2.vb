''' <summary>
''' Partial with its designer file, which declares its members.
''' </summary>
Public Class DlgConfigureCheque

End Class
