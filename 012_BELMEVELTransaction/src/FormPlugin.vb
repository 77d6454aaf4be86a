''' <summary>
''' Declares an empty class, visible only within this assembly, with no members.
''' </summary>
Friend Class FormPlugin

End Class
