Imports System.IO

''' <summary>Where the licence lives and how the program is called in licence messages.</summary>
Friend Module LicensingGlobals

    ''' <summary>The folder of the licence file mdlLicense.dat (the program's data folder T++).</summary>
    Public ReadOnly Property licDir() As String
        Get
            Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "T++")
            Directory.CreateDirectory(folder)
            Return folder
        End Get
    End Property

    Public Function GetApplicationTitle() As String
        Return System.Windows.Forms.Application.ProductName
    End Function

End Module
