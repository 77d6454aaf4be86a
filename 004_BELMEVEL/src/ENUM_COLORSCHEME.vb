''' <summary>
''' Colour schemes a screen can carry (ColorSchemeAttribute, BaseScreen.Style): themes and the
''' per-area schemes of masters, vouchers, reports and lists.
''' </summary>
Public Enum ENUM_COLORSCHEME
    CS_DEFAULT
    ThemeDefault
    Unchanged
    Primary
    CLASSIC_BLUE
    BLUE
    RED
    Green
    Turquoise
    Crimson_Lake
    lavenderBlue
    gold
    Lawn
    Fuchsia
    ColorVariant3
    AERO
    XP
    Office2007
    OFFICE2007BLUE
    SchemeVS2010
    SCHEME2
    Scheme_Tri
    Tabcolor
    NOENTRY
    COLORSCHEME_EXTRACTED_FROM_FILE_TYPE
    ecsBELMEVEL_Startup
    ecsBELMEVEL_Gallery
    Masters
    Reports
    Report
    LedgerReports
    SerialNumberDetails
    SmartList
    CS_SMARTLIST
    MANUFACTURING
    MANU
    GROUP_INTEREST
    DAYBOOK_COLORSCHEME
    CREDIT_OR_LIABILITY_DUE
    APP_STOCK_TRANSACTION
    ADMIN
End Enum
