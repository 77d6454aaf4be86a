''' <summary>The masters a master screen can be configured for (frmVoucherType.ConfigureMasterType, clsMasters.GetList).</summary>
Public Enum EnumMasters
    VoucherType = 1
End Enum
