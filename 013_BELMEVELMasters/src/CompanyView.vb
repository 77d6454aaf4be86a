''' <summary>
''' The current company's views of its masters (CurrentCompany.View), each loaded with all its
''' records when read.
''' </summary>
Public Class CompanyView
    ''' <summary>All stock categories of the company.</summary>
    Public ReadOnly Property StockCategoryView() As IStockCategoryView
        Get
            Return New StockCategoryView(True)
        End Get
    End Property
End Class
