' Builds the About dialog entirely in code from this program's assembly metadata: the title
' attribute gives the caption and heading, and the description attribute and assembly version fill
' the two labels below it.
Imports System.Reflection

Namespace UI
    ''' <summary>
    ''' The About box (Help > About, Ctrl+Alt+F1): the program's title, description and version
    ''' from its assembly.
    ''' </summary>
    Friend Class ProductInfoForm
        Inherits Form

        Public Sub New()
            Dim program As Assembly = GetType(ProductInfoForm).Assembly
            Dim title As String = program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title
            Name = CForm_ProductInfoForm
            Text = "About " & title
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(320, 130)
            ' The heading reuses the form's own font family at 14 point bold, and AutoSize lets
            ' each label grow to fit its text.
            Controls.Add(New Label With {.Text = title, .Font = New Font(Font.FontFamily, 14, FontStyle.Bold), .Left = 12, .Top = 12, .AutoSize = True})
            Controls.Add(New Label With {.Name = "lblDescription", .Text = program.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description, .Left = 12, .Top = 46, .AutoSize = True})
            Controls.Add(New Label With {.Name = "lblVersion", .Text = "Version " & program.GetName().Version.ToString(), .Left = 12, .Top = 66, .AutoSize = True})
            Dim ok As New Button With {.Text = "OK", .Left = 232, .Top = 96, .DialogResult = DialogResult.OK}
            Controls.Add(ok)
            ' One button is both the accept and the cancel button, so Enter and Escape each close
            ' the dialog with DialogResult.OK.
            AcceptButton = ok
            CancelButton = ok
        End Sub
    End Class
End Namespace
