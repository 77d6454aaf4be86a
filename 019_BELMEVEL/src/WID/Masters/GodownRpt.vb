' Declares fixed text keys under BELMEVEL.WID.Masters in two classes: Inventory with nineteen and
' POS with one. Both Namespace blocks add to the same namespace. Every member is a Const read
' through its class without an instance.
Namespace WID.Masters
Public Class Inventory
    Public Const StockGroups As String = "{802C232F-4B09-401E-8AA6-B3A4079CFBF5}"
    Public Const StockCategories As String = "{A39E633B-4390-4B9D-B51A-2E851CE120F0}"
    Public Const StockItems As String = "{73D1B95C-11C9-4D13-A775-6640DF6D7217}"
    Public Const PriceList As String = "{67695296-AAF0-4DBA-B726-55A34C622743}"
    Public Const ReorderLevels As String = "{FE5B0AA8-9363-4227-8CDB-192E2EB19296}"
    Public Const Godowns As String = "{9B87A212-9BFB-4AE8-A876-F17724827BD0}"
    Public Const UnitsOfMeasure As String = "{9AAB898A-B0FD-42BA-B510-737CBA4BF8A5}"
    ''' <summary>
    ''' From PriceLevel on, several values use lower-case hex letters; the text is kept exactly as
    ''' written, so a case-sensitive match must use the same casing.
    ''' </summary>
    Public Const PriceLevel As String = "{ebf2372f-474d-41c7-b8aa-2f3f5c426df8}"
    Public Const SalesPerson As String = "{fff2c17c-5f54-445f-a616-3a9b02e6e3d6}"
    Public Const ItemAttributes As String = "{ca1384bf-5d3d-4e10-b40d-631424ee96f1}"
    Public Const Warranty As String = "{769BFD1E-788B-41ec-9C50-4C0F8A46C93A}"
    Public Const DiscountScheme As String = "{839CF857-0642-477B-B8F2-73BEA4A6B798}"
    Public Const Brand As String = "{2422AE2A-27F0-477A-8E35-ABA1D2C8FA70}"
    Public Const Manufacturer As String = "{85522A12-A745-4A9F-8A8B-2CD8EFD7CBC5}"
    Public Const ExciseTypeOfDuty As String = "{3FDE7E0F-8E14-471b-B76E-323CF33988AD}"
    Public Const TypeOfItem As String = "{666156E2-1733-4813-B995-6B87A9365A95}"
    Public Const MRPList As String = "{C0DACEBF-0476-4100-AA1A-AE24D338225C}"
    ''' <summary>
    ''' Attributes and AttributesDetails are separate keys from ItemAttributes above.
    ''' </summary>
    Public Const Attributes As String = "{78F406C6-3061-4599-91F3-DEE3BF3B52EE}"
    Public Const AttributesDetails As String = "{79504D37-C303-4ba7-9890-32837CB440EF}"

End Class
End Namespace

Namespace WID.Masters
Public Class POS
    Public Const Tender As String = "{099645D9-A023-4CA3-886E-A6886E782E03}"

End Class
End Namespace
