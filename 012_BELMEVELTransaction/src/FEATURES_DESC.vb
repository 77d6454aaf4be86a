''' <summary>Features a company can switch on per voucher type (read by GlobalClass.FeatureReader).</summary>
Public Enum FEATURES_DESC
    ''' <summary>Manufacturing orders print with the query-based template 1 / 2.</summary>
    TLMOPRINTTEMPLATE1
    TLMOPRINTTEMPLATE2
End Enum
