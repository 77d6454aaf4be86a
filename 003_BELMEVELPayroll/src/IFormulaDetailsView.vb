' View that makes new formula-details entities through CreateFormula, for payment head formulas.
#Region " Imports "

Imports BELMEVEL.BaseView
Imports BELMEVEL.BaseEntity

#End Region
#Region " IFormulaDetailsView "

Public Interface IFormulaDetailsView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateFormula() As IFormulaDetails

#End Region

End Interface

#End Region
