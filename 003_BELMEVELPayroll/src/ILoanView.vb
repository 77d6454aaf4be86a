' View that makes new loan entities through CreateLoan.
#Region " ILoanView "

Public Interface ILoanView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateLoan() As ILoan

#End Region

End Interface

#End Region
