' View that makes new grade entities through CreateGrade.
Imports System.Data.OleDb

Imports BELMEVEL.BaseMasterView


Public Interface IGradeView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateGrade() As IGrade

#End Region

End Interface
