Imports System.Reflection
Imports BELMEVEL

''' <summary>A letter typed without Alt that no control takes opens no menu of the main window.</summary>
<Collection("Company")>
Public Class MenuLettersTests

    <Fact>
    Public Sub ALetterWithoutAltOnANewCostCentreClassOpensNoMenu()
        OnMaster(WID.Masters.Accounts.CostCentreClass,
                 Sub(cls)
                     ' "t" as the keyboard hands a letter no control takes: to the screen's dialog characters.
                     cls.GetType().GetMethod("ProcessDialogChar", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cls, New Object() {"t"c})
                     Application.DoEvents()
                     Assert.False(MenuEntry(cls.MdiParent, "&Tools").DropDown.Visible)
                 End Sub)
    End Sub
End Class
