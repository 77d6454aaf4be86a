''' <summary>A warranty period a machine or stock item can carry (tblWarranty); GetWarranty lists them for the machine screen.</summary>
Public Class Warranty
    Inherits BaseMasterEntity
    Implements IWarranty

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    Public Property WarrantyName As String Implements IWarranty.WarrantyName
    Public Property Description As String Implements IWarranty.Description
    Public Property Period As Integer Implements IWarranty.Period
    Public Property PeriodType As eWarrantyType Implements IWarranty.PeriodType

    Private ReadOnly Property WarrantyRemoteID() As String Implements IWarranty.RemoteID
        Get
            Return RemoteID
        End Get
    End Property

    Public ReadOnly Property View() As IWarrantyView Implements IWarranty.View
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Sub SaveAs(ByVal newName As String) Implements IWarranty.SaveAs
    End Sub

    ''' <summary>The warranty periods (WARRANTY_PERIOD_ID, WARRANTY_PERIOD), by name.</summary>
    Public Function GetWarranty() As DataTable Implements IWarranty.GetWarranty
        Return New DBMisc().GetDataTableSQL("SELECT ID AS WARRANTY_PERIOD_ID, Name AS WARRANTY_PERIOD FROM tblWarranty ORDER BY Name")
    End Function
End Class
