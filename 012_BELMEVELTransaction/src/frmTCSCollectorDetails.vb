' Declares frmTCSCollectorDetails as a Friend class, usable only inside its own assembly.
Imports DRADEREL
Imports WCLcs

Friend Class frmTCSCollectorDetails


End Class
