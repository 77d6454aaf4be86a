' Friend interface, seen only inside this assembly, with one reset method.
Imports BELMEVEL.BaseEntity
Friend Interface _IDisplayOptions

    Sub Reset_Renamed()

End Interface
