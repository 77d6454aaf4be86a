' Extends the DevExpress print preview control so that other code can reach two of its inner
' objects, the progress reflector and the progress bar.
Imports DevExpress.XtraPrinting.Control
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Frames

'http://www.devexpress.com/scid=39410&f=1
Friend Class ReflectPrintControl
    Inherits PrintControl

    Public ReadOnly Property ProgressReflector() As ProgressReflector
        Get
            ' Returns the base control's own fProgressReflector field, not a new instance.
            Return Me.fProgressReflector
        End Get
    End Property

    Public ReadOnly Property PrintProgressBar() As DevExpress.XtraEditors.ProgressBarControl
        Get
            ' Hands out the inherited progressBar field of the preview control.
            Return Me.progressBar
        End Get


    End Property
End Class
