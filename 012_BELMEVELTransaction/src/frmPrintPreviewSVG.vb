' A maximized DevExpress toolbar form for previewing printed vouchers, built around the
' VoucherPrintFactory passed to its constructor. On load it forces the setup button visible,
' routes the popup container's cancel click to a local handler and maximizes the window. The setup
' button binds the popup to a page whose name comes from the factory's product type, then shows
' it. The Close button closes the form.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports System.ComponentModel

Public Class frmPrintPreviewSVG

    Public Event Done(ByVal sender As Object)
    ''' <summary>
    ''' Because pd is passed ByRef, a handler can assign the SVGPrintDocument that the raiser then
    ''' reads back.
    ''' </summary>
    Public Event GetDocument(ByVal sender As Object, ByRef pd As SVGPrintDocument)

    ''' <summary>
    ''' Assigned only in the constructor and read when the setup button is clicked, so a Nothing
    ''' factory fails at that click rather than at construction.
    ''' </summary>
    Dim Factory As VoucherPrintFactory

    Sub New(ByVal mFactory As VoucherPrintFactory)
        InitializeComponent()

        Me.Factory = mFactory


    End Sub

    Private Sub frmPrintPreviewSVG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The item is looked up by its name string, so this line depends on the designer keeping
        ' the item named exactly "bbiSetup".
        Me.BarManager1.Items.Item("bbiSetup").Visibility = BarItemVisibility.Always
        ' This is wired here with AddHandler instead of a Handles clause, so the cancel click only
        ' reaches the handler once Load has run.
        AddHandler Me.PopupControlContainer1.PopupCancelClick, AddressOf PopupControlContainer1_Click

        Me.Bar3.GetVisibleLinks()

        Me.WindowState = Windows.Forms.FormWindowState.Maximized

    End Sub
    Private Sub PreviewGenerated(ByVal sender As Object)

    End Sub

    Private Sub PaintSVG()

    End Sub

    Private Sub frmPrintPreviewSVG_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Every key goes to the base implementation, so shortcuts keep their default handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub bbiConfigure_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfigure.ItemClick
    End Sub

    Private Sub bbiPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrint.ItemClick
    End Sub

    Private Sub bbiFirst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiFirst.ItemClick
    End Sub

    Private Sub bbiPrevious_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrevious.ItemClick
    End Sub

    Private Sub bbiNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNext.ItemClick
    End Sub

    Private Sub bbiLast_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLast.ItemClick
    End Sub

    Private Sub bbiSinglePage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSinglePage.ItemClick
    End Sub

    Private Sub bbiZoomIn_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomIn.ItemClick

    End Sub

    Private Sub bbiZoomOut_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomOut.ItemClick
    End Sub

    Private Sub bbiSetup_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSetup.ItemClick

        ' The page key is the product type followed by "SVGSetup"; for example, a product type of
        ' "Sales" binds the page "SalesSVGSetup".
        PopupControlContainer1.Popup1.InitiAndBindPage(Factory.ProductType & "SVGSetup")
        PopupControlContainer1.Popup1.PopupButtons = True

        PopupControlContainer1.Visible = True
    End Sub

    Private Sub bbiClose_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        Me.Close()
    End Sub

    Private Sub bbiZoom_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles bbiZoom.EditValueChanged

    End Sub

    Private Sub PopupControlContainer1_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
