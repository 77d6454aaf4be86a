''' <summary>
''' The voucher print templates: XML files under the ProgramData folder's VOUCHERTEMPLATE
''' folder (one sub folder per template version).
''' </summary>
Public Class DocumentManager

    ''' <summary>
    ''' The names (without .xml) of the templates; allVersions True takes the version sub folders
    ''' too, False only the top folder. None when the folder is missing.
    ''' </summary>
    Public Shared Function GetTemplatesList(ByVal allVersions As Boolean) As ArrayList
        Dim list As New ArrayList
        Dim folder As String = IO.Path.Combine(BELMEVEL.Masters.clsMasters.GetCurrentUserProgramData(), "VOUCHERTEMPLATE")
        If Not IO.Directory.Exists(folder) Then Return list
        For Each f As String In IO.Directory.GetFiles(folder, "*.xml", If(allVersions, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
            list.Add(IO.Path.GetFileNameWithoutExtension(f))
        Next
        Return list
    End Function
End Class
