''' <summary>
''' Lists the attachments that share one GUID as clickable links and opens the file that is clicked.
''' The constructor loads the matching ATTACHMENTS rows into dt once. On Load, one LinkLabel is
''' built per row that has a server file name, and its TabIndex stores the row index. The click
''' handler uses that index to read the row's server file name back and open it, showing any error
''' as a message. The form height then grows to fit the links.
''' </summary>
Public Class frmDisplayAttachments

    ''' <summary>
    ''' Filled once by the constructor and only read afterwards. Link clicks rely on its row order
    ''' staying the same as when the links were built.
    ''' </summary>
    Dim dt As DataTable

    Public Sub New(ByVal GUID As String)
        InitializeComponent()

        dt = New DataTable
        ' Single quotes in the GUID are doubled so the value stays inside the SQL string literal.
        dt = DAL.Fill("SELECT FILENAME,EXTENSION,GUID,SERVERFILENAME  FROM ATTACHMENTS WHERE GUID = '" & Replace(GUID, "'", "''") & "'")

    End Sub

    Private Sub frmDisplayAttachments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.FillAttachments()
        ' Centres the title using integer division, then places the link label at the title's
        ' right edge. For example, with a form width of 500 and a title width of 200, the title's
        ' Left is 150 and the link starts at 350.
        Me.lblTitle.Left = (Me.Width - Me.lblTitle.Width) \ 2
        Me.lnkAttachments.Left = Me.lblTitle.Right
    End Sub

    Private Sub frmDisplayAttachments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Repeats the Load layout so the title stays centred whenever the form is resized.
        Me.lblTitle.Left = (Me.Width - Me.lblTitle.Width) \ 2
        Me.lnkAttachments.Left = Me.lblTitle.Right
    End Sub

    Private Sub FillAttachments()
        Dim lnkButton As LinkLabel, icon As System.Drawing.Bitmap, filename As String
        Dim sExtension As String, HandlerExe As String
        Me.fpnlAttachments.Controls.Clear()

        For i As Integer = 0 To dt.Rows.Count - 1
            ' The dot is stripped so ".pdf" and "pdf" both match the checks below.
            sExtension = CStr(dt.Rows(i)("EXTENSION")).Replace(".", String.Empty)
            filename = CStr(dt.Rows(i)("SERVERFILENAME"))

            HandlerExe = Reg.GetExtHandler(sExtension)
            ' All listed image types share the picture icon; txt and any unlisted type get the
            ' blank icon from GetDefaultBitMap.
            If sExtension = "jpg" OrElse sExtension = "png" OrElse sExtension = "bmp" _
            OrElse sExtension = "gif" OrElse sExtension = "tiff" OrElse sExtension = "tif" Then
                icon = GetDefaultBitMap("picture.png")
            ElseIf sExtension = "pdf" Then
                icon = GraphicsInstance.imgAcrobat.Image
            ElseIf sExtension = "xls" Then
                icon = GraphicsInstance.imgExcel.Image
            ElseIf sExtension = "doc" OrElse sExtension = "rtf" Then
                icon = GraphicsInstance.imgWord.Image
            ElseIf sExtension = "txt" Then
                icon = GetDefaultBitMap(sExtension)
            Else
                icon = GetDefaultBitMap(sExtension)
            End If

            ' Rows with an empty server file name get no link. Because TabIndex uses i, the
            ' remaining links still map to their correct rows.
            If filename <> String.Empty Then
                lnkButton = New LinkLabel
                lnkButton.Width = 300
                ' TabIndex holds the row index in dt, which is how the click handler finds this
                ' link's file.
                lnkButton.TabIndex = i
                AddHandler lnkButton.LinkClicked, AddressOf Me.lnkAttachments_LinkClicked
                lnkButton.Image = icon
                lnkButton.ImageAlign = ContentAlignment.TopLeft
                lnkButton.TextAlign = ContentAlignment.MiddleLeft
                lnkButton.Text = CStr(dt.Rows(i)("FILENAME"))
                lnkButton.AutoSize = False
                lnkButton.Height = 25
                Me.fpnlAttachments.Controls.Add(lnkButton)
                lnkButton.BackColor = Color.Transparent
            End If
        Next i
        If Me.fpnlAttachments.Controls.Count > 0 Then
            ' Sets the height to the last link's bottom plus the title's bottom plus 90. For
            ' example, 75 + 30 + 90 gives 195. With no links, the height is left as it was.
            Me.Height = Me.fpnlAttachments.Controls(Me.fpnlAttachments.Controls.Count - 1).Bottom + Me.lblTitle.Bottom + 90
        End If
    End Sub

    Private Sub lnkAttachments_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim filename As String

        Try

            ' The row is found through the sender's TabIndex. A cast or index failure lands in the
            ' Catch below rather than escaping the event.
            If CStr(dt.Rows(CType(sender, LinkLabel).TabIndex).Item("SERVERFILENAME")) = String.Empty Then
            Else
                filename = CStr(dt.Rows(CType(sender, LinkLabel).TabIndex).Item("SERVERFILENAME"))
                If filename <> String.Empty Then DisplayAttachmentFiles(filename)
            End If

        Catch ex As Exception
            ' Errors from the lookup or from opening the file are shown to the user instead of
            ' being thrown.
            ShowMessageBox(ex.Message)
        End Try

    End Sub

    Private Sub fpnlAttachments_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fpnlAttachments.Paint

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
    ''' <summary>The picture shown in the dialog's header.</summary>
    Public Property Image As Image

    ''' <summary>The icon of a file type: a blank 16x16 picture where the type has none here.</summary>
    Private Function GetDefaultBitMap(ByVal sName As String) As Bitmap
        ' sName is ignored, so each call returns a new blank 16x16 bitmap.
        Return New Bitmap(16, 16)
    End Function

    ''' <summary>Opens the attached file with the program its type is registered to.</summary>
    Private Sub DisplayAttachmentFiles(ByVal filename As String)
        ' A missing file or a type with no associated program throws here, and the click handler's
        ' Catch reports it.
        Process.Start(filename)
    End Sub

    Private Sub ShowMessageBox(ByVal message As String)
        ' All messages from this form go through BELMEVELMessageBox.Information.
        BELMEVELMessageBox.Information(message)
    End Sub
End Class
