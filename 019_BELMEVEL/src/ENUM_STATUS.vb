Option Explicit On
Option Strict On

''' <summary>
''' The state of a voucher in a register: in force, or cancelled.
''' </summary>
Public Enum ENUM_STATUS
    ''' <summary>Zero, so an unset status means a voucher in force.</summary>
    STATUS_NORMAL = 0
    STATUS_CANCEL = 1
End Enum
