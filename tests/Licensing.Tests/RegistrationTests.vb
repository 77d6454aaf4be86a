' Exercises dlgRegistration and dlgExtendedRegistration, built by reflection through non-public
' constructors, against the licence server that Server starts on a loopback port. Each test
' invokes cmdRegister_Click through Click, while AnswerMessageBox closes the message box that the
' click raises and returns its caption and text for the assertions. Server is a shared field, so
' the server starts and the licensing setting is written before the first test instance exists.
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Valnerex.Licensing
Imports Xunit

''' <summary>
''' The registration dialogs (Friend, reached by reflection) against the licence server
''' stand-in on the port of the program's setting: every request is refused.
''' </summary>
Public Class RegistrationTests

    ''' <summary>
    ''' StartServer picks a free port, writes it into the licensing assembly's web service setting,
    ''' and then starts the server there. Every dialog built afterwards talks to that port.
    ''' </summary>
    Private Shared ReadOnly Server As Net.HttpListener = StartServer()
    Private Shared ReadOnly Licensing As Assembly = GetType(LicenseParam).Assembly
    ''' <summary>
    ''' NonPublic is included because the dialogs, their constructors, their controls and
    ''' cmdRegister_Click are not public.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Runs the action and closes the message box it shows; returns "caption|text".</summary>
    Private Shared Function AnswerMessageBox(ByVal action As Action) As String
        ' Stays Nothing if no message box opens while the action runs, and then the callers'
        ' StartsWith, EndsWith and Contains assertions fail.
        Dim shown As String = Nothing
        ' A Windows Forms timer ticks on the UI thread. It still ticks while the action is blocked
        ' in the message box's modal loop, so it can find the box and close it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied with ToList first, because closing
                                   ' a form changes Application.OpenForms while it is being
                                   ' enumerated.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           ' The result has the form "caption|text", for example
                                           ' "License Information|An error occured…", which the
                                           ' tests match with StartsWith or EndsWith.
                                           shown = f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Flags).GetValue(f))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        ' The timer stops once the action returns, so it cannot close a message box that a later
        ' test raises.
        timer.Stop()
        Return shown
    End Function

    Private Shared Sub Click(ByVal dialog As Form)
        ' Calls the handler directly with a Nothing sender, so the dialog never needs to be shown
        ' and the button's Enabled state plays no part.
        dialog.GetType().GetMethod("cmdRegister_Click", Flags).Invoke(dialog, New Object() {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub RegistrationIsRefusedAndTheProgramSaysItWillExit()
        ' The dialog is created with False and is never shown. This differs from the other part,
        ' which passes True and shows the dialog.
        Dim dialog = CType(Activator.CreateInstance(Licensing.GetType("BELMEVEL.Valnerex.Licensing.dlgRegistration"), Flags, Nothing, New Object() {False}, Nothing), Form)

        Dim shown As String = AnswerMessageBox(Sub() Click(dialog))

        Assert.StartsWith("License Information|An error occured while trying to connect to license server.", shown)
        ' After the refusal, the licensing Application type's shared clientExit property is True.
        Assert.True(CBool(Licensing.GetType("BELMEVEL.Valnerex.Licensing.Application").GetProperty("clientExit").GetValue(Nothing)))
        ' The refusal leaves the dialog's DialogResult at None, so the dialog does not close
        ' itself with a result.
        Assert.Equal(DialogResult.None, dialog.DialogResult)
    End Sub

    <Fact>
    Public Sub ExtendedRegistrationReachesTheServerAndIsNotExtended()
        ' The fresh LicenseParam is handed to the dialog, and its data array receives whatever the
        ' server answers.
        Dim license As New LicenseParam
        Dim dialog = CType(Activator.CreateInstance(Licensing.GetType("BELMEVEL.Valnerex.Licensing.dlgExtendedRegistration"), Flags, Nothing, New Object() {license}, Nothing), Form)
        ' The serial is 20 characters, counting the dashes: three groups of five, a two-letter
        ' group and three dashes.
        CType(dialog.GetType().GetProperty("txtSerialNumber", Flags).GetValue(dialog), Control).Text = "ABCDE-FGHIJ-KLMNO-PQ"

        Dim shown As String = AnswerMessageBox(Sub() Click(dialog))

        ' The server's Refusal text appears in LICENSE_MESSAGE, which shows that the request
        ' reached the server.
        Assert.Contains(LicenseServer.Program.Refusal, license.data(GetLicense.LICENSE_MESSAGE))
        Assert.DoesNotContain("Successful registration", shown)
        Assert.Equal("", license.data(GetLicense.SERIAL_NUMBER))
    End Sub

    <Fact>
    Public Sub ExtendedRegistrationNeedsTwentyCharacters()
        Dim license As New LicenseParam
        Dim dialog = CType(Activator.CreateInstance(Licensing.GetType("BELMEVEL.Valnerex.Licensing.dlgExtendedRegistration"), Flags, Nothing, New Object() {license}, Nothing), Form)
        ' This serial is 19 characters, one short of the 20 the dialog checks for.
        CType(dialog.GetType().GetProperty("txtSerialNumber", Flags).GetValue(dialog), Control).Text = "ABCDE-FGHIJ-KLMNO-P"

        Dim shown As String = AnswerMessageBox(Sub() Click(dialog))

        Assert.EndsWith("|Serial Number of 20 characters is incorrect length.", shown)
        ' LICENSE_MESSAGE stays empty because the length check stops the registration before any
        ' server answer is recorded.
        Assert.Equal("", license.data(GetLicense.LICENSE_MESSAGE))
    End Sub

End Class
