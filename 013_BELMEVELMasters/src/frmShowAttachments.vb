' Shows a stock item's attachments as a list of clickable links and, when one is clicked, loads
' that attachment's content and writes it to a temporary file through
' ElraTra.Reports.WriteToTempFile. Each constructor resolves OwnerEntity, either from a passed
' object or by looking it up by ID or name. The ID and name constructors also store wid, which
' prefixes the temp file name. On Load, FillAttachments picks a fill routine from the runtime type
' name of OwnerEntity. That routine stores each Attachment in its link's Tag, and the click
' handler reads it back from there.
Imports CoreEnterprise.Accounting.BusinessLogic
Imports System.Windows.Forms.ControlPaint
Imports BELMEVEL.Mailer

Public Class frmShowAttachments

    ''' <summary>
    ''' Set by every constructor; FillAttachments reads its runtime type name to decide which
    ''' attachment list to build.
    ''' </summary>
    Private OwnerEntity As IBaseEntity
    ''' <summary>
    ''' Joined with "_" before the file name when writing the temp file, so wid "W1" and file
    ''' "a.pdf" give "W1_a.pdf"; only the ID and name constructors assign it.
    ''' </summary>
    Private wid As String

    ''' <summary>
    ''' TryCast to the concrete StockItem yields Nothing for any other IStockItem implementation,
    ''' which makes the constructor throw ArgumentException.
    ''' </summary>
    Sub New(ByVal e As IStockItem)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = TryCast(e, StockItem)
        If OwnerEntity Is Nothing Then Throw New ArgumentException("e must be of type IStockItem!")

    End Sub

    Sub New(ByVal ID As Integer, ByVal sWid As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = StockItem.GetStockItem(ID)
        wid = sWid
    End Sub


    Sub New(ByVal name As String, ByVal sWid As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OwnerEntity = StockItem.GetStockItem(name)
        wid = sWid

    End Sub

    ''' <summary>
    ''' Any exception from building the links is shown in a message box instead of propagating, so
    ''' the form still opens, possibly with an empty list.
    ''' </summary>
    Private Sub frmShowAttachments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Current Attachments"
            FillAttachments()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmShowAttachments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Invalidate()
    End Sub

    Private Sub FillAttachments()
        ' Matching is by exact type name, so an instance of a class derived from StockItem has a
        ' different name and falls through to Case Else.
        Select Case OwnerEntity.GetType.Name

            Case GetType(StockItem).Name
                FillStockItemAttachments()
            Case Else
                System.Diagnostics.Debug.Assert(False) 'Implement in Derived Class
        End Select
    End Sub

    ''' <summary>
    ''' Builds one link per attachment of OwnerEntity viewed as an ILedger, with the same layout as
    ''' the stock item links but with names prefixed "LL#".
    ''' </summary>
    Private Sub FillLedgerAttachments()
        Dim currentAttachments As AttachmentCollection
        currentAttachments = TryCast(OwnerEntity, ILedger).GetAttachments()
        For Each att As Attachment In currentAttachments
            Dim lnk As New LinkLabel
            lnk.SuspendLayout()
            lnk.Text = att.FileName
            ' Copies the font of the designer-placed lnkAttachments so the generated links match
            ' it.
            lnk.Font = lnkAttachments.Font
            lnk.Name = "LL#" + att.Id
            lnk.Tag = att
            lnk.LinkColor = Color.FromArgb(6, 56, 107)
            lnk.LinkBehavior = LinkBehavior.NeverUnderline
            lnk.Location = New System.Drawing.Point(0, 0)
            AddHandler lnk.LinkClicked, AddressOf lnkAttachments_LinkClicked
            lnk.AutoSize = True
            ' Equal minimum and maximum widths fix each link at 340 pixels, a height of 0 means no
            ' height limit, and AutoEllipsis shortens file names that do not fit.
            lnk.MaximumSize = New Size(340, 0)
            lnk.MinimumSize = New Size(340, 0)
            lnk.AutoEllipsis = True
            Me.fpnlAttachments.Controls.Add(lnk)
            lnk.ResumeLayout()
        Next
    End Sub

    ''' <summary>
    ''' Builds one LinkLabel per attachment of the stock item, adds it to fpnlAttachments, and wires
    ''' it to the shared click handler.
    ''' </summary>
    Private Sub FillStockItemAttachments()
        Dim currentAttachments As AttachmentCollection
        currentAttachments = TryCast(OwnerEntity, IStockItem).GetAttachments()
        For Each att As Attachment In currentAttachments
            Dim lnk As New LinkLabel
            lnk.SuspendLayout()
            lnk.Text = att.FileName
            lnk.Font = lnkAttachments.Font
            lnk.Name = "LL" + att.Id
            lnk.Tag = att
            lnk.LinkColor = Color.FromArgb(6, 56, 107)
            lnk.LinkBehavior = LinkBehavior.NeverUnderline
            lnk.Location = New System.Drawing.Point(0, 0)
            AddHandler lnk.LinkClicked, AddressOf lnkAttachments_LinkClicked
            lnk.AutoSize = True
            lnk.MaximumSize = New Size(340, 0)
            lnk.MinimumSize = New Size(340, 0)
            lnk.AutoEllipsis = True
            Me.fpnlAttachments.Controls.Add(lnk)
            lnk.ResumeLayout()
        Next
    End Sub

    Private Sub lnkAttachments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim lnk As LinkLabel = CType(sender, LinkLabel)
            Dim att As Attachment = CType(lnk.Tag, Attachment)
            ' Loads the attachment's content before it is read, because the Content property is
            ' used right after this call.
            Call att.PopulateContent()

            ElraTra.Reports.WriteToTempFile(att.Content, wid + "_" + att.FileName)
        Catch ex As UnauthorizedAccessException
            ' Only UnauthorizedAccessException is caught, and it is raised again as a new
            ' exception with the same message; other exceptions pass through unchanged.
            Throw New UnauthorizedAccessException(ex.Message)
        End Try

    End Sub

    Private Sub fpnlAttachments_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
