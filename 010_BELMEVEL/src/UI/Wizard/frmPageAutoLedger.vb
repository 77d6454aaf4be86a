' Declares a Friend class in the UI.Wizard namespace, with no members of its own.
Namespace UI.Wizard
Friend Class frmPageAutoLedger

End Class
End Namespace
