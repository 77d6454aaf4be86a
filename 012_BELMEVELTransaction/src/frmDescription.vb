' Dialog, implementing IDescription, that shows description text in a Syncfusion grid. The caller
' sets Parameters (and Owner), fills the grid through SetData, and then calls ShowDialog. In
' ledger summary mode the dialog shrinks to one narrow column and the text is split into
' 40-character rows; otherwise the whole text goes into the first cell. Keyboard shortcuts go
' through the overridden ProcessCmdKey, which hands them to a private overload that closes the
' form or moves the grid selection.
Imports System.Math
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid

Imports DRADEREL
Imports BELMEVEL
Imports GridExtensions
Partial Class frmDescription
    Implements IDescription

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private RowPosition, RateOfDuty_Row As Integer
    ''' <summary>Guess: the framed group the paint handler draws; not placed by the designer.</summary>
    Private GroupBox3 As New GroupBox

    ''' <summary>
    ''' Shortcut keys of the dialog: Escape cancels, Ctrl+Enter accepts, Tab/Shift+Tab move the
    ''' selection in the grid; anything else is left to the form.
    ''' </summary>
    Private Overloads Function ProcessCmdKey(ByVal keyData As Keys, ByRef msg As Message, ByVal grid As DataEntryGrid) As M_ShortCutCall
        Select Case keyData
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel : Me.Close()
                Return M_ShortCutCall.M_Cancel_Click
            Case Keys.Control Or Keys.Enter
                Me.DialogResult = DialogResult.OK : Me.Close()
                Return M_ShortCutCall.M_Ok_Click
            Case Keys.Tab, Keys.Shift Or Keys.Tab
                ' The argument is True for plain Tab and False for Shift+Tab.
                grid.MoveFocus(keyData = Keys.Tab)
                Return M_ShortCutCall.M_ChangeSelection
        End Select
        Return M_ShortCutCall.M_None
    End Function

    Dim mParam As ParamDescription
    Public Property Parameters() As ParamDescription Implements IDescription.Parameters
        Get
            Return mParam
        End Get
        Set(ByVal Value As ParamDescription)
            mParam = Value
        End Set
    End Property

    Private mOwner As System.Windows.Forms.Form
    Public Shadows Property Owner() As System.Windows.Forms.Form Implements IDescription.Owner
        Get
            Return mOwner
        End Get
        Set(ByVal Value As System.Windows.Forms.Form)
            mOwner = Value
        End Set
    End Property

    Private mQuitUnConditionally As Boolean
    Public Property QuitUnConditionally() As Boolean Implements IDescription.QuitUnConditionally
        Get
            Return mQuitUnConditionally
        End Get
        Set(ByVal Value As Boolean)
            mQuitUnConditionally = Value
        End Set
    End Property
    Private DescList As DRADEREL.UserDescriptions
    ''' <summary>
    ''' Grows the list by a single entry when rowIndex passes Count, so indexes run up to Count and
    ''' a caller may ask for at most one past the end. For example, with Count 3, rowIndex 4 adds an
    ''' entry and returns it.
    ''' </summary>
    Private Function GetDescriptionObject(ByVal rowIndex As Integer) As DRADEREL.UserDescription
        If rowIndex > DescList.Count Then
            DescList.Add()
        End If
        Return DescList.Item(rowIndex)
    End Function


    Private Sub BeforeLoad()
        lbl_Description.Text = "Description"
    End Sub

    Private Sub GridLoad()
        With grd
            .ColCount = 8
            .RowCount = 10


            .ExcelLikeCurrentCell = True
            .GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Black
            .ControlInfo.RowHeaders.Add.Text = ""

            .ExcelLikeSelectionFrame = True
            .SetColWidth(0, 0, 30)
            .Rows.HeaderCount = 0

            ' Widths are fitted after the column count and the header width are set, so the fit
            ' covers all eight columns.
            .ColWidths.ResizeToFit(GridRangeInfo.Table(), GridResizeToFitOptions.IncludeHeaders Or GridResizeToFitOptions.UseDefaults)
            .Refresh()
            .Name = "Description"
        End With
    End Sub
    Public Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String) As Boolean
        Select Case dCol
            Case 1

        End Select

    End Function

    ''' <summary>
    ''' IDescription.SetData: shows the item's own description lines (the allocation's user
    ''' descriptions, one line each).
    ''' </summary>
    Private Sub SetDataFromParameters() Implements IDescription.SetData
        Dim lines As New List(Of String)
        If mParam IsNot Nothing AndAlso mParam.IA IsNot Nothing Then
            For Each d As IUserDescription In mParam.IA.List_USERDESCRIPTION
                lines.Add(d.UserDescription)
            Next
        End If
        ' Lines are joined with CRLF. A missing allocation yields an empty string.
        SetData(String.Join(vbCrLf, lines.ToArray()))
    End Sub

    ''' <summary>
    ''' Set Parameters first, because the mode is read from it. In ledger summary mode Desc must not
    ''' be Nothing, because its length is read.
    ''' </summary>
    Public Sub SetData(ByVal Desc As String)
        Dim col, row, totRows As Integer
        Dim colStart As Integer = 0
        Dim colEnd As Integer = 1

        With grd
            If mParam.LedgerSummaryMode = True Then
                ' Int(Length / 40) with the inclusive loop gives one row per started 40-character
                ' block. For example, 95 characters give totRows 2, and rows 0 to 2 hold
                ' characters 1-40, 41-80 and 81-95. An exact multiple such as 80 adds a final row
                ' holding "", since Mid past the end returns an empty string.
                totRows = Int(Desc.Length / 40)
                For row = 0 To totRows
                    .dRow = 0 + row
                    .Item(row, 0) = Microsoft.VisualBasic.Mid(Desc, colStart + 1, 40)
                    colEnd += 40
                    colStart += 40
                Next
            Else


                .Item(0, 0) = Desc
            End If
        End With
    End Sub
    Private Sub frmDescription_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        CloseForm(Me, e)
    End Sub
    Private Sub BaseDialog_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        DrawGroupBox(GroupBox3, e.Graphics, CaptionMode.DisableCaptionText)
    End Sub
    Private Sub frmDescription_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        BeforeLoad()
        GridLoad()

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim ret As M_ShortCutCall
        ' Escape and Ctrl+Enter have already closed the form inside the overload. Returning True
        ' marks the key as handled so the base form does not act on it again; any other key falls
        ' through to the base.
        ret = ProcessCmdKey(keyData, msg, grd)
        Select Case ret
            Case M_ShortCutCall.M_Cancel_Click, M_ShortCutCall.M_Ok_Click, M_ShortCutCall.M_ChangeSelection
                Return True
            Case Else
                GoTo InvokeBasePM
        End Select

InvokeBasePM:
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        If value = "" Then Exit Sub
        With grd
            Select Case colIndex
                Case 1
                    If value = "" Then Exit Sub

            End Select

            ' Keeps a blank row below the last edited one. For example, with RowCount 10, a value
            ' entered in row 9 raises RowCount to 11.
            If rowIndex + 1 = .RowCount Then .RowCount += 1

        End With
    End Sub
    ''' <summary>
    ''' Shadows Form.ShowDialog, so it runs only when called through IDescription or a
    ''' frmDescription reference. The layout is changed before the modal loop starts, and
    ''' DialogResult.OK is returned whichever way the dialog was closed.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult Implements IDescription.ShowDialog
        If mParam.LedgerSummaryMode = True Then
            Text = "Ledger Party Address"
            Me.Height = 140
            Me.grd.Height = 55
            grd.ColCount = 1
        End If
        MyBase.ShowDialog()
        Return DialogResult.OK
    End Function
End Class
