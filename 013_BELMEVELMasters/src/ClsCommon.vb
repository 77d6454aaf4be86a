''' <summary>
''' What the masters' screens share: the master an Alter command opens, and the features that
''' keep addresses.
''' </summary>
Public NotInheritable Class ClsCommon

    ''' <summary>Features whose masters keep addresses.</summary>
    Public Enum eAddressFeatureType
        FeatureLedger
    End Enum

    ''' <summary>
    ''' The ID of the master the next screen opens for altering; the primary connection ID when
    ''' it creates a new one.
    ''' </summary>
    Public Shared AlterMasterId As String = CStr(Constants.PRIMARYCONNECTIONID)
End Class
