Imports System.Reflection
Imports BELMEVEL.UI

''' <summary>Once a modal box over the main window is closed, the keys reach the main window again (Alt+W closes the report).</summary>
<Collection("Company")>
Public Class ModalHotKeysTests

    <Fact>
    Public Sub AfterTheReportOptionsAreCancelledAltWFromTheReportClosesIt()
        WithMain(Sub(main)
                     OpenGalleryEntry(Of ReportForm)(main, Keys.Alt Or Keys.R, "DayBook")
                     Dim report As Form = main.ActiveMdiChild
                     Application.DoEvents()
                     ' F12: the report's options, closed with Cancel.
                     Answering(Sub(d) CType(Field(d, "btnCancel"), Button).PerformClick(), Sub() Press(main, Keys.F12))
                     Application.DoEvents()
                     Assert.True(main.ContainsFocus)

                     ' Alt+W as the keyboard hands it in: to the report's control that has the focus (its grid).
                     Dim focused As Control = report.ActiveControl
                     focused.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(focused, New Object() {New Message, Keys.Alt Or Keys.W})
                     Application.DoEvents()
                     Assert.True(report.IsDisposed)
                 End Sub)
    End Sub
End Class
