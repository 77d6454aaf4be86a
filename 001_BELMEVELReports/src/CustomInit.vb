Namespace Global.DALTANIA
    ''' <summary>
    ''' The "Output Options" dialog of the order reports: opens the options dialog made for the
    ''' report's options on the given tab, titled and with the report's picture and help topic.
    ''' </summary>
    Public Class CustomInit

        Private ReadOnly mTab As Global.BELMEVEL.eTabIndex
        Private ReadOnly mTitle As String
        Private ReadOnly mOptions As Object
        Private ReadOnly mUserTabIndex As Integer
        Private mImage As Image
        Private mHelpItem As String

        ''' <summary>showOnChange: the report redraws as options change (the dialog applies them on OK).</summary>
        Public Sub New(ByVal eTab As Global.BELMEVEL.eTabIndex, ByVal title As String, ByVal options As Object, ByVal iUserTabIndex As Integer, ByVal showOnChange As Boolean)
            mTab = eTab
            mTitle = title
            mOptions = options
            mUserTabIndex = iUserTabIndex
        End Sub

        Public Sub SetImage(ByVal img As Image)
            mImage = img
        End Sub

        Public Sub SetHelpItem(ByVal helpItem As String)
            mHelpItem = helpItem
        End Sub

        Public Sub ShowDialog()
            Global.BELMEVEL.Reports.Session.CustomizeReportOptions(Form.ActiveForm, mOptions, mTab, mUserTabIndex)
        End Sub

    End Class
End Namespace
