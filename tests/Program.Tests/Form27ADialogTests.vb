Imports BELMEVEL.Reports

''' <summary>The Form 27A dialogs (TDS/TCS; no report opens them yet): each field shows on its page and can be clicked.</summary>
<Collection("Company")>
Public Class Form27ADialogTests
    ''' <summary>Shows dlg on its page named page (picked on its tab control, and so on up) and checks that each field of the page (all but the labels) lies inside it and is the control found at its middle.</summary>
    Private Shared Sub AssertFieldsShow(ByVal dlg As Form, ByVal page As String)
        ScreenDriving.WithCompany(Sub()
                                      Using dlg
                                          dlg.Show()
                                          Application.DoEvents()
                                          Dim p As TabPage = CType(Field(dlg, page), TabPage)
                                          Dim c As Control = p
                                          While TypeOf c Is TabPage
                                              Assert.True(TypeOf c.Parent Is TabControl, c.Text & " lies on " & c.Parent.Text & ", not on a tab control")
                                              CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                                              c = c.Parent.Parent
                                          End While
                                          Application.DoEvents()
                                          Dim fields As Control() = p.Controls.Cast(Of Control)().Where(Function(x) Not TypeOf x Is Label).ToArray()
                                          Assert.NotEmpty(fields)
                                          For Each f As Control In fields
                                              Assert.True(p.Visible AndAlso p.ClientRectangle.Contains(f.Bounds), f.Name & " at " & f.Bounds.ToString() & ", its page " & p.Text & " " & p.ClientRectangle.ToString())
                                              Assert.Same(f, p.GetChildAtPoint(New System.Drawing.Point(f.Left + f.Width \ 2, f.Top + f.Height \ 2)))
                                          Next
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub Form27AOpensAndItsInvoicePageShowsItsFields()
        AssertFieldsShow(CType(Activator.CreateInstance(GetType(DlgCRForm27A1).Assembly.GetType("BELMEVEL.Reports.DlgCRForm27A")), Form), "TabPage2")
    End Sub

    <Fact>
    Public Sub Form27A1ShowsItsBoxesOnItsPageTheDateTillAnnexuresAndLastReceiptBesideTheirLabels()
        Dim dlg As New DlgCRForm27A1(New ParamTCS27B(), "3895")
        AssertFieldsShow(dlg, "TabPageAdv1")
        For Each box As String() In {({"txtDateTill", "Label13"}), ({"txtNoOfAnnexures", "Label12"}), ({"txtPreviousReceipt", "Label2"})}
            Assert.Equal(CType(Field(dlg, box(1)), Control).Top, CType(Field(dlg, box(0)), Control).Top)
        Next
    End Sub
End Class
