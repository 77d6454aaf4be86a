Option Strict On 
Option Explicit On 

''' <summary>
''' Module members are shared and can be used without qualification anywhere the BELMEVEL namespace is
''' imported. Both fields are public and writable by any code.
''' </summary>
Public Module Singleton

#Region " Class Interface "

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Static Variable holding the singleton instance
    ''' </summary>
    ''' <remarks></remarks>
    Public BELMEVELApplication As TPlusPlusApplication       ' Holds the single instance of the "application root"
    Public BELMEVELInstance As TPlusPlusInstance             ' Holds the one-and-only Session object.



#End Region

End Module
