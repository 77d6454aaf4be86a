' A contacts form loads address rows into a typed dataset and shows them in a grid through one of
' two card views. The constructor fills the Address table, limits both card views to a single card
' column and selects the basic view. The radio group then switches between the basic and detailed
' views. Typing in the search box or clicking a directory tag runs the name query on that same
' table.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports BELMEVEL.Transaction

Public Class frmContacts
    Inherits XtraForm

#Region "Declarations"
    Dim fnt As Font
    Dim fntBold As Font

    Dim bmpNormal As Bitmap
    Dim bmpHighlight As Bitmap
    Dim borderColor As Color
    Dim bBestFitColumns As Boolean
#End Region

    ''' <summary>
    ''' Order matters here: InitializeComponent creates the adapter, dataset, grid and views that
    ''' LoadData and CustomizeViews use next.
    ''' </summary>
    Sub New()
        InitializeComponent()
        LoadData()
        CustomizeViews()
    End Sub

    Private Sub LoadData()
        AddressTableAdapter.Fill(ContactsDataSet.Address)
    End Sub

    Private Function UseClearType() As Boolean
        Return False
    End Function

    Private Sub CustomizeViews()
        CustomizeCardView(CardViewBasic)
        CustomizeCardView(CardViewDetailed)
        grd.MainView = CardViewBasic
        ' Index 0 matches the basic view set just above, so the radio group and the grid agree
        ' from the start.
        rgContactsView.SelectedIndex = 0
    End Sub
    Private Sub CustomizeCardView(ByVal view As DevExpress.XtraGrid.Views.Card.CardView)
        ' A limit of one card column stacks the cards in one vertical column.
        view.MaximumCardColumns = 1
    End Sub
    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgContactsView.SelectedIndexChanged
        ' Any index other than 0, including -1 when nothing is selected, shows the detailed view.
        If rgContactsView.SelectedIndex = 0 Then grd.MainView = CardViewBasic Else grd.MainView = CardViewDetailed
    End Sub
    Private Sub CardView_CustomDrawCardCaption(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs)

    End Sub
    ''' <summary>
    ''' Shows the cards of the names that start with the filter.
    ''' </summary>
    Private Sub BringCardInView(ByVal filter As String)
        ' Runs FillByName on the same Address table that LoadData filled, passing the filter text
        ' unchanged.
        AddressTableAdapter.FillByName(ContactsDataSet.Address, filter)
    End Sub
    Private Sub OutlookDirectoryTagControl1_ItemClick(ByVal sender As Object, ByVal e As OutlookDirectoryTagControl.ClickEventArgs) Handles OutlookDirectoryTagControl1.ItemClick
        BringCardInView(e.Tag)
    End Sub
    Private Sub splitterLeft_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub cboSearch_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

    End Sub
    Private Sub cboSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.TextChanged
        ' This fires on every keystroke, so each typed character runs another query.
        BringCardInView(cboSearch.Text)
    End Sub
    Private Sub grd_FocusedViewChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewFocusEventArgs)
    End Sub
    Private Sub pnlBody_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub frmContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub bbiClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        Me.Close()
    End Sub

End Class
