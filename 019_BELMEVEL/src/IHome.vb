''' <summary>
''' The program's shell as the masters see it: the main window hands one in (WindowView.HomeModule)
''' to open a screen by its window ID and to refresh its home page when a screen closes.
''' </summary>
Public Interface IHome
    ''' <summary>Opens the screen whose window ID is sWID.</summary>
    Sub ShowHomeModule(ByVal sWID As String)
    ''' <summary>Refreshes the home page (a screen has closed).</summary>
    Sub UpdateHomeModule()
End Interface
