''' <summary>
''' The program's shell as the masters see it: the main window hands one in (WindowView.HomeModule)
''' to come to the front before a screen opens over it and to refresh its home page when a screen closes.
''' </summary>
Public Interface IHome
    ''' <summary>The screen whose window ID is sWID is about to open: the shell brings up the window it opens in.</summary>
    Sub ShowHomeModule(ByVal sWID As String)
    ''' <summary>Refreshes the home page (a screen has closed).</summary>
    Sub UpdateHomeModule()
End Interface
