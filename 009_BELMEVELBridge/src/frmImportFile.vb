' A modal picker for a database file. The user types a path or browses from FilePath, and the
' caller reads DatabaseFile after the form closes. Set FilePath before showing the form.
Imports System.IO

''' <summary>
''' Picks the database file to import or export: the file name (txtSourceFileName), chosen by
''' browsing the FilePath folder; ReadOnly allows only browsing.
''' </summary>
Public Class frmImportFile
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtSourceFileName As New TextBox With {.Location = New Point(12, 12), .Width = 300}
    Friend WithEvents btnBrowse As New Button With {.Text = "Browse...", .Location = New Point(320, 10)}
    ''' <summary>
    ''' A button's DialogResult closes the form when clicked, and DatabaseFile reads that result
    ''' afterwards.
    ''' </summary>
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(160, 44), .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .Location = New Point(240, 44), .DialogResult = DialogResult.Cancel}

    Public Property FilePath() As String = ""

    Public Sub New()
        Me.Text = "Select Database File"
        Me.ClientSize = New Size(404, 80)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        Me.Controls.AddRange(New Control() {txtSourceFileName, btnBrowse, btnOK, btnCancel})
    End Sub

    Public Property [ReadOnly]() As Boolean
        Get
            Return txtSourceFileName.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txtSourceFileName.ReadOnly = value
        End Set
    End Property

    ''' <summary>The chosen file; empty after Cancel.</summary>
    Public Property DatabaseFile() As String
        Get
            ' Before the form closes, DialogResult is None, so the typed text is returned as it
            ' stands.
            Return If(DialogResult = DialogResult.Cancel, String.Empty, txtSourceFileName.Text)
        End Get
        Set(ByVal value As String)
            txtSourceFileName.Text = value
        End Set
    End Property

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        ' The first filter entry lists only .mdb, .xml and .ref files; the second entry shows all
        ' files.
        Using dlg As New System.Windows.Forms.OpenFileDialog With {.InitialDirectory = FilePath, .Filter = "Database Files (*.mdb;*.xml;*.ref)|*.mdb;*.xml;*.ref|All Files (*.*)|*.*"}
            ' Cancelling the browse leaves the typed name unchanged.
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtSourceFileName.Text = dlg.FileName
        End Using
    End Sub

End Class
