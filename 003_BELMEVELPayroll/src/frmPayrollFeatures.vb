' Payroll settings dialog. On Load, the newest row of tblPayrollFeatures fills the company name,
' PF check box, start time and time format controls. OK inserts the current values as a new row
' and then hides the form. Cancel and a close by the user only hide it, so the instance and its
' control values stay alive. Load fires only on the first show, so a hidden instance that is shown
' again keeps what its controls last held and does not re-read the table.
#Region " Imports "

Imports UtilityLibrary.Utility

Imports Common.Common
Imports Common.Constants
Imports Common.ICommon


#End Region

Public Class frmPayrollFeatures

#Region " Variables "

    Dim QuitUnconditionally As Boolean

#End Region

#Region " Form Events "

    ''' <summary>
    ''' A close by the user is cancelled and turned into a hide, so the same instance survives and
    ''' is reused when shown again. Any other close (application exit, the main window or the owner
    ''' closing, Windows shutdown) goes ahead.
    ''' </summary>
    Private Sub frmPayrollFeatures_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If e.CloseReason <> System.Windows.Forms.CloseReason.UserClosing Then Return
            e.Cancel = True
            btnCancel_Click(Nothing, Nothing)
        Finally
        End Try
    End Sub

    Private Sub frmPayrollFeatures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadPayrollSettings()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Hide()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' SaveData runs first. If it throws, the empty Finally lets the exception pass on and Hide is
    ''' never reached, so the form stays open with the user's values.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            SaveData()
            Me.Hide()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A forward Tab out of this box confirms the dialog as OK does. A backward Tab puts focus back
    ''' on the same box instead of leaving it.
    ''' </summary>
    Private Sub txtDaysForLeaveEncash_ProcessTabKey(ByVal forward As Boolean) Handles txtDaysForLeaveEncash.ProcessTabKey
        Try
            If forward Then
                btnOK_Click(Nothing, Nothing)
            Else
                txtDaysForLeaveEncash.Focus()
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Index 3 is the fourth tab page, counting from zero. SuppressKeyPress keeps the Ctrl+Tab from
    ''' reaching the control after OK has saved and hidden the form.
    ''' </summary>
    Private Sub tabSettings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.Tab AndAlso tabSettings.SelectedTabPageIndex = 3 Then
                btnOK_Click(Nothing, Nothing)
                e.SuppressKeyPress = True
            End If
        Finally
        End Try
    End Sub

#End Region

#Region " Functions & Methods "

    Private Function ValidateData() As Boolean

        With Me

        End With

        Return True

    End Function

    Private Sub SaveData()

        ' Created before the Try so the Finally can dispose it, whether the connect or the insert
        ' fails.
        Dim cmd As IDbCommand = GetCommand()

        Try
            Call ConnectToDatabase()
            ' Values are stored as text: the check box as CStr of a Boolean ("True" or "False")
            ' and the time as its short time string in the current culture, e.g. 9:30 AM.
            ' LoadPayrollSettings turns them back with CBool and CDate, so reading must run under
            ' a culture that parses what was written.
            cmd.CommandText = "INSERT INTO tblPayrollFeatures (fldCompanyName, fldDoPF, fldTimeStart, fldTimeFormat, fldCreatedBy, fldCreatedDate) VALUES (" & _
                AddText(txtCompanyName.Text) & _
                AddText(CStr(chkPF.Checked)) & _
                AddText(dtStartTime.Value.ToShortTimeString) & _
                AddText(CStr(cmdTimeFormat.SelectedItem)) & _
                AddText(UtilityLibrary.Utility.CurrentUser) & AddDateTime() & ")"

            cmd.ExecuteNonQuery()

        Finally
            ' Runs after success or failure, so the command and the connection are released on
            ' every path.
            DisposeObjects(cmd)
            CloseConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the settings saved last (SaveData adds a row on every save, so the newest row
    ''' holds them); with none saved the controls keep their defaults.
    ''' </summary>
    Private Sub LoadPayrollSettings()

        Dim cmd As IDbCommand = GetCommand()

        Try
            Call ConnectToDatabase()
            cmd.CommandText = "SELECT fldCompanyName, fldDoPF, fldTimeStart, fldTimeFormat FROM tblPayrollFeatures ORDER BY fldCreatedDate DESC"
            Using reader As IDataReader = cmd.ExecuteReader()
                If reader.Read() Then
                    txtCompanyName.Text = CStr(reader(0))
                    chkPF.Checked = CBool(reader(1))
                    ' Only the time part of the stored value is kept, joined to today's date: a
                    ' stored 9:30 AM shows as today at 09:30.
                    dtStartTime.Value = Date.Today.Add(CDate(reader(2)).TimeOfDay)
                    cmdTimeFormat.SelectedItem = CStr(reader(3))
                End If
            End Using

        Finally
            DisposeObjects(cmd)
            CloseConnection()
        End Try

    End Sub

    Private Sub UpdateData()

        Dim cmd As IDbCommand = GetCommand()

        Try
            Call ConnectToDatabase()
            cmd.CommandText = "UPDATE tblPayrollFeatures SET" & _
                " fldCompanyName = " & AddText(txtCompanyName.Text) & _
                " fldDoPF = " & AddText(CStr(chkPF.Checked)) & _
                " fldTimeStart = " & AddText(dtStartTime.Value.ToShortTimeString) & _
                " fldTimeFormat = " & AddText(CStr(cmdTimeFormat.SelectedItem)) & _
                " fldModifiedBy = " & AddText(UtilityLibrary.Utility.CurrentUser) & _
                " fldModifiedDate = " & AddDateTime()

            cmd.ExecuteNonQuery()

        Finally
            DisposeObjects(cmd)
            CloseConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Each call creates a new balloon ToolTip at ctl for timeout milliseconds (3000, three
    ''' seconds, by default). The icon is converted by its integer value, so a BalloonIcon maps to
    ''' the ToolTipIcon with the same number.
    ''' </summary>
    Protected Overridable Sub Notify(ByVal title As String, ByVal message As String, ByVal ctl As System.Windows.Forms.Control, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)
        Dim tip As New ToolTip
        tip.IsBalloon = True
        tip.ToolTipTitle = title
        tip.ToolTipIcon = CType(CInt(ico), ToolTipIcon)
        tip.Show(message, ctl, timeout)
    End Sub

#End Region

End Class
