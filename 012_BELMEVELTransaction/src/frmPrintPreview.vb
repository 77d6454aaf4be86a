' Hosts a print preview of a voucher document in PrintPreviewControl1, driven by a DevExpress bar
' toolbar whose first bar is hidden on load. The owner places the document in the preview control.
' Print does not print here but raises Done with that document, so the owner does the printing,
' and Page Setup edits the same document in place. A side panel lists templates from
' DocumentManager, and Apply passes the selected name on. Leaving the form disposes the document,
' so a document must be set before Print, Setup or Close are used.
Imports System.ComponentModel
Imports VERSION = TPPFORMSVERSIONCONTROLCollector.VERSION_CONTROL
Imports DAL.AppConfigDAL
Imports Common.AppConfigConstants
Imports DevExpress.XtraEditors.Alerter
Imports Logger
Imports BELMEVEL.PrintLayout.DAL
Imports Common.Transaction
Imports BELMEVEL.UI.Globalization
Imports DevExpress.XtraEditors

#Region "Remarks"

'***********************Update CodeDate*************Remarks************
'Mar 15,2006 -    Modifications     Hide the Toolbar upon opening this form
'************************************************************************************

#End Region

Public Class frmPrintPreview
    Inherits System.Windows.Forms.Form

    Public Event Done(ByVal sender As Object)
    ''' <summary>
    ''' Declared ByRef so a handler can assign a document back to the code that raises the event.
    ''' </summary>
    Public Event GetDocument(ByVal sender As Object, ByRef pd As VoucherPrintDocument)

    ''' <summary>
    ''' Set once Page Setup has been shown, whether the dialog was confirmed or cancelled, because
    ''' its result is not checked.
    ''' </summary>
    Private bCallFromSetup As Boolean

    Private mGrdContainer As GridContainerNew

    Friend Property GrdContainer() As GridContainerNew
        Get
            Return mGrdContainer
        End Get
        Set(ByVal Value As GridContainerNew)
            mGrdContainer = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmPrintPreview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Goes through Close, so the Closing handler below runs and can dispose the document.
            Me.Close()
        End If

    End Sub

    Private Sub frmPrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BarManager1.Bars(0).Visible = False

        ' Each entry is a two- or three-digit percentage followed by %, which are the only shapes
        ' bbiZoom_EditValueChanged can parse.
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"500%", "200%", "150%", "100%", "75%", "50%", "25%", "10%"})

    End Sub

    Private Sub LoadTemplatesList()
        Dim FileList As ArrayList

        'Clean:
        CleanListBox()

        FileList = DocumentManager.GetTemplatesList(True)

        Dim item As String
        ' The loop casts each element to String, so a non-string entry would raise
        ' InvalidCastException.
        For Each item In FileList
            ListBox1.Items.Add(item.ToString)
        Next

    End Sub

    ''' <summary>Empties the template list.</summary>
    Private Sub CleanListBox()
        ListBox1.Items.Clear()
    End Sub

    Private Sub PreviewGenerated(ByVal sender As Object)
    End Sub

    ''' <summary>
    ''' The document (when the preview shows one) is disposed when the form closes, so the owner
    ''' must not use it after closing.
    ''' </summary>
    Private Sub frmPrintPreview_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' EventArgs does not override Equals, so this is a reference check against the shared
        ' EventArgs.Empty instance. The document is disposed unless the handler gets that exact
        ' instance.
        If e.Equals(CancelEventArgs.Empty) = False Then
            PrintPreviewControl1.Document?.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' This runs before the focused control sees the key, so Delete closes the form from
    ''' anywhere. For Delete the function returns False, so the key is not marked as handled;
    ''' other keys go on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Delete Then
            Me.Close()
            Return False
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub butApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butApply.Click

        Me.ApplyTemplates()

        ' The panel is hidden after the name is passed on, even when no template row is selected.
        Me.Panel1.Visible = False

    End Sub

    Private Sub ApplyTemplates()
        ' SelectedItem is Nothing when no row in the list is selected.
        SaveTemplateFile(CStr(ListBox1.SelectedItem))
    End Sub

    Private Sub SaveTemplateFile(ByVal FileName As String)
    End Sub

    Private Sub bbiConfigure_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfigure.ItemClick

        Me.Panel1.Visible = True

        Me.ListBox1.Items.Clear()
        LoadTemplatesList()

        ' Brings the panel in front of the preview control so the template list is not covered by
        ' it.
        Me.Panel1.BringToFront()

    End Sub

    Private Sub bbiPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrint.ItemClick
        ' The preview control's document must be a VoucherPrintDocument, because this implicit
        ' conversion fails for any other PrintDocument type.
        Dim pd As VoucherPrintDocument = PrintPreviewControl1.Document
        ' The document is passed as the sender of Done, and the owner prints it.
        RaiseEvent Done(pd)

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

    Private Sub bbiZoomIn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomIn.ItemClick
    End Sub

    Private Sub bbiZoomOut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomOut.ItemClick
    End Sub

    Private Sub bbiSetup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSetup.ItemClick

        Dim ps As PageSetupDialog = New PageSetupDialog
        ' The dialog changes this document's page settings in place, so both the preview and later
        ' printing use them.
        ps.Document = PrintPreviewControl1.Document
        ps.ShowDialog()
        bCallFromSetup = True

    End Sub

    Private Sub bbiClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        ' Needs a document to be set. The document is disposed first and then the form itself.
        PrintPreviewControl1.Document.Dispose()
        Me.Dispose()
    End Sub

    Private Sub bbiZoom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbiZoom.EditValueChanged
        Dim strValue As String = bbiZoom.EditValue.ToString

        ' The percent sign is dropped by keeping only the leading digits. For example, "150%" has
        ' length 4, so "150" gives 1.5, and "50%" has length 3, so "50" gives 0.5.
        If bbiZoom.EditValue.ToString.Length = 4 Then
            PrintPreviewControl1.Zoom = Integer.Parse(strValue.Substring(0, 3)) * 0.01
        Else
            PrintPreviewControl1.Zoom = Integer.Parse(strValue.Substring(0, 2)) * 0.01
        End If
    End Sub

    Private Sub PopupControlContainer1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reuses the Print path. That handler ignores its arguments, so Nothing is passed for
        ' both.
        bbiPrint_ItemClick(Nothing, Nothing)
        PopupControlContainer1.HidePopup()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        bbiPrint_ItemClick(Nothing, Nothing)
    End Sub
End Class
