' View that makes new weekly-off entities through CreateWeeklyOff.
Imports System.Data.OleDb


Public Interface IWeeklyOffView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateWeeklyOff() As IWeeklyOff

#End Region

End Interface
