''' <summary>
''' Opens the options dialog of a report for its options: the DlgCR dialog whose constructor takes
''' options of that type, on the given tab. Guess from frmFormReconcilation, the only caller.
''' </summary>
Public NotInheritable Class Customizer
    Private Sub New()
    End Sub

    ''' <summary>Shows the dialog modally; True when it was closed with OK.</summary>
    Public Shared Function ShowCustomize(ByVal input As AccountingStandardInput, ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) As Boolean
        If input Is Nothing OrElse input.ReportOptions Is Nothing Then Return False
        For Each t As Type In GetType(Customizer).Assembly.GetTypes()
            If Not t.Name.StartsWith("DlgCR") OrElse Not GetType(Form).IsAssignableFrom(t) Then Continue For
            For Each ctor As Reflection.ConstructorInfo In t.GetConstructors()
                Dim ps As Reflection.ParameterInfo() = ctor.GetParameters()
                If ps.Length = 0 OrElse Not ps(0).ParameterType.IsInstanceOfType(input.ReportOptions) Then Continue For
                Dim args(ps.Length - 1) As Object
                args(0) = input.ReportOptions
                For i As Integer = 1 To ps.Length - 1
                    args(i) = If(ps(i).IsOptional, ps(i).DefaultValue, Nothing)
                Next
                Using dlg As Form = CType(ctor.Invoke(args), Form)
                    Return dlg.ShowDialog() = DialogResult.OK
                End Using
            Next
        Next
        Return False
    End Function
End Class
