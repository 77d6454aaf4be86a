''' <summary>
''' Marks an option property that a report options' Reset leaves as it is (when DoNotSave).
''' </summary>
<AttributeUsage(AttributeTargets.Property)> _
Public Class DoNotClone
    Inherits Attribute

    Public Property DoNotSave As Boolean = True
End Class
