' Checks the wizard's first page change. With the import option chosen, the non-public
' cmdNext_Click, invoked by reflection, must hide frame1 and show Frame2 with the year-start date
' picker. It must also set the title to "Select the data" and leave both Back and Next enabled.
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Bridge
Imports Xunit

Public Class WizardTests

    ''' <summary>
    ''' NonPublic reaches the Friend designer members and the private click handler.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A control of the wizard (the designer's fields are Friend).</summary>
    Private Shared Function Ctl(ByVal wizard As frmWizard, ByVal name As String) As Control
        ' An unknown name makes GetProperty return Nothing, and GetValue then throws, so a renamed
        ' control fails the test here.
        Return CType(GetType(frmWizard).GetProperty(name, Flags).GetValue(wizard), Control)
    End Function

    <Fact>
    Public Sub ImportGoesOnToTheFilesPageWithTheYearStartDate()
        Using wizard As New frmWizard
            ' The form is shown first because a child control's Visible reads False while its form
            ' is hidden, which would make the page checks meaningless.
            wizard.Show()
            CType(Ctl(wizard, "optImport"), RadioButton).Checked = True

            ' The handler is called with a null sender and empty arguments, exactly as these
            ' values are passed.
            GetType(frmWizard).GetMethod("cmdNext_Click", Flags).Invoke(wizard, New Object() {Nothing, EventArgs.Empty})

            Assert.True(Ctl(wizard, "Frame2").Visible)
            Assert.False(Ctl(wizard, "frame1").Visible)
            Assert.True(Ctl(wizard, "dtYearStartDate").Visible)
            Assert.Equal("Select the data", Ctl(wizard, "lblTitle").Text)
            Assert.True(Ctl(wizard, "cmdBack").Enabled)
            Assert.True(Ctl(wizard, "cmdNext").Enabled)
        End Using
    End Sub

End Class
