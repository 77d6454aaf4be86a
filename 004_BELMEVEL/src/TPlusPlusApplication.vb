Imports Syncfusion.Collections.BinaryTree

'------------------------------------------------------------------------------------------------------------------------------
'------------------------------------------------------------------------------------------------------------------------------

''' <summary>
''' The Class that defines a wrapper for the ITPPApplication inerface.
''' Much like the WCL Applcication class, this class is intented to provide
''' an easy interface for obtaining references to the main interfaces used
''' for accessing the Eldazo application's containers and components
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class TPlusPlusApplication

#Region " Class Interface "

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Static Variable holding the singleton instance
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared ReadOnly appInstance As TPlusPlusApplication       'Always an instance of the class or Nothing.

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the singleton application instance
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetInstance() As TPlusPlusApplication
        ' As written this returns Nothing, so callers must check the result before reading Session
        ' or SessionUI.
        Return Nothing
    End Function

#End Region

#Region " Class Properties and Methods "

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a reference to the current apllications session interface
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property Session() As ITPPInstance
        Get
            ' Returns Nothing as written, so callers must check before use.
            Return Nothing
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a reference to the current applications user interface
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property SessionUI() As TPPUI
        Get
            ' Returns Nothing as written, so callers must check before use.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The constructor is private and the class is NotInheritable, so no code outside this class
    ''' can create an instance.
    ''' </summary>
    Private Sub New()
        MyBase.New()

    End Sub

#End Region

End Class

'--eof --------------------------------------------------------------------------------------------------------------------
