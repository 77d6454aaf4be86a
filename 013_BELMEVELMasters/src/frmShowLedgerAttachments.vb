' Shows a ledger's attachments as clickable links and writes a clicked attachment's content to a
' temporary file under its own file name. A constructor obtains the ledger from a passed ILedger,
' or finds it in a LedgerView by ID or by name. On Load, FillAttachments builds the links only
' when the ledger's runtime type name is Ledger. Each link keeps its Attachment in Tag for the
' click handler.
Imports CoreEnterprise.Accounting.BusinessLogic
Imports System.Windows.Forms.ControlPaint
Imports BELMEVEL.Mailer

Public Class frmShowLedgerAttachments

    Private OwnerEntity As ILedger

    ''' <summary>
    ''' Only a concrete Ledger passes the TryCast; any other ILedger leaves OwnerEntity Nothing, and
    ''' ArgumentException is thrown.
    ''' </summary>
    Sub New(ByVal e As ILedger)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = TryCast(e, Ledger)
        If OwnerEntity Is Nothing Then Throw New ArgumentException("e must be of type IAttachment")

    End Sub

    Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = New LedgerView().Find(ID)
    End Sub

    Sub New(ByVal name As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = New LedgerView().Cast(Of Ledger)().FirstOrDefault(Function(l) l.Name = name)

    End Sub

    ''' <summary>
    ''' Catches any error while building the links and reports it in a message box, so the form
    ''' still opens.
    ''' </summary>
    Private Sub frmShowLedgerAttachments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Current Attachments"
            FillAttachments()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmShowLedgerAttachments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Invalidate()
    End Sub

    Private Sub FillAttachments()
        ' Compares type names, so a subclass of Ledger reaches Case Else and gets no links.
        Select Case OwnerEntity.GetType.Name

            Case GetType(Ledger).Name
                Dim currentAttachments As AttachmentCollection
                currentAttachments = OwnerEntity.GetAttachments()
                For Each att As Attachment In currentAttachments
                    Dim lnk As New LinkLabel
                    lnk.SuspendLayout()
                    lnk.Text = att.FileName
                    lnk.Font = lnkAttachments.Font
                    ' The Tag set below carries the Attachment itself, and the click handler casts
                    ' it back to reach the content.
                    lnk.Name = "LL#" + att.Id
                    lnk.Tag = att
                    lnk.LinkColor = Color.FromArgb(6, 56, 107)
                    lnk.LinkBehavior = LinkBehavior.NeverUnderline
                    lnk.Location = New System.Drawing.Point(0, 0)
                    AddHandler lnk.LinkClicked, AddressOf lnkAttachments_LinkClicked
                    lnk.AutoSize = True
                    ' A fixed 340-pixel width with no height limit keeps all links the same width,
                    ' and AutoEllipsis trims long names.
                    lnk.MaximumSize = New Size(340, 0)
                    lnk.MinimumSize = New Size(340, 0)
                    lnk.AutoEllipsis = True
                    Me.fpnlAttachments.Controls.Add(lnk)
                    lnk.ResumeLayout()
                Next
            Case Else
                System.Diagnostics.Debug.Assert(False) 'Implement in Derived Class
        End Select
    End Sub

    Private Sub lnkAttachments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim lnk As LinkLabel = CType(sender, LinkLabel)
            Dim att As Attachment = CType(lnk.Tag, Attachment)
            Call att.PopulateContent()

            Dim strExpLocation As String = ElraTra.Reports.TempReportLocation()

            ' The temp file uses the bare file name, with no prefix added before it.
            ElraTra.Reports.WriteToTempFile(att.Content, att.FileName)
        Catch ex As UnauthorizedAccessException
            ' Raises a new UnauthorizedAccessException that keeps only the message; other
            ' exceptions are not caught here.
            Throw New UnauthorizedAccessException(ex.Message)
        End Try
    End Sub

    Private Sub fpnlAttachments_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
