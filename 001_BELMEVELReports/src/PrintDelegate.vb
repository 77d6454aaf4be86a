''' <summary>
''' Runs the print preview's rendering off the screen thread.
''' </summary>
Public Delegate Sub PrintDelegate()
