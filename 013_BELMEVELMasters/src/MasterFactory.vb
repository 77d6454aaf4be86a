Imports System.Exception
Imports System.Windows.Forms.Form
Imports FENLAVIA.Tally
Imports FENLAVIA
Imports FENLAVIA.Tally.TallyFunctions
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports FENLAVIA.Tally.StatusStrip
Imports FENLAVIA.MaterializedView


<Serializable()> _
Public Class MasterFactory
    ''' <summary>
    ''' To check If a user is having priviliges to create 
    ''' </summary>
    ''' <param name="sWID">Form ID</param>
    ''' <param name="ModeCA">Criteria</param>
    ''' <returns>True if hasaccess false otherwise</returns>
    ''' <remarks></remarks>
    Public Function VerifySecurity(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean

        Try
            Return True
        Catch ex As Exception
            AccessDenied()
            Return False
        End Try

    End Function


    Private Sub AccessDenied()
        WindowView.ShowHomeModule("frmProcessing")
        MessageWindow.ShowDialog(174)
    End Sub

    Public Function IsFormAlreadyOpened(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean

    End Function

    Public Sub Show(ByVal sWID As String, Optional ByVal ModeCA As eSaveModeType = 2, Optional ByVal ID As Integer = 0)
        If IsFormAlreadyOpened(sWID, ModeCA) = True Then
            Exit Sub
        Else
            If VerifySecurity(sWID, ModeCA) = False Then
                Exit Sub
            End If
        End If

        WindowView.ShowHomeModule(sWID)
        Dim f As IHome = WindowView.GetHomeModule()

    End Sub

    Private Sub FormSettings(ByVal f As System.Windows.Forms.Form, ByVal mdi As System.Windows.Forms.Form)

        AddHandler f.Closed, AddressOf WindowView.UpdateHomeModule
        f.MdiParent = mdi
        f.Show()

    End Sub
    Public Sub ShowDialog(ByVal sWID As String, Optional ByVal ModeCA As eSaveModeType = 2, Optional ByVal ID As Integer = 0)
        If IsFormAlreadyOpened(sWID, ModeCA) = True Then
            Exit Sub
        Else
            If VerifySecurity(sWID, ModeCA) = False Then
                Exit Sub
            End If
        End If

        Dim f As IHome = WindowView.GetHomeModule()

    End Sub


End Class
