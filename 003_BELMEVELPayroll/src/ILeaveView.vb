''' <summary>
''' View that makes new leave entities through CreateLeave.
''' </summary>
Public Interface ILeaveView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateLeave() As ILeave

#End Region

End Interface
