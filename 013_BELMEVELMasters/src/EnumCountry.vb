''' <summary>
''' Countries a screen shows country-only options for, compared with the open company's country
''' (019 eCountry, same values). Malaysia is not among the countries a company can be set up for.
''' </summary>
Public Enum EnumCountry
    Malaysia_Myr = 101
End Enum
