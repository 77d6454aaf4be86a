Imports System.IO

''' <summary>Folders and files the Bridge works with.</summary>
Public Module Globals

    ''' <summary>
    ''' The Bridge's working folder, where the wizard keeps its export database (exptop.mdb): the
    ''' user's application data, apart from the program's folder (ends with a separator; paths are
    ''' appended with &amp;).
    ''' </summary>
    Public ReadOnly WorkingDirectory As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Bridge") & Path.DirectorySeparatorChar

    ''' <summary>The program's folder, where BridgeSetup.exe lives.</summary>
    Public ReadOnly AppDirectory As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>The conversion database the wizard writes to.</summary>
    Public ConversionFileName As String

End Module
