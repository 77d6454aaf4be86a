' A gallery window for the payroll program is opened for one gallery kind, which the constructor
' stores and uses for the window caption and the main form caption. On load it calls LoadReports
' and then marks the window as needing update. Its other handlers wrap their work so that failures
' are logged under the method's name, and some of them also show the failure to the user. It
' reports its identity through IWindowID by asking Security. When notified through ITrackFeatures,
' it builds a listing of each registered feature with its access result.
Imports vb = Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Easy
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports BELMEVEL.sb
Imports BELMEVEL.BLL
Imports BELMEVEL.UI.Controls
Imports System.Text
Imports BELMEVEL.UI

Namespace UI

    <ColorSchemeAttribute(Enums.eWindowColorScheme.Shares)> Public Class frmGallery
        Implements ITrackFeatures, IWindowID

        ''' <summary>
        ''' InitializeComponent must run before any control is touched. The window caption is the
        ''' name of the enum member, and the main form caption is that text followed by " :
        ''' Company-&gt;" and the value Easy.GetRowValue reads from rs.
        ''' </summary>
        Public Sub New(ByVal Gallery As Enums.eGallery)
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Me.mGallery = Gallery
            Me.Text = mGallery.ToString
            objMainForm.Text = Me.Text & " : Company->" & Global.Easy.GetRowValue(rs)

        End Sub

        ''' <summary>
        ''' The constructor reads this recordset for the company part of the main form caption.
        ''' GetCount declares its own local rs, which hides this field.
        ''' </summary>
        Private rs As ADODB.Recordset

        Private mGallery As Enums.eGallery

        ''' <summary>
        ''' Setting Gallery after construction changes only the stored value, so the captions set in
        ''' the constructor keep the old name.
        ''' </summary>
        Public Property Gallery() As Enums.eGallery
            Get
                Return Me.mGallery
            End Get
            Set(ByVal Value As Enums.eGallery)
                Me.mGallery = Value

            End Set
        End Property

        ''' <summary>
        ''' Each After* handler has the same shape: an exception is written to the log as an Error
        ''' entry with its message and stack trace, tagged with the handler's name, and is not shown
        ''' to the user.
        ''' </summary>
        Private Sub AfterMasterSave(ByVal e As MasterSaveEventArgs)
            Try

            Catch exp As Exception
                log.ToClass("frmGallery.AfterMasterSave", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

            End Try
        End Sub

        Private Sub AfterMasterDelete()
            Try

            Catch exp As Exception
                log.ToClass("frmGallery.AfterMasterDelete", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

            End Try
        End Sub

        Private Sub AfterVoucherDelete()
            Try

            Catch exp As Exception
                log.ToClass("frmGallery.AfterVoucherDelete", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

            End Try

        End Sub

        Private Sub AfterVoucherSave()
            Try

            Catch exp As Exception
                log.ToClass("frmGallery.AfterVoucherSave", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Unlike the other After* handlers, this one also records method exit in Finally, so the
        ''' exit is logged whether or not an exception occurred.
        ''' </summary>
        Private Sub AfterActiveCompanyChanged()
            Try

            Catch exp As Exception
                log.ToClass("frmGallery.AfterActiveCompanyChanged", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

                log.MethodExit()
            End Try
        End Sub


#Region "Form Events"

        ''' <summary>
        ''' This is set to True at the end of every load attempt, including a failed one, because
        ''' the assignment sits in Finally.
        ''' </summary>
        Private bRequiresUpdate As Boolean


        ''' <summary>
        ''' Verbose entry and exit are logged as a pair, and the exit sits in Finally so it is still
        ''' written after a logged error.
        ''' </summary>
        Private Sub frmGallery_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
            Try
                log.VerboseMethodEntry()

            Catch exp As Exception
                log.ToClass("frmMastersGallery.frmMastersGallery_Activated", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally
                log.VerboseMethodExit()
            End Try
        End Sub

        ''' <summary>
        ''' Clearing Cancel lets the close go ahead even if an earlier Closing handler set it.
        ''' </summary>
        Private Sub frmGallery_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

            e.Cancel = False
        End Sub

        ''' <summary>
        ''' Errors from LoadReports are shown to the user through Messages.DisplayError and then
        ''' logged with their stack trace, and the form still opens.
        ''' </summary>
        Private Sub frmMastersGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                logFile.VerboseMethodEntry()

                Me.LoadReports()

            Catch exp As Exception
                Messages.DisplayError(exp.Message)
                logFile.ToClass("frmMastersGallery.frmMastersGallery_Load", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally
                Me.bRequiresUpdate = True
                logFile.VerboseMethodExit()
            End Try
        End Sub

#End Region

#Region "Button Events"


        Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        End Sub

#End Region

#Region "MyList Events"

        Private Sub Panel1_LinkClicked(ByVal sender As Object, ByVal e As RowClickedEventArgs)


            Dim P As Point
            ' The point lies 5 pixels right of the middle of the image column and 5 pixels below
            ' the first band. With Left 10 and 16-pixel images, X is 10 + 8 + 5 = 23; with Top 40
            ' and BandHeight 24, Y is 40 + 24 + 5 = 69.
            P.X = Panel1.Left + Panel1.ImageList.ImageSize.Width / 2 + 5
            P.Y = Panel1.Top + Panel1.BandHeight + 5

        End Sub

#End Region

#Region "Taskbar Events"


#End Region

#Region "ToolBar Events"


#End Region

#Region "MenuBar Events"


#End Region

#Region "Grid Events"


#End Region

#Region "Listview Events"


#End Region



        Private Sub XpTaskBarBox1_ItemClick(ByVal sender As Object, ByVal item As Dashboard.Windows.Forms.TaskItem) Handles XpTaskBarBox1.ItemClick

        End Sub


#Region "Form Shortcuts"

#End Region


#Region "My Code"

        Private selectedRow As Row

        ''' <summary>
        ''' Errors here are both shown to the user and logged, whereas the After* handlers only log
        ''' them.
        ''' </summary>
        Private Sub grd_ItemClicked(ByVal sender As Object, ByVal e As RowClickEventArgs)
            Try

            Catch exp As Exception
                BELMEVEL.sb.Messages.DisplayError(exp.Message)
                log.ToClass("frmGallery.grd_ItemClicked", exp.Message & exp.StackTrace, Enums.LogEntryType.Error)
            Finally

            End Try
        End Sub




#End Region

        ''' <summary>
        ''' Every key is passed unchanged to the base form, so dialog keys keep their standard
        ''' handling.
        ''' </summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Private Sub FillOpenedCompaniesList()

        End Sub

        Private Sub RefreshActiveCompanyDetails()

        End Sub

        Private Sub LoadMasterItems()



        End Sub

        Private Sub LoadReportItems()

        End Sub

        Private Sub LoadOtherItems()
        End Sub

        ''' <summary>
        ''' The COUNT(*) query is built by concatenating tableName directly into the SQL text, so
        ''' the argument must be a bare table name. The recordset is fetched through
        ''' BLL.General.GetRecordset only when whereClause is empty, and the local rs hides the
        ''' class field.
        ''' </summary>
        Private Function GetCount(ByVal tableName As String, ByVal whereClause As String) As String
            Dim sql As String
            Dim rs As New ADODB.Recordset


            sql = "SELECT COUNT(*) AS RecordCount" & vbNewLine & _
                "FROM " & tableName & ";"

            If whereClause = "" Then
                rs = BLL.General.GetRecordset(sql)
            End If

            rs.Close()

        End Function

        ''' <summary>
        ''' Each registered feature becomes one line of the form name -&gt; tab -&gt; access result.
        ''' On failure the message is shown once, then the loop walks InnerException so that every
        ''' exception in the chain gets its own log entry, outermost first.
        ''' </summary>
        Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
            Try
                Dim sF As StringBuilder

                sF = New StringBuilder()
                For Each feature As Enums.eFeature In Security.RegisteredFeatures
                    sF.AppendLine(feature.ToString & " -> " & vbTab & " -> " & Security.CheckAccess(feature))
                Next

            Catch exp As Exception
                Messages.DisplayError(exp.Message)
                Dim exr As Exception = exp

                Do Until exr Is Nothing
                    logFile.ToClass("frmWindowActions.FeaturesChanged", exr.Message & exr.StackTrace, Enums.LogEntryType.Error)
                    exr = exr.InnerException
                Loop

            Finally
            End Try
        End Sub

        ''' <summary>
        ''' The ID comes entirely from Security.GetWindowID applied to this form instance.
        ''' </summary>
        Public Function GetWindowID() As String Implements IWindowID.GetWindowID
            GetWindowID = BELMEVEL.UI.Security.GetWindowID(Me)
        End Function

    End Class

End Namespace
