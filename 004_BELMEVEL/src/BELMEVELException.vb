Imports System
''' <summary>
''' As its name implies, this is the base class for all other Exception classes used by
''' The Eldazo software. This modules source contains the definition of the
''' ITPPException Interface, and its implementation in the BELMEVELException exception class.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public NotInheritable Class BELMEVELException : Inherits ApplicationException
    Implements ITPPException

#Region "object Members"

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Decription of Errors supported by this exception class
    ''' </summary>
    ''' <remarks></remarks>
    Private mErrorCause As ErrorCases
    ''' <summary>
    ''' Starts as Nothing, so ErrorString returns Nothing until this field is set.
    ''' </summary>
    Private mErrorString As String

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Used like a static stardard.net resource manager instance, used to load constant string
    ''' values when creating the exception classs, based on the constant values passed to the
    ''' constructor by the callilng code.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared exceptionResource As System.Resources.ResourceManager
    ''' <summary>
    ''' Defaults to 0, so an unset row index cannot be told apart from row 0.
    ''' </summary>
    Private mRowIndex As Integer
    ''' <summary>
    ''' Holds any caller object and is returned as it was stored.
    ''' </summary>
    Private mTag As Object

#End Region

#Region "C'tor/D'tor Section for the class"

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' For Introducing this class into the ApplicationException classs hirearchy, 
    ''' the following meber functions must be implmented
    ''' - Default Constructor
    ''' - Constructor overload, passing an Exception string
    ''' - Constructor overload, passing an Exception string and a reference
    '''   to the nested inner exceptrion which was thrown in relation to the
    '''   Exception that was thrown from the current class
    '''  - C'tor code should set additional informtion about the exception, 
    '''    store it in members defined in the class's generic definiton. This 
    '''    should be sent to the C'tirs of the bas class and accessed using base.* 
    '''    properties/methods 
    ''' </summary>
    ''' <remarks></remarks>
    ''' <summary>The error of that case, with its text (ErrorCases.resx; the case's name where it has none) as ErrorString and Message.</summary>
    Public Sub New(ByVal errorEnum As ErrorCases)
        MyBase.New(ErrorText(errorEnum))
        mErrorCause = errorEnum
        mErrorString = Message
    End Sub

    Private Shared Function ErrorText(ByVal errorEnum As ErrorCases) As String
        If exceptionResource Is Nothing Then exceptionResource = New System.Resources.ResourceManager("BELMEVEL.ErrorCases", GetType(BELMEVELException).Assembly)
        Return If(exceptionResource.GetString(errorEnum.ToString()), errorEnum.ToString())
    End Function

    Public Sub New(ByVal errorEnum As ErrorCases, ByVal originalException As Exception)
        ' originalException is not passed to MyBase.New, so InnerException stays Nothing for this
        ' overload.
        MyBase.New()

    End Sub

    ''' <summary>
    ''' errorString is not passed to the base class, so Message does not carry it.
    ''' </summary>
    Public Sub New(ByVal errorEnum As ErrorCases, ByVal errorString As String)
        MyBase.New()

    End Sub

    ''' <summary>An error with the text to show (kept as ErrorString and Message) and the part it comes from (Source).</summary>
    Public Sub New(ByVal errorString As String, ByVal source As String)
        MyBase.New(errorString)
        mErrorString = errorString
        Me.Source = source
    End Sub

    ''' <summary>Kinds of input errors a dialog reports with its own text.</summary>
    Public Enum ErrorType
        INVALID_FORMAT
    End Enum

    ''' <summary>An input error of the kind given, with the text to show (kept as ErrorString and Message).</summary>
    Public Sub New(ByVal errorKind As ErrorType, ByVal errorString As String)
        MyBase.New(errorString)
        mErrorString = errorString
    End Sub

    ''' <summary>An exception named by its error text (e.g. "ReservedNameViolated"), kept as ErrorString and Message.</summary>
    Public Sub New(ByVal errorString As String)
        MyBase.New(errorString)
        mErrorString = errorString
    End Sub

#End Region

#Region "Class Interface-Exposed Members"

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub AppendToErrorString(ByVal appendString As String) Implements ITPPException.AppendToErrorString

    End Sub


    '------------------------------------------------------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
        Return Nothing
    End Function

    '------------------------------------------------------------------------------------------------------------------------------
    Public ReadOnly Property ErrorCause() As ErrorCases Implements ITPPException.ErrorCause
        Get
            ' ReadOnly, so the cause can only be changed from inside this class.
            ErrorCause = mErrorCause
        End Get

    End Property
    ReadOnly Property ErrorString() As String Implements ITPPException.ErrorString
        Get
            ErrorString = mErrorString
        End Get

    End Property

    Property RowIndex() As Integer
        Get
            Return mRowIndex
        End Get
        Set(ByVal Value As Integer)
            mRowIndex = Value
        End Set
    End Property

    Property Tag() As Object
        Get
            Return mTag
        End Get
        Set(ByVal value As Object)
            mTag = value
        End Set
    End Property

#End Region



End Class
'------------------------------------------------------------------------------------------------------------------------------


'------------------------------------------------------------------------------------------------------------------------------
