''' <summary>
''' The expand/collapse settings the options dialogs give their panels (tab order, which
''' buttons show, whether a panel starts checked and which controls it enables), kept per
''' control.
''' </summary>
Public Class ExpandPanelSettings
    Private ReadOnly mTabIndex As New Dictionary(Of Control, Integer)
    Private ReadOnly mButtons As New Dictionary(Of Control, Syncfusion.Windows.Forms.Tools.ExpandButtonVisible)
    Private ReadOnly mChecked As New Dictionary(Of Control, Boolean)

    Public Sub SetTabIndex(ByVal ctl As Control, ByVal index As Integer)
        mTabIndex(ctl) = index
    End Sub

    Public Sub SetShowExpandCollapse(ByVal ctl As Control, ByVal buttons As Syncfusion.Windows.Forms.Tools.ExpandButtonVisible)
        mButtons(ctl) = buttons
    End Sub

    Public Sub SetShowChecked(ByVal ctl As Control, ByVal value As Boolean)
        mChecked(ctl) = value
    End Sub

    ''' <summary>Enables or disables ctl.</summary>
    Public Sub SetEnableMyControl(ByVal ctl As Control, ByVal value As Boolean)
        ctl.Enabled = value
    End Sub
End Class
