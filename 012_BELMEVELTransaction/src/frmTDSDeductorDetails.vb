''' <summary>
''' Declares frmTDSDeductorDetails as a Friend class, usable only inside its own assembly.
''' </summary>
Friend Class frmTDSDeductorDetails


End Class
