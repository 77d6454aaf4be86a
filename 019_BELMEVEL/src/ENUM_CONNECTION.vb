' Gives three connection kinds fixed integer values zero through two.
Option Explicit On
Option Strict On

Public Enum ENUM_CONNECTION
    ADODB = 0
    DataShape = 1
    TMPLTO_CON = 2
End Enum
