' Checks that the ledger screen's non-public setCreditLimit method opens frmCreditLimit as a modal
' dialog. A timer closes whatever modal form appears, so the reflective call can return. The main
' window is hidden and disposed afterwards.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The ledger screen's sub-dialogs on the company database HomeCo.</summary>
<Collection("Company")>
Public Class LedgerDialogsTests
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
    End Sub

    <Fact>
    Public Sub CreditLimitOpensAsADialogFromTheLedgerScreen()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Accounts.Ledger)
            Dim ledger As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmTestLedger")

            Dim seen As String = Nothing
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If box Is Nothing Then Return
                                   t.Stop()
                                   seen = box.GetType().FullName
                                   box.Close()
                               End Sub
            t.Start()
            ' Invoke blocks while the dialog runs its own message loop. The timer's Tick fires
            ' inside that loop, records the dialog's type and closes it, and only then does Invoke
            ' return. If no dialog opens, seen stays Nothing and the assert fails.
            ledger.GetType().GetMethod("setCreditLimit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ledger, New Object() {""})
            t.Dispose()
            Assert.Equal("BELMEVEL.Masters.frmCreditLimit", seen)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
