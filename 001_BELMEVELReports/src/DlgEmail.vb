Option Strict On
Imports Nini.Configuration
Imports System.Windows.Forms
Imports Syncfusion.Windows
Imports BELMEVEL.SmartList
Imports System.Text.RegularExpressions 'Regular Expression

<Serializable()> Public Class DlgEmail

    ''' <summary>
    ''' Only read in Load. GetMailMessage always builds a new MailMessage, so the object passed in
    ''' is never changed.
    ''' </summary>
    Private Message As MailMessage

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal mMessage As MailMessage)
        Me.New()
        Message = mMessage
    End Sub

    ''' <summary>
    ''' The fields are filled only when the dialog was built with a message. The parameterless
    ''' constructor leaves them as the designer set them.
    ''' </summary>
    Private Sub DlgEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Message IsNot Nothing Then

            cboTo.Text = Message.ToEmail
            txtCc.Text = Message.CcEmail
            txtSubject.Text = Message.Subject
            txtBody.Text = Message.Body
        End If
    End Sub

    ''' <summary>
    ''' Shows a message box and returns Nothing when the To address fails the syntax check, so
    ''' callers must test for Nothing. Only To is checked; Cc is copied as typed.
    ''' </summary>
    Public Function GetMailMessage() As MailMessage

        Dim myValidator As New EmailSyntaxValidator
        If myValidator.Valid(cboTo.Text, True) = False Then
            Windows.Forms.MessageBox.Show("The email address is Invalid", "Invalid syntax validation", MessageBoxButtons.OK)
            Return Nothing
        End If
        Dim myMessage As New MailMessage
        myMessage.ToEmail = cboTo.Text
        myMessage.CcEmail = txtCc.Text
        myMessage.Subject = txtSubject.Text
        myMessage.Body = txtBody.Text
        Return myMessage
    End Function

    ''' <summary>Send: closes the dialog with OK when the To address is valid (GetMailMessage gives the message).</summary>
    Private Sub BarItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarItem1.Click
        Dim myValidator As New EmailSyntaxValidator
        If myValidator.Valid(cboTo.Text, True) Then
            DialogResult = DialogResult.OK
        Else
            ValiedEmailSyntax(cboTo.Text)
        End If
    End Sub

    ''' <summary>Cancel: closes the dialog without sending.</summary>
    Private Sub BarItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarItem2.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ValiedEmailSyntax(ByVal value As String)
        Dim myValidator As New EmailSyntaxValidator
        If myValidator.Valid(value, True) = False Then
            Windows.Forms.MessageBox.Show("The email address is Invalid", "Invalid syntax validation", MessageBoxButtons.OK)
        End If
    End Sub
End Class

<Serializable()> Public Class MailMessage
    Public ToEmail As String
    Public CcEmail As String
    Public Subject As String
    Public Body As String
End Class

<Serializable()> Public Class EmailSyntaxValidator
    Private mAccount, mDomain, inputEmail As String
    Private syntaxValid As Boolean

    Private Function CrackEmail(ByVal email As String) As Boolean
        ' Separates the user-name from the host-name
        ' and checks for the presence of illegal characters
        Dim parser As New Regex("\s*([^<@]+)@([^>:;\[\]']+)")
        Dim result As Match = parser.Match(email)

        If result.Success Then
            mAccount = Trim(RemoveBrackets(result.Groups.Item(1).ToString()))
            mDomain = Trim(RemoveBrackets(result.Groups.Item(2).ToString()))
            Return True
        Else
            Return False
        End If

    End Function

    Private Function DomainExtensionValid() As Boolean
        ' Check that the first letter after the last dot in the
        ' domain name is alphabetic - if not, then error.

        Dim parser As New Regex("\.([^\.]+)$")
        Dim result As Match = parser.Match(mDomain)

        If result.Success Then
            ' Group 1 holds at least one character, so index 0 exists. "bar.com" passes on 'c';
            ' "bar.9com" fails.
            Dim firstChar As Char = result.Groups.Item(1).ToString()(0)
            Return (firstChar >= "a"c AndAlso firstChar <= "z"c) OrElse (firstChar >= "A"c AndAlso firstChar <= "Z"c)
        Else
            Return False
        End If

    End Function

    Private Function DomainValid(ByVal TLDrequired As Boolean) As Boolean
        ' Check that the domain-name has at least 2 parts (like foo.com)

        ' Use System.Text.RegularExpressions classes.

        Dim parser As Regex
        Dim result As Match

        If TLDrequired Then
            parser = New Regex("(\.[^\.]+){1,}")
        Else
            parser = New Regex("(\.[^\.]+){1,}")
        End If

        ' Any dot followed by a non-dot character passes: "bar.com" passes, while "bar" and "bar."
        ' fail.
        result = parser.Match(mDomain)
        Return result.Success

    End Function


    Private Function RemoveBrackets(ByVal input As String) As String
        ' Remove brackets - if present
        Return input.Trim("<"c, ">"c)
    End Function

    Private Function Trim(ByVal input As String) As String
        ' Trim spaces from the beginning and end of the string.
        Return input.Trim()
    End Function

    Public Function Valid(ByVal email As String, ByVal TLDrequired As Boolean) As Boolean

        ' Check if the email is valid.
        ' The domain must end in an extension (e.g. foo@bar.com rather than foo@bar)

        inputEmail = email
        ' CrackEmail must run first because both domain checks read mDomain. When it fails,
        ' mDomain and mAccount keep the values from the previous call.
        syntaxValid = CrackEmail(email)

        If syntaxValid Then syntaxValid = DomainValid(TLDrequired)
        If syntaxValid Then syntaxValid = DomainExtensionValid()

        Return syntaxValid

    End Function

    Public ReadOnly Property Domain() As String
        Get
            Return mDomain
        End Get
    End Property

    Public ReadOnly Property Address() As String
        Get
            Return inputEmail
        End Get
    End Property


    Public ReadOnly Property Account() As String
        Get
            Return mAccount
        End Get
    End Property
    Public ReadOnly Property IsValid() As Boolean
        Get
            Return syntaxValid
        End Get
    End Property
End Class
