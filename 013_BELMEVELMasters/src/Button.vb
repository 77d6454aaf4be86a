Namespace Global.BELMEVEL.UtilityMethods
    ''' <summary>The command buttons of a master screen.</summary>
    Public NotInheritable Class Button
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sets which commands a master screen offers for its state: Delete only for an entry that
        ''' is stored (not in create mode); Create New always.
        ''' </summary>
        Public Shared Sub CheckFormControls(ByVal frm As Form)
            Dim master As MasterBaseNew = TryCast(frm, MasterBaseNew)
            If master Is Nothing Then Return
            master.ShowDelete = Not master.IsAddMode
            master.ShowCreateNew = True
        End Sub
    End Class
End Namespace
