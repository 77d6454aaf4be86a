Namespace Global.BELMEVEL.Common
    ''' <summary>One substitute item picked for a stock item, with the amount given for it.</summary>
    <Serializable()> Public Class SubstituteItems
        Public Property ItemID As Integer
        Public Property ItemCode As String
        Public Property ItemName As String
        Public Property StockGroupID As Integer
        Public Property Amount As Decimal
    End Class
End Namespace
