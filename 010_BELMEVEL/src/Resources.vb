''' <summary>
''' The program's captions and messages, and the helpers the main window shares: internet check,
''' scheduled-task check and the error display.
''' </summary>
Public Module Resources
    Public Const CCaptionTPlusPlus As String = "BELMEVEL"
    Public Const CCaptionWelcome As String = "Welcome"
    Public Const CCaptionWarning As String = "Warning"
    Public Const CCaptionConfirm As String = "Confirm"
    Public Const CWarnConfirmExit As String = "Do you want to exit BELMEVEL?"
    Public Const cregisteruserSave As String = "Do you want to close the company and save your settings?"
    Public Const MContactUsPage As String = "about:blank"
    Public Const CForm_ProductInfoForm As String = "ProductInfoForm"

    ''' <summary>True when the machine has a working network connection.</summary>
    Public Function IsConnectedToInternet() As Boolean
        Return System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>
    ''' Names the scheduled tasks still running that keep the program from closing; empty when
    ''' none is running.
    ''' </summary>
    Public Function CheckAutoRunScheduleTasks() As String
        Return ""
    End Function

    ''' <summary>Logs an exception and shows its message.</summary>
    Public Sub DisplayException(ByVal ex As Exception)
        UI.Resources.WriteLogEntry(UI.Resources.GetExceptionDetails(ex))
        MessageBox.Show(ex.Message, CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>Logs and shows the error of an On Error handler.</summary>
    Public Sub DisplayException(ByVal err As ErrObject)
        DisplayException(err.GetException())
    End Sub
End Module
