Imports System.IO
Imports System.Windows.Forms.OpenFileDialog
Imports System.Windows.Forms.Form

#Region "OLE Help Object"
Public Class OLEObjectHelper
    ''' <summary>
    ''' saves a OLE object in database
    ''' </summary>
    ''' <param name="RemoteID"></param>
    ''' <param name="file"></param>
    ''' <returns></returns>

    Public Shared Function SaveObject(ByVal RemoteID As String, ByVal file As FileDetails) As Boolean
        Dim strQuery As String
        Try
            strQuery = "UPDATE FileMaster SET objReference = ? WHERE RemoteID = '" & Replace(RemoteID, "'", "''") & "'"
            Call ImageHelper.InsertInImageTable(strQuery, file.Data)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    '''  opens a file
    ''' </summary>
    ''' <returns>a FileDetails object containg the file details</returns>
    ''' <remarks></remarks>
    Public Shared Function OpenFile(Optional ByVal Filter As String = "All Files|*.*", Optional ByVal DefaultExtension As String = "") As FileDetails
        Using dlg As New OpenFileDialog

            dlg.Filter = Filter
            dlg.DefaultExt = DefaultExtension

            OpenFile = Nothing

            If dlg.ShowDialog() = DialogResult.OK Then
                OpenFile = GetFileDetails(dlg.FileName)
            End If
        End Using

        Return OpenFile
    End Function

    ''' <summary>
    ''' returns a FileDetail object containing the File details
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>


    Public Shared Function GetFileDetails(ByVal FileName As String) As FileDetails

        Dim fi As New FileInfo(FileName)
        Dim oFile As FileDetails = Nothing

        If fi.Exists = True Then
            oFile = New FileDetails

            oFile.FileName = fi.Name
            oFile.Extension = fi.Extension
            oFile.FileSize = fi.Length
            oFile.Data = System.IO.File.ReadAllBytes(FileName)
        End If

        Return oFile
    End Function

End Class
#End Region
